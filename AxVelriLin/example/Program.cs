// Puts the xkeys stand-in into an Axxkeys wrapper, uses it and prints what comes back.
using System;
using AxVelriLin;
using VelriLin;

/// <summary>
/// Which wrapper members are declared here, and how each call is passed on, is set by the classes
/// this program uses.
/// </summary>
static class Program
{
    static void Main()
    {
        var keys = new Axxkeys();
        var control = new xkeysClass { DeviceCnt = 1, Opened = true, ReadSize = 15, WriteSize = 36, ProductID = 641, Report = new byte[] { 0, 5, 0 } };
        // Site stores the control in the wrapper's private AxHost field and runs AttachInterfaces,
        // so the keys properties below read from control; before this, they would throw
        // InvalidActiveXStateException.
        AxContainer.Site(keys, control);
        Console.WriteLine("Devices: {0}, opened: {1}, product: {2}, read size: {3}, write size: {4}",
            keys.DeviceCnt, keys.Opened, keys.ProductID, keys.ReadSize, keys.WriteSize);

        keys.GreenLED = true;
        Console.WriteLine("Green LED: {0}", keys.GreenLED);

        short id = 7;
        // Arguments are evaluated left to right, so WriteUnitID stores 7 before UnitID is read,
        // and the line prints True and 7.
        Console.WriteLine("Unit ID written: {0}, unit ID now: {1}", keys.WriteUnitID(ref id), keys.UnitID);

        short index = 1;
        // Index 1 picks the second byte of the control's Report, which is 5.
        Console.WriteLine("Byte 1: {0}", keys.get_ByteVal(ref index));

        keys.ButtonChange += (sender, e) => Console.WriteLine("Button {0} changed to {1}", e.index, e.state);
        // The multicaster takes the control's event calls, and the tests check that it raises them
        // on keys, so this prints "Button 3 changed to 1".
        __xkeys events = new AxxkeysEventMulticaster(keys);
        events.ButtonChange(3, 1);
    }
}
