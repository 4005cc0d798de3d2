Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility.VB6
Friend Class FrmDesktop
	Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As FrmDesktop
    Private Shared m_InitializingDefInstance As Boolean
    <System.STAThread()> Public Shared Sub Main()

        System.Windows.Forms.Application.Run(New FrmDesktop)
    End Sub
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Public Shared Property DefInstance() As FrmDesktop
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' While this flag is set, the constructor adopts the new form as the default
                ' instance.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New FrmDesktop
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As FrmDesktop)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private ReadLen As Integer
    Private deviceID As Integer
    Private Sub CmdEnumerate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEnumerate.Click
        'Enumerate compatible devices
        Dim Pids(100), pnum, pid, usagePage, Result, i As Integer

        Result = EnumeratePIE(1523, Pids(0), pnum)



        DeviceList.Items.Clear()


        'NOTE: This routine is for use with newer devices needing both a VID and a PID.
        'Older devices will need the older code using only the PID.

        If Result = 0 Then
            For i = 0 To pnum - 1

                ' Each device takes four Integers here, in the order given by these three reads.
                ' Pids holds 101 Integers, so there is room for 25 devices.
                pid = Pids(i * 4)           'pid = device.Attributes.ProductID

                usagePage = Pids(i * 4 + 2) 'usagePage = device.Caps.UsagePage

                ' The values here are decimal, and the list shows them in hex.
                If usagePage = 12 And pid = 641 Then

                    DeviceList.Items.Add("PID: " & PaddedHex(pid, 3) & ", Usg: " & PaddedHex(Pids(i * 4 + 1), 3) & ", UP: " & PaddedHex(usagePage, 3) & " -- splat device # " & Str(Pids(i * 4 + 3)))  '# Pids(i * 4 + 3) tells WHICH (alike) device .. else FindDeviceFromID_TL_Usage always returns the first!

                End If

            Next i
        End If

    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        'No leds on
        Dim OutputBuffer(8) As Byte, Result As Integer

        OutputBuffer(0) = 0
        OutputBuffer(1) = 0
        OutputBuffer(2) = 0
        OutputBuffer(3) = 0
        OutputBuffer(4) = 0
        OutputBuffer(5) = 0
        OutputBuffer(6) = 0
        OutputBuffer(7) = 0
        OutputBuffer(8) = 0
        ' Passing element 0 by reference hands over all nine bytes. Byte 8 selects the LEDs: 64 is
        ' green, 128 is red, and 192 is both.
        Result = WriteData(deviceID, OutputBuffer(0))

    End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		'Green led on
		Dim OutputBuffer(8) As Byte, Result As Integer
		
		OutputBuffer(0) = 0
		OutputBuffer(1) = 0
		OutputBuffer(2) = 0
		OutputBuffer(3) = 0
		OutputBuffer(4) = 0
		OutputBuffer(5) = 0
		OutputBuffer(6) = 0
		OutputBuffer(7) = 0
		OutputBuffer(8) = 64
		Result = WriteData(deviceID, OutputBuffer(0))
		
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		'Red led on
		Dim OutputBuffer(8) As Byte, Result As Integer
		
		OutputBuffer(0) = 0
		OutputBuffer(1) = 0
		OutputBuffer(2) = 0
		OutputBuffer(3) = 0
		OutputBuffer(4) = 0
		OutputBuffer(5) = 0
		OutputBuffer(6) = 0
		OutputBuffer(7) = 0
		OutputBuffer(8) = 128
		Result = WriteData(deviceID, OutputBuffer(0))
		
	End Sub
	
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        'Both leds on
		Dim OutputBuffer(8) As Byte, Result As Integer
		
		OutputBuffer(0) = 0
		OutputBuffer(1) = 0
		OutputBuffer(2) = 0
		OutputBuffer(3) = 0
		OutputBuffer(4) = 0
		OutputBuffer(5) = 0
		OutputBuffer(6) = 0
		OutputBuffer(7) = 0
		OutputBuffer(8) = 192
		Result = WriteData(deviceID, OutputBuffer(0))
		
	End Sub
	
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		Dim OutputBuffer(8) As Byte, Result As Integer
		
		'Set unit ID
		OutputBuffer(0) = 0
		OutputBuffer(1) = &H89
		OutputBuffer(2) = &H89
		OutputBuffer(3) = 0
		OutputBuffer(4) = 0
		OutputBuffer(5) = 0
		OutputBuffer(6) = 0
		' CByte throws if the text is not a number from 0 to 255: then nothing is written.
		Try
			OutputBuffer(7) = CByte(Text1.Text)
		Catch
			MsgBox("The unit ID must be a number from 0 to 255.")
			Exit Sub
		End Try
		OutputBuffer(8) = &H10 '16
		Result = WriteData(deviceID, OutputBuffer(0))
		
		
	End Sub
	
	Private Sub DeviceList_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeviceList.SelectedIndexChanged
		Dim ListString As String
		Dim Pos, Result As Integer
		
		
		'Disable the reader timer, release the previously selected device and
		'clear the buttons and unit id fields.
		If Reader.Enabled Then
			Reader.Enabled = False
			CloseInterface(deviceID)
		End If

        ListString = GetItemString(DeviceList, DeviceList.SelectedIndex)
        ' This depends on the list text built in CmdEnumerate_Click. Val skips the spaces after
        ' "#" that Str adds, and an entry without "#" yields device 0.
        Pos = InStr(ListString, "#") + 2
        deviceID = Val(Mid(ListString, Pos))
		
		'Setup the newly selected device
		Result = SetupInterface(deviceID)
		If Result = 0 Then
			ReadLen = GetReadLength(deviceID)
			Reader.Enabled = True
			
			'Enable the command buttons
			Command1.Enabled = True
			Command2.Enabled = True
			Command3.Enabled = True
			Command4.Enabled = True
			Command6.Enabled = True
		End If
		
		
	End Sub
	
	Private Sub FrmDesktop_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'Change to the current path so the HID dll can be found if it is local
		ChDir(GetPath)
		
		
	End Sub
	
	'Returns a string padded by zeroes to minlen
	Private Function PaddedHex(ByVal number As Integer, ByRef minlen As Integer) As String
		Dim temp As String
		Dim Length As Integer
		
		temp = Hex(number)
		Length = Len(temp)
		If Length < minlen Then
			' Padding only lengthens the string: Hex(10) with minlen 3 gives "00A", and longer
			' results are never cut.
			temp = New String("0", minlen - Length) & temp
		End If
		PaddedHex = temp
	End Function
	
	Private Sub DisplayJSData(ByRef Data() As Byte)
		Dim LineToPrint As String
		Dim i, Y As Object
		Dim Shape As Short
		
		
		
		'Display the button information
		LineToPrint = "Buttons: "
		' Bytes 1 to 11 are shown, so ReadLen must be at least 12. Byte 0 is not displayed.
		For i = 1 To 9
			LineToPrint = LineToPrint & PaddedHex(Data(i), 2) & " "
		Next i
		ButtonValues.Text = LineToPrint
		UnitID.Text = "UNIT ID: " & PaddedHex(Data(10), 2)
		FlagValues.Text = "Flags: " & PaddedHex(Data(11), 2)
		
		'Set all the array to the default color
		For i = 0 To 19
			' Every square is cleared first so released keys go dark.
			Shape1(i).BackColor = System.Windows.Forms.Control.DefaultBackColor
		Next i
		For i = 0 To 3
			'Check to see if array element i is set
			For Y = 0 To 4
				' Only bits 0 to 4 of each of data bytes 1 to 4 are tested, so bits 5 to 7 never
				' light a square.
				If Data(i + 1) And (2 ^ Y) Then
					' Each byte is a column and each bit a row of the 4-by-5 grid. For example,
					' Data(2) = &H05 lights squares 1 and 9.
					Shape = (4 * Y) + i
					Shape1(Shape).BackColor = System.Drawing.Color.Lime
				End If
			Next Y
		Next i
	End Sub
	
	Private Sub FrmDesktop_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		'Close the interface.
		If GetItemString(DeviceList, DeviceList.SelectedIndex) <> "Device Disconnected" Then
			CloseInterface(deviceID)
		End If
	End Sub
	
	Private Sub Reader_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Reader.Tick
		' ReadLen is set before the timer is enabled. The buffer is passed by its first element,
		' so the call fills the whole array.
		Dim InputBuffer(ReadLen - 1) As Byte, Result As Integer
		
		'Read a packet from the device using Interrupt transfers.

		Result = ReadData(deviceID, InputBuffer(0))
		If Result = 0 Then
			DisplayJSData(InputBuffer)
		ElseIf Result = 307 Then
			Reader.Enabled = False
			CleanupInterface(deviceID)
            SetItemString(DeviceList, DeviceList.SelectedIndex, "Device Disconnected")

			CmdEnumerate.Focus()
		End If
		
	End Sub

End Class
