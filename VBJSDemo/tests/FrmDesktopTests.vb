' Each test runs FrmDesktop on devices of the PIEHid stand-in, made in a folder of its own.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FrmDesktopTests
    Implements IDisposable

    Private Const NotOpen As Integer = 2
    ''' <summary>
    ''' Each test gets its own instance, so every test starts with an empty, freshly named device
    ''' folder.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly form As FrmDesktop
    ' What the form's event handlers threw: Windows Forms hands it to Application.ThreadException.
    Private ReadOnly errors As New List(Of Exception)
    ''' <summary>
    ''' The delegate is kept in a field so that Dispose removes the very handler added in the
    ''' constructor.
    ''' </summary>
    Private ReadOnly onError As Threading.ThreadExceptionEventHandler = Sub(sender, e) errors.Add(e.Exception)

    Public Sub New()
        Directory.CreateDirectory(dir)
        ' The folder is published and the handler attached before the form is built, so anything
        ' the form does or throws while starting is already covered.
        Environment.SetEnvironmentVariable("PIEHID_DIR", dir)
        AddHandler Application.ThreadException, onError
        form = New FrmDesktop
        form.Show()
    End Sub

    ' Closing also runs FrmDesktop_Closed, with nothing selected where the test selected nothing.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form is closed before the handler is removed, so exceptions from the closing
        ' handlers are still recorded. The errors are asserted last, after the folder is deleted,
        ' so cleanup happens even when the test fails.
        form.Close()
        RemoveHandler Application.ThreadException, onError
        Directory.Delete(dir, True)
        Assert.Empty(errors)
    End Sub

    Private Sub Plug(ByVal handle As Integer, ByVal device As String, ByVal report As String)
        ' A device is a file named by its handle that holds two lines: the device line, then the
        ' report line.
        File.WriteAllText(Path.Combine(dir, CStr(handle)), device & vbLf & report & vbLf)
    End Sub

    Private Sub PlugAndSelect(ByVal handle As Integer, ByVal report As String)
        Plug(handle, "641 1 12 9", report)
        form.CmdEnumerate.PerformClick()
        form.DeviceList.SelectedIndex = 0
    End Sub

    Private Function Written(ByVal handle As Integer) As String()
        ' Each write to a device is one line of the handle's ".out" file, in the order written.
        Return File.ReadAllLines(Path.Combine(dir, handle & ".out"))
    End Function

    Private Function Released(ByVal handle As Integer) As Boolean
        Dim buffer(11) As Byte
        ' Twelve bytes (upper bound 11) are handed over by their first element. Only a NotOpen
        ' result counts as released.
        Return ReadData(handle, buffer(0)) = NotOpen
    End Function

    ''' <summary>
    ''' DoEvents lets the form's timers and handlers run between checks. The assert throws once five
    ''' seconds pass, so a stuck wait fails instead of hanging.
    ''' </summary>
    Private Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim deadline = Date.Now.AddSeconds(5)
        Do Until done()
            Assert.True(Date.Now < deadline, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    <Fact>
    Public Sub Start_OpensTheWindow()
        Assert.True(form.Visible)
        Assert.Equal("Visual Basic Desktop Demo", form.Text)
    End Sub

    <Fact>
    Public Sub Enumerate_ListsOnlyKeyPads()
        Plug(2, "641 1 12 9", "00")
        Plug(5, "641 1 1 9", "00")
        Plug(9, "100 1 12 9", "00")
        Plug(11, "641 4 12 9", "00")
        form.CmdEnumerate.PerformClick()
        ' Only handles 2 and 11 match both the 641 and the 12 of the first device line. Handle 5
        ' differs in the third number and handle 9 in the first. In the text, 641 and 12 appear in
        ' hex as 281 and 00C.
        Assert.Equal({"PID: 281, Usg: 001, UP: 00C -- splat device #  2", "PID: 281, Usg: 004, UP: 00C -- splat device #  11"},
                     form.DeviceList.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Select_OpensTheDeviceAndEnablesItsButtons()
        Plug(4, "641 1 12 9", "00")
        form.CmdEnumerate.PerformClick()
        ' The file is gone by the time of selection, so opening fails and the buttons stay
        ' disabled.
        File.Delete(Path.Combine(dir, "4"))
        form.DeviceList.SelectedIndex = 0
        Assert.False(form.Reader.Enabled)
        Assert.False(form.Command6.Enabled)

        PlugAndSelect(3, "00")
        Assert.True(form.Reader.Enabled)
        Assert.All({form.Command1, form.Command2, form.Command3, form.Command4, form.Command6}, Sub(b) Assert.True(b.Enabled))
        Assert.False(Released(3))

        ' Choosing another device releases the first.
        Plug(7, "641 1 12 9", "00")
        form.CmdEnumerate.PerformClick()
        form.DeviceList.SelectedIndex = 1
        Assert.True(Released(3))
        Assert.False(Released(7))
    End Sub

    <Fact>
    Public Sub LedButtons_WriteTheLedByte()
        PlugAndSelect(6, "00")
        For Each button In {form.Command1, form.Command2, form.Command3, form.Command4}
            button.PerformClick()
        Next
        ' The four buttons, in order, set the last byte to 00, 40, 80 and C0.
        Assert.Equal({"00 00 00 00 00 00 00 00 00", "00 00 00 00 00 00 00 00 40",
                      "00 00 00 00 00 00 00 00 80", "00 00 00 00 00 00 00 00 C0"}, Written(6))
    End Sub

    <Fact>
    Public Sub SetUnitId_WritesTheNumberTyped()
        PlugAndSelect(1, "00 00 00 00 00 00 00 00 00 00 00 00")
        form.Text1.Text = "42"
        form.Command6.PerformClick()
        ' The typed 42 appears in hex as 2A in the eighth field.
        Assert.Equal({"00 89 89 00 00 00 00 2A 10"}, Written(1))

        ' Text that is not a number from 0 to 255 is refused with a message, and nothing is written.
        Dim messages = 0
        ' The timer ticks inside the loop of any modal dialog. It closes and counts every form but
        ' the main one, so each refused input must yield exactly one.
        Using closer As New Timer With {.Interval = 10, .Enabled = True}
            AddHandler closer.Tick, Sub()
                                        For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                            messages += 1
                                            dialog.Close()
                                        Next
                                    End Sub
            For Each typed In {"", "abc", "256"}
                form.Text1.Text = typed
                form.Command6.PerformClick()
            Next
        End Using
        Assert.Equal(3, messages)
        Assert.Equal({"00 89 89 00 00 00 00 2A 10"}, Written(1))
    End Sub

    <Fact>
    Public Sub Reader_ShowsTheKeysAndFlags()
        PlugAndSelect(8, "00 01 04 00 F0 00 00 00 00 A0 05 02")
        ' The unit ID comes from the eleventh field (05) and the flags from the twelfth. The
        ' buttons text lists the second through tenth fields.
        PumpUntil(Function() form.UnitID.Text = "UNIT ID: 05")
        Assert.Equal("Buttons: 01 04 00 F0 00 00 00 00 A0 ", form.ButtonValues.Text)
        Assert.Equal("Flags: 02", form.FlagValues.Text)
        Dim lit = Enumerable.Range(0, 20).Where(Function(i) form.Shape1(i).BackColor = Drawing.Color.Lime)
        Assert.Equal({0, 9, 19}, lit)

        ' Rewriting the same handle's file changes its report, and once the new report is shown,
        ' no shape stays lit.
        Plug(8, "641 1 12 9", "00 00 00 00 00 00 00 00 00 00 06 00")
        PumpUntil(Function() form.UnitID.Text = "UNIT ID: 06")
        Assert.All(Enumerable.Range(0, 20), Sub(i) Assert.NotEqual(Drawing.Color.Lime, form.Shape1(i).BackColor))
    End Sub

    <Fact>
    Public Sub Unplug_CleansUpTheDevice()
        PlugAndSelect(12, "00 00 00 00 00 00 00 00 00 00 00 00")
        ' Deleting the file is how a device is unplugged.
        File.Delete(Path.Combine(dir, "12"))
        PumpUntil(Function() Not form.Reader.Enabled)
        Assert.Equal("Device Disconnected", form.DeviceList.Items(0))
        Assert.True(Released(12))
    End Sub

    <Fact>
    Public Sub Close_ReleasesTheDevice()
        PlugAndSelect(24, "00")
        form.Close()
        Assert.True(Released(24))
    End Sub
End Class
