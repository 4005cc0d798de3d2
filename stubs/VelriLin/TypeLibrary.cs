// Stand-in for the declarations of the xkeys control's type library, which is not to be had here:
// only the members that the Axxkeys wrapper uses.
namespace VelriLin
{
    /// <summary>The kind of device the control drives. The wrapper names no value of it.</summary>
    public enum DeviceType
    {
    }

    /// <summary>The control's interface.</summary>
    public interface _xkeys
    {
        int ReadSize { get; }
        int WriteSize { get; }
        int DeviceCnt { get; }
        bool Opened { get; }
        DeviceType DeviceName { get; set; }
        object ProductID { get; set; }
        short UnitID { get; set; }
        int TargetID { get; set; }
        bool GreenLED { get; set; }
        bool RedLED { get; set; }
        bool Backlight { get; set; }
        string Text { get; set; }
        short ProgSw { get; set; }
        short Xtol { get; set; }
        short Ytol { get; set; }
        short Ztol { get; set; }
        short Jogtol { get; set; }
        byte get_ByteVal(ref short index);
        object Restart();
        void SetLED(short index, short state);
        bool WriteUnitID(ref short newUID);
    }

    /// <summary>The control's events, as it calls them on its sink.</summary>
    public interface __xkeys
    {
        void Unplug();
        void ProgSwitchChange(short state);
        void SwiperError();
        void Swiper(string data);
        void JoystickChange(short x, short y, short z);
        void JogChange(short delta, short value);
        void ShuttleChange(short segment);
        void ButtonChange(short index, short state);
    }
}
