using System;
using System.Collections.Generic;
using System.Windows.Forms;
using VelriLin;
using Xunit;

namespace AxVelriLin.Tests
{
    // Each test goes through an Axxkeys wrapper with the xkeys stand-in sited in it.
    public class AxxkeysTests
    {
        private readonly Axxkeys ax = new Axxkeys();
        private readonly xkeysClass control = new xkeysClass();

        public AxxkeysTests()
        {
            // Site has to run before any member of ax is touched, or that member throws, as the
            // first test shows.
            AxContainer.Site(ax, control);
        }

        [Fact]
        public void BeforeAttach_MembersThrowInvalidActiveXState()
        {
            // This wrapper never goes through Site, so getters, setters and methods alike throw.
            var unattached = new Axxkeys();
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => unattached.ReadSize);
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => unattached.GreenLED = true);
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => unattached.SetLED(1, 1));
        }

        [Fact]
        public void DeviceStatus_IsReadFromTheControl()
        {
            control.ReadSize = 15;
            control.WriteSize = 36;
            control.DeviceCnt = 2;
            control.Opened = true;
            control.DeviceName = (DeviceType)3;
            control.ProductID = 641;
            Assert.Equal(15, ax.ReadSize);
            Assert.Equal(36, ax.WriteSize);
            Assert.Equal(2, ax.DeviceCnt);
            Assert.True(ax.Opened);
            Assert.Equal((DeviceType)3, ax.DeviceName);
            Assert.Equal(641, ax.ProductID);
        }

        [Fact]
        public void LedsAndBacklight_ReachTheControl()
        {
            ax.GreenLED = true;
            ax.Backlight = true;
            // RedLED is set on the control and read through ax to cover the getter direction,
            // while GreenLED and Backlight cover the setters.
            control.RedLED = true;
            ax.SetLED(2, 1);
            Assert.True(control.GreenLED);
            Assert.True(control.Backlight);
            Assert.True(ax.RedLED);
            // SetLED(2, 1) leaves state 1 under key 2 in the stub's LEDs dictionary.
            Assert.Equal(1, control.LEDs[2]);
        }

        [Fact]
        public void UnitId_IsWrittenToTheControl()
        {
            ax.TargetID = 9;
            short id = 12;
            Assert.True(ax.WriteUnitID(ref id));
            // The stub only reads the ref argument, so id is still 12 afterwards.
            Assert.Equal(12, id);
            Assert.Equal(12, ax.UnitID);
            Assert.Equal(9, control.TargetID);
            ax.UnitID = 4;
            Assert.Equal(4, control.UnitID);
        }

        [Fact]
        public void DataAndSettings_ReachTheControl()
        {
            control.Report = new byte[] { 0, 7, 9 };
            // With DeviceCnt at 1, the stub's Restart sets Opened and returns true; at 0 it would
            // return false.
            control.DeviceCnt = 1;
            short index = 2;
            // Index 2 picks the third report byte, 9.
            Assert.Equal(9, ax.get_ByteVal(ref index));
            Assert.Equal(true, ax.Restart());
            ax.CtlText = "keys";
            ax.ProgSw = 1;
            ax.Xtol = 2;
            ax.Ytol = 3;
            ax.Ztol = 4;
            ax.Jogtol = 5;
            Assert.Equal("keys", control.Text);
            Assert.Equal(new short[] { 1, 2, 3, 4, 5 }, new[] { control.ProgSw, control.Xtol, control.Ytol, control.Ztol, control.Jogtol });
        }

        [Fact]
        public void Events_AreRaisedOnceOnTheWrapper()
        {
            var seen = new List<object>();
            ax.Unplug += (s, e) => { Assert.Same(ax, s); seen.Add("unplug"); };
            ax.ProgSwitchChange += (s, e) => { Assert.Same(ax, s); seen.Add(e.state); };
            ax.SwiperError += (s, e) => { Assert.Same(ax, s); seen.Add("swiper error"); };
            ax.Swiper += (s, e) => { Assert.Same(ax, s); seen.Add(e.data); };
            ax.JoystickChange += (s, e) => { Assert.Same(ax, s); seen.Add(e.x + "," + e.y + "," + e.z); };
            ax.JogChange += (s, e) => { Assert.Same(ax, s); seen.Add(e.delta + "/" + e.value); };
            ax.ShuttleChange += (s, e) => { Assert.Same(ax, s); seen.Add(e.segment); };
            ax.ButtonChange += (s, e) => { Assert.Same(ax, s); seen.Add(e.index + "=" + e.state); };
            CallEach(new AxxkeysEventMulticaster(ax));
            // Each handler adds one entry, so a missing or repeated raise changes this list. The
            // order follows CallEach: the joystick call (-3, 4, 5) gives "-3,4,5" and the jog call
            // (-1, 7) gives "-1/7". The short states stay boxed shorts, which is why the expected
            // entries are cast.
            Assert.Equal(new object[] { "unplug", (short)1, "swiper error", "card", "-3,4,5", "-1/7", (short)6, "10=1" }, seen);

            // With no handler attached, nothing happens.
            CallEach(new AxxkeysEventMulticaster(new Axxkeys()));
        }

        /// <summary>
        /// Calls every __xkeys member once, in the fixed order the expected list above relies on.
        /// </summary>
        private static void CallEach(__xkeys sink)
        {
            sink.Unplug();
            sink.ProgSwitchChange(1);
            sink.SwiperError();
            sink.Swiper("card");
            sink.JoystickChange(-3, 4, 5);
            sink.JogChange(-1, 7);
            sink.ShuttleChange(6);
            sink.ButtonChange(10, 1);
        }
    }
}
