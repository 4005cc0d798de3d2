// Stand-in for the xkeys ActiveX control, a Windows COM control for the device, which is not to be
// had here: it keeps the device's state plainly and gives it back.
using System.Collections.Generic;

namespace VelriLin
{
    public class xkeysClass : _xkeys
    {
        /// <summary>The device's input report, a byte an index.</summary>
        public byte[] Report = new byte[0];
        /// <summary>Each LED's state, as SetLED left it.</summary>
        public readonly Dictionary<short, short> LEDs = new Dictionary<short, short>();

        public int ReadSize { get; set; }
        public int WriteSize { get; set; }
        public int DeviceCnt { get; set; }
        public bool Opened { get; set; }
        public DeviceType DeviceName { get; set; }
        public object ProductID { get; set; }
        public short UnitID { get; set; }
        public int TargetID { get; set; }
        public bool GreenLED { get; set; }
        public bool RedLED { get; set; }
        public bool Backlight { get; set; }
        public string Text { get; set; }
        public short ProgSw { get; set; }
        public short Xtol { get; set; }
        public short Ytol { get; set; }
        public short Ztol { get; set; }
        public short Jogtol { get; set; }

        public byte get_ByteVal(ref short index)
        {
            return Report[index];
        }

        /// <summary>Opens the device again when one is there.</summary>
        public object Restart()
        {
            Opened = DeviceCnt > 0;
            return Opened;
        }

        public void SetLED(short index, short state)
        {
            LEDs[index] = state;
        }

        public bool WriteUnitID(ref short newUID)
        {
            UnitID = newUID;
            return true;
        }
    }
}
