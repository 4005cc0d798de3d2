Partial Class FrmDesktop
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents CmdEnumerate As System.Windows.Forms.Button
    Public WithEvents Command6 As System.Windows.Forms.Button
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Reader As System.Windows.Forms.Timer
    Public WithEvents DeviceList As System.Windows.Forms.ListBox
    Public WithEvents _Shape1_19 As System.Windows.Forms.Label
    Public WithEvents _Shape1_18 As System.Windows.Forms.Label
    Public WithEvents _Shape1_17 As System.Windows.Forms.Label
    Public WithEvents _Shape1_16 As System.Windows.Forms.Label
    Public WithEvents _Shape1_15 As System.Windows.Forms.Label
    Public WithEvents _Shape1_14 As System.Windows.Forms.Label
    Public WithEvents _Shape1_13 As System.Windows.Forms.Label
    Public WithEvents _Shape1_12 As System.Windows.Forms.Label
    Public WithEvents _Shape1_11 As System.Windows.Forms.Label
    Public WithEvents _Shape1_10 As System.Windows.Forms.Label
    Public WithEvents _Shape1_9 As System.Windows.Forms.Label
    Public WithEvents _Shape1_8 As System.Windows.Forms.Label
    Public WithEvents _Shape1_7 As System.Windows.Forms.Label
    Public WithEvents _Shape1_6 As System.Windows.Forms.Label
    Public WithEvents _Shape1_5 As System.Windows.Forms.Label
    Public WithEvents _Shape1_4 As System.Windows.Forms.Label
    Public WithEvents _Shape1_3 As System.Windows.Forms.Label
    Public WithEvents _Shape1_2 As System.Windows.Forms.Label
    Public WithEvents _Shape1_1 As System.Windows.Forms.Label
    Public WithEvents _Shape1_0 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents FlagValues As System.Windows.Forms.Label
    Public WithEvents LblInstructions As System.Windows.Forms.Label
    Public WithEvents ButtonValues As System.Windows.Forms.Label
    Public WithEvents UnitID As System.Windows.Forms.Label
    Public WithEvents Shape1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Command4 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.CmdEnumerate = New System.Windows.Forms.Button
        Me.Command6 = New System.Windows.Forms.Button
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Reader = New System.Windows.Forms.Timer(components)
        Me.DeviceList = New System.Windows.Forms.ListBox
        Me._Shape1_19 = New System.Windows.Forms.Label
        Me._Shape1_18 = New System.Windows.Forms.Label
        Me._Shape1_17 = New System.Windows.Forms.Label
        Me._Shape1_16 = New System.Windows.Forms.Label
        Me._Shape1_15 = New System.Windows.Forms.Label
        Me._Shape1_14 = New System.Windows.Forms.Label
        Me._Shape1_13 = New System.Windows.Forms.Label
        Me._Shape1_12 = New System.Windows.Forms.Label
        Me._Shape1_11 = New System.Windows.Forms.Label
        Me._Shape1_10 = New System.Windows.Forms.Label
        Me._Shape1_9 = New System.Windows.Forms.Label
        Me._Shape1_8 = New System.Windows.Forms.Label
        Me._Shape1_7 = New System.Windows.Forms.Label
        Me._Shape1_6 = New System.Windows.Forms.Label
        Me._Shape1_5 = New System.Windows.Forms.Label
        Me._Shape1_4 = New System.Windows.Forms.Label
        Me._Shape1_3 = New System.Windows.Forms.Label
        Me._Shape1_2 = New System.Windows.Forms.Label
        Me._Shape1_1 = New System.Windows.Forms.Label
        Me._Shape1_0 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.FlagValues = New System.Windows.Forms.Label
        Me.LblInstructions = New System.Windows.Forms.Label
        Me.ButtonValues = New System.Windows.Forms.Label
        Me.UnitID = New System.Windows.Forms.Label
        Me.Shape1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        CType(Me.Shape1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.Enabled = False
        Me.Command4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(232, 168)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(64, 25)
        Me.Command4.TabIndex = 12
        Me.Command4.Text = "Both Leds"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(160, 168)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(65, 25)
        Me.Command1.TabIndex = 11
        Me.Command1.Text = "No Leds"
        '
        'CmdEnumerate
        '
        Me.CmdEnumerate.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEnumerate.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdEnumerate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEnumerate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdEnumerate.Location = New System.Drawing.Point(16, 40)
        Me.CmdEnumerate.Name = "CmdEnumerate"
        Me.CmdEnumerate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdEnumerate.Size = New System.Drawing.Size(177, 25)
        Me.CmdEnumerate.TabIndex = 9
        Me.CmdEnumerate.Text = "Enumerate"
        '
        'Command6
        '
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.Enabled = False
        Me.Command6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Location = New System.Drawing.Point(16, 344)
        Me.Command6.Name = "Command6"
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.Size = New System.Drawing.Size(65, 25)
        Me.Command6.TabIndex = 8
        Me.Command6.Text = "Set Unit ID"
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.AutoSize = False
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(88, 344)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(49, 25)
        Me.Text1.TabIndex = 7
        Me.Text1.Text = "0"
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Enabled = False
        Me.Command3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(88, 168)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(65, 25)
        Me.Command3.TabIndex = 6
        Me.Command3.Text = "Red Led"
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Enabled = False
        Me.Command2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(16, 168)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(65, 25)
        Me.Command2.TabIndex = 5
        Me.Command2.Text = "Green Led"
        '
        'Reader
        '
        Me.Reader.Interval = 50
        '
        'DeviceList
        '
        Me.DeviceList.BackColor = System.Drawing.SystemColors.Window
        Me.DeviceList.Cursor = System.Windows.Forms.Cursors.Default
        Me.DeviceList.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeviceList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DeviceList.ItemHeight = 14
        Me.DeviceList.Location = New System.Drawing.Point(16, 104)
        Me.DeviceList.Name = "DeviceList"
        Me.DeviceList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeviceList.Size = New System.Drawing.Size(361, 32)
        Me.DeviceList.TabIndex = 0
        '
        '_Shape1_19
        '
        Me._Shape1_19.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_19, CType(19, Short))
        Me._Shape1_19.Location = New System.Drawing.Point(256, 336)
        Me._Shape1_19.Name = "_Shape1_19"
        Me._Shape1_19.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_19.TabIndex = 13
        '
        '_Shape1_18
        '
        Me._Shape1_18.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_18, CType(18, Short))
        Me._Shape1_18.Location = New System.Drawing.Point(224, 336)
        Me._Shape1_18.Name = "_Shape1_18"
        Me._Shape1_18.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_18.TabIndex = 14
        '
        '_Shape1_17
        '
        Me._Shape1_17.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_17, CType(17, Short))
        Me._Shape1_17.Location = New System.Drawing.Point(192, 336)
        Me._Shape1_17.Name = "_Shape1_17"
        Me._Shape1_17.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_17.TabIndex = 15
        '
        '_Shape1_16
        '
        Me._Shape1_16.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_16, CType(16, Short))
        Me._Shape1_16.Location = New System.Drawing.Point(160, 336)
        Me._Shape1_16.Name = "_Shape1_16"
        Me._Shape1_16.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_16.TabIndex = 16
        '
        '_Shape1_15
        '
        Me._Shape1_15.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_15, CType(15, Short))
        Me._Shape1_15.Location = New System.Drawing.Point(256, 304)
        Me._Shape1_15.Name = "_Shape1_15"
        Me._Shape1_15.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_15.TabIndex = 17
        '
        '_Shape1_14
        '
        Me._Shape1_14.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_14, CType(14, Short))
        Me._Shape1_14.Location = New System.Drawing.Point(224, 304)
        Me._Shape1_14.Name = "_Shape1_14"
        Me._Shape1_14.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_14.TabIndex = 18
        '
        '_Shape1_13
        '
        Me._Shape1_13.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_13, CType(13, Short))
        Me._Shape1_13.Location = New System.Drawing.Point(192, 304)
        Me._Shape1_13.Name = "_Shape1_13"
        Me._Shape1_13.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_13.TabIndex = 19
        '
        '_Shape1_12
        '
        Me._Shape1_12.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_12, CType(12, Short))
        Me._Shape1_12.Location = New System.Drawing.Point(160, 304)
        Me._Shape1_12.Name = "_Shape1_12"
        Me._Shape1_12.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_12.TabIndex = 20
        '
        '_Shape1_11
        '
        Me._Shape1_11.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_11, CType(11, Short))
        Me._Shape1_11.Location = New System.Drawing.Point(256, 272)
        Me._Shape1_11.Name = "_Shape1_11"
        Me._Shape1_11.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_11.TabIndex = 21
        '
        '_Shape1_10
        '
        Me._Shape1_10.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_10, CType(10, Short))
        Me._Shape1_10.Location = New System.Drawing.Point(224, 272)
        Me._Shape1_10.Name = "_Shape1_10"
        Me._Shape1_10.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_10.TabIndex = 22
        '
        '_Shape1_9
        '
        Me._Shape1_9.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_9, CType(9, Short))
        Me._Shape1_9.Location = New System.Drawing.Point(192, 272)
        Me._Shape1_9.Name = "_Shape1_9"
        Me._Shape1_9.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_9.TabIndex = 23
        '
        '_Shape1_8
        '
        Me._Shape1_8.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_8, CType(8, Short))
        Me._Shape1_8.Location = New System.Drawing.Point(160, 272)
        Me._Shape1_8.Name = "_Shape1_8"
        Me._Shape1_8.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_8.TabIndex = 24
        '
        '_Shape1_7
        '
        Me._Shape1_7.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_7, CType(7, Short))
        Me._Shape1_7.Location = New System.Drawing.Point(256, 240)
        Me._Shape1_7.Name = "_Shape1_7"
        Me._Shape1_7.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_7.TabIndex = 25
        '
        '_Shape1_6
        '
        Me._Shape1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_6, CType(6, Short))
        Me._Shape1_6.Location = New System.Drawing.Point(224, 240)
        Me._Shape1_6.Name = "_Shape1_6"
        Me._Shape1_6.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_6.TabIndex = 26
        '
        '_Shape1_5
        '
        Me._Shape1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_5, CType(5, Short))
        Me._Shape1_5.Location = New System.Drawing.Point(192, 240)
        Me._Shape1_5.Name = "_Shape1_5"
        Me._Shape1_5.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_5.TabIndex = 27
        '
        '_Shape1_4
        '
        Me._Shape1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_4, CType(4, Short))
        Me._Shape1_4.Location = New System.Drawing.Point(160, 240)
        Me._Shape1_4.Name = "_Shape1_4"
        Me._Shape1_4.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_4.TabIndex = 28
        '
        '_Shape1_3
        '
        Me._Shape1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_3, CType(3, Short))
        Me._Shape1_3.Location = New System.Drawing.Point(256, 208)
        Me._Shape1_3.Name = "_Shape1_3"
        Me._Shape1_3.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_3.TabIndex = 29
        '
        '_Shape1_2
        '
        Me._Shape1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_2, CType(2, Short))
        Me._Shape1_2.Location = New System.Drawing.Point(224, 208)
        Me._Shape1_2.Name = "_Shape1_2"
        Me._Shape1_2.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_2.TabIndex = 30
        '
        '_Shape1_1
        '
        Me._Shape1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_1, CType(1, Short))
        Me._Shape1_1.Location = New System.Drawing.Point(192, 208)
        Me._Shape1_1.Name = "_Shape1_1"
        Me._Shape1_1.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_1.TabIndex = 31
        '
        '_Shape1_0
        '
        Me._Shape1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Shape1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.SetIndex(Me._Shape1_0, CType(0, Short))
        Me._Shape1_0.Location = New System.Drawing.Point(160, 208)
        Me._Shape1_0.Name = "_Shape1_0"
        Me._Shape1_0.Size = New System.Drawing.Size(25, 25)
        Me._Shape1_0.TabIndex = 32
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 320)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(128, 17)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "5. Try setting the Unit ID."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(97, 25)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "4. Press keys."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(129, 17)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "3. Try Led commands."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(113, 17)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "1. Do this first!"
        '
        'FlagValues
        '
        Me.FlagValues.BackColor = System.Drawing.SystemColors.Control
        Me.FlagValues.Cursor = System.Windows.Forms.Cursors.Default
        Me.FlagValues.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlagValues.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FlagValues.Location = New System.Drawing.Point(120, 384)
        Me.FlagValues.Name = "FlagValues"
        Me.FlagValues.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FlagValues.Size = New System.Drawing.Size(161, 17)
        Me.FlagValues.TabIndex = 4
        Me.FlagValues.Text = "Flags:"
        '
        'LblInstructions
        '
        Me.LblInstructions.BackColor = System.Drawing.SystemColors.Control
        Me.LblInstructions.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInstructions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInstructions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblInstructions.Location = New System.Drawing.Point(16, 80)
        Me.LblInstructions.Name = "LblInstructions"
        Me.LblInstructions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInstructions.Size = New System.Drawing.Size(289, 17)
        Me.LblInstructions.TabIndex = 3
        Me.LblInstructions.Text = "2. Click on a device to read it (start read timer)."
        '
        'ButtonValues
        '
        Me.ButtonValues.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonValues.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonValues.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonValues.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonValues.Location = New System.Drawing.Point(24, 408)
        Me.ButtonValues.Name = "ButtonValues"
        Me.ButtonValues.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonValues.Size = New System.Drawing.Size(361, 17)
        Me.ButtonValues.TabIndex = 2
        Me.ButtonValues.Text = "Buttons (Hex):"
        '
        'UnitID
        '
        Me.UnitID.BackColor = System.Drawing.SystemColors.Control
        Me.UnitID.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UnitID.Location = New System.Drawing.Point(24, 384)
        Me.UnitID.Name = "UnitID"
        Me.UnitID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitID.Size = New System.Drawing.Size(73, 17)
        Me.UnitID.TabIndex = 1
        Me.UnitID.Text = "UnitID:"
        '
        'FrmDesktop
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(426, 445)
        Me.Controls.Add(Me.Command4)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.CmdEnumerate)
        Me.Controls.Add(Me.Command6)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.DeviceList)
        Me.Controls.Add(Me._Shape1_19)
        Me.Controls.Add(Me._Shape1_18)
        Me.Controls.Add(Me._Shape1_17)
        Me.Controls.Add(Me._Shape1_16)
        Me.Controls.Add(Me._Shape1_15)
        Me.Controls.Add(Me._Shape1_14)
        Me.Controls.Add(Me._Shape1_13)
        Me.Controls.Add(Me._Shape1_12)
        Me.Controls.Add(Me._Shape1_11)
        Me.Controls.Add(Me._Shape1_10)
        Me.Controls.Add(Me._Shape1_9)
        Me.Controls.Add(Me._Shape1_8)
        Me.Controls.Add(Me._Shape1_7)
        Me.Controls.Add(Me._Shape1_6)
        Me.Controls.Add(Me._Shape1_5)
        Me.Controls.Add(Me._Shape1_4)
        Me.Controls.Add(Me._Shape1_3)
        Me.Controls.Add(Me._Shape1_2)
        Me.Controls.Add(Me._Shape1_1)
        Me.Controls.Add(Me._Shape1_0)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.FlagValues)
        Me.Controls.Add(Me.LblInstructions)
        Me.Controls.Add(Me.ButtonValues)
        Me.Controls.Add(Me.UnitID)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FrmDesktop"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visual Basic Desktop Demo"
        CType(Me.Shape1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
