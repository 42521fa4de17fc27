Option Strict Off
Option Explicit On
Namespace MTSample
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame13 = New System.Windows.Forms.GroupBox
		Me.BTN_OPEN = New System.Windows.Forms.Button
		Me.BTN_CLOSE = New System.Windows.Forms.Button
		Me.Frame17 = New System.Windows.Forms.GroupBox
		Me.LOG_LIST = New System.Windows.Forms.ListView
		Me.BTN_GET_LOG = New System.Windows.Forms.Button
		Me.Frame15 = New System.Windows.Forms.GroupBox
		Me.Frame21 = New System.Windows.Forms.GroupBox
		Me.BTN_GET_SW_STS = New System.Windows.Forms.Button
		Me.STC_SW_STS_RETURN = New System.Windows.Forms.Label
		Me.Frame20 = New System.Windows.Forms.GroupBox
		Me.COMBO_LED = New System.Windows.Forms.ComboBox
		Me.BTN_SET_LED = New System.Windows.Forms.Button
		Me.BTN_GET_LED = New System.Windows.Forms.Button
		Me.STC_LED2 = New System.Windows.Forms.Label
		Me.STC_LED1 = New System.Windows.Forms.Label
		Me.STC_SLED = New System.Windows.Forms.Label
		Me.Frame9 = New System.Windows.Forms.GroupBox
		Me.BTN_GET_FAN = New System.Windows.Forms.Button
		Me.STC_FAN2 = New System.Windows.Forms.Label
		Me.STC_FAN1 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Frame16 = New System.Windows.Forms.GroupBox
		Me.BTN_GET_TMP = New System.Windows.Forms.Button
		Me.Label40 = New System.Windows.Forms.Label
		Me.Label39 = New System.Windows.Forms.Label
		Me.STC_CPUTEMP = New System.Windows.Forms.Label
		Me.STC_MBTEMP = New System.Windows.Forms.Label
		Me.Frame11 = New System.Windows.Forms.GroupBox
		Me.BTN_GET_VLT = New System.Windows.Forms.Button
		Me.STC_V15 = New System.Windows.Forms.Label
		Me.Label43 = New System.Windows.Forms.Label
		Me.Label31 = New System.Windows.Forms.Label
		Me.Label32 = New System.Windows.Forms.Label
		Me.STC_V33 = New System.Windows.Forms.Label
		Me.STC_V5 = New System.Windows.Forms.Label
		Me.STC_V12 = New System.Windows.Forms.Label
		Me.Label36 = New System.Windows.Forms.Label
		Me.STC_V5SB = New System.Windows.Forms.Label
		Me.Label38 = New System.Windows.Forms.Label
		Me.Frame12 = New System.Windows.Forms.GroupBox
		Me.STC_RETURN = New System.Windows.Forms.Label
		Me.Frame8 = New System.Windows.Forms.GroupBox
		Me.Frame19 = New System.Windows.Forms.GroupBox
		Me.BTN_GET_ERROR = New System.Windows.Forms.Button
		Me.STC_ERRVAL = New System.Windows.Forms.Label
		Me.Label41 = New System.Windows.Forms.Label
		Me.Frame18 = New System.Windows.Forms.GroupBox
		Me.BTN_SETEVT = New System.Windows.Forms.Button
		Me.CHK_EVTLOG = New System.Windows.Forms.CheckBox
		Me.CHK_EVTMSG = New System.Windows.Forms.CheckBox
		Me.EDIT_DCINUTH = New System.Windows.Forms.TextBox
		Me.EDIT_DCINLTH = New System.Windows.Forms.TextBox
		Me.CHK_EVTDCIN = New System.Windows.Forms.CheckBox
		Me.EDIT_T3UTH = New System.Windows.Forms.TextBox
		Me.EDIT_T3LTH = New System.Windows.Forms.TextBox
		Me.EDIT_T2UTH = New System.Windows.Forms.TextBox
		Me.EDIT_T2LTH = New System.Windows.Forms.TextBox
		Me.EDIT_T1UTH = New System.Windows.Forms.TextBox
		Me.EDIT_T1LTH = New System.Windows.Forms.TextBox
		Me.CHK_THERM = New System.Windows.Forms.CheckBox
		Me.Label42 = New System.Windows.Forms.Label
		Me.LTh = New System.Windows.Forms.Label
		Me.Label37 = New System.Windows.Forms.Label
		Me.Label35 = New System.Windows.Forms.Label
		Me.Label34 = New System.Windows.Forms.Label
		Me.Label33 = New System.Windows.Forms.Label
		Me.Label30 = New System.Windows.Forms.Label
		Me.Label28 = New System.Windows.Forms.Label
		Me.Frame10 = New System.Windows.Forms.GroupBox
		Me.BTN_GET_DCIN = New System.Windows.Forms.Button
		Me.Label29 = New System.Windows.Forms.Label
		Me.STC_DCINV = New System.Windows.Forms.Label
		Me.Frame14 = New System.Windows.Forms.GroupBox
		Me.BTN_GET_THERMTMP = New System.Windows.Forms.Button
		Me.STC_THERM3 = New System.Windows.Forms.Label
		Me.STC_THERM2 = New System.Windows.Forms.Label
		Me.STC_THERM1 = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.Frame7 = New System.Windows.Forms.GroupBox
		Me.BTN_MONSTART = New System.Windows.Forms.Button
		Me.BTN_MONSTOP = New System.Windows.Forms.Button
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.EDIT_SMTSCAN = New System.Windows.Forms.TextBox
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me.Label15 = New System.Windows.Forms.Label
		Me.STC_MON_CPU = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.STC_MON_MB = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.STC_MON_FAN1 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.STC_MON_FAN2 = New System.Windows.Forms.Label
		Me.Label23 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		Me.Label26 = New System.Windows.Forms.Label
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me.CHK_MSGDLG = New System.Windows.Forms.CheckBox
		Me.CHK_LOG = New System.Windows.Forms.CheckBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.EDIT_HMSCAN = New System.Windows.Forms.TextBox
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.EDIT_CPUTH1 = New System.Windows.Forms.TextBox
		Me.EDIT_MBTH1 = New System.Windows.Forms.TextBox
		Me.EDIT_CPUTH2 = New System.Windows.Forms.TextBox
		Me.EDIT_MBTH2 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.EDIT_FAN1TH = New System.Windows.Forms.TextBox
		Me.EDIT_FAN2TH = New System.Windows.Forms.TextBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Scanning = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Frame13.SuspendLayout()
		Me.Frame17.SuspendLayout()
		Me.Frame15.SuspendLayout()
		Me.Frame21.SuspendLayout()
		Me.Frame20.SuspendLayout()
		Me.Frame9.SuspendLayout()
		Me.Frame16.SuspendLayout()
		Me.Frame11.SuspendLayout()
		Me.Frame12.SuspendLayout()
		Me.Frame8.SuspendLayout()
		Me.Frame19.SuspendLayout()
		Me.Frame18.SuspendLayout()
		Me.Frame10.SuspendLayout()
		Me.Frame14.SuspendLayout()
		Me.Frame7.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame13
		'
		Me.Frame13.BackColor = System.Drawing.SystemColors.Control
		Me.Frame13.Controls.Add(Me.BTN_OPEN)
		Me.Frame13.Controls.Add(Me.BTN_CLOSE)
		Me.Frame13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame13.Location = New System.Drawing.Point(376, 529)
		Me.Frame13.Name = "Frame13"
		Me.Frame13.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame13.Size = New System.Drawing.Size(314, 58)
		Me.Frame13.TabIndex = 114
		Me.Frame13.TabStop = False
		Me.Frame13.Text = "Control"
		'
		'BTN_OPEN
		'
		Me.BTN_OPEN.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_OPEN.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_OPEN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BTN_OPEN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_OPEN.Location = New System.Drawing.Point(136, 18)
		Me.BTN_OPEN.Name = "BTN_OPEN"
		Me.BTN_OPEN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_OPEN.Size = New System.Drawing.Size(49, 23)
		Me.BTN_OPEN.TabIndex = 116
		Me.BTN_OPEN.Text = "Open"
		Me.BTN_OPEN.UseVisualStyleBackColor = False
		'
		'BTN_CLOSE
		'
		Me.BTN_CLOSE.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_CLOSE.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_CLOSE.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BTN_CLOSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_CLOSE.Location = New System.Drawing.Point(200, 18)
		Me.BTN_CLOSE.Name = "BTN_CLOSE"
		Me.BTN_CLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_CLOSE.Size = New System.Drawing.Size(49, 23)
		Me.BTN_CLOSE.TabIndex = 115
		Me.BTN_CLOSE.Text = "Close"
		Me.BTN_CLOSE.UseVisualStyleBackColor = False
		'
		'Frame17
		'
		Me.Frame17.BackColor = System.Drawing.SystemColors.Control
		Me.Frame17.Controls.Add(Me.LOG_LIST)
		Me.Frame17.Controls.Add(Me.BTN_GET_LOG)
		Me.Frame17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame17.Location = New System.Drawing.Point(384, 296)
		Me.Frame17.Name = "Frame17"
		Me.Frame17.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame17.Size = New System.Drawing.Size(306, 226)
		Me.Frame17.TabIndex = 84
		Me.Frame17.TabStop = False
		Me.Frame17.Text = "EEPROM Log"
		'
		'LOG_LIST
		'
		Me.LOG_LIST.BackColor = System.Drawing.SystemColors.Window
		Me.LOG_LIST.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LOG_LIST.GridLines = True
		Me.LOG_LIST.LabelEdit = True
		Me.LOG_LIST.Location = New System.Drawing.Point(19, 40)
		Me.LOG_LIST.Name = "LOG_LIST"
		Me.LOG_LIST.Size = New System.Drawing.Size(282, 177)
		Me.LOG_LIST.TabIndex = 86
		Me.LOG_LIST.UseCompatibleStateImageBehavior = False
		Me.LOG_LIST.View = System.Windows.Forms.View.Details
		'
		'BTN_GET_LOG
		'
		Me.BTN_GET_LOG.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_GET_LOG.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_GET_LOG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BTN_GET_LOG.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_GET_LOG.Location = New System.Drawing.Point(252, 11)
		Me.BTN_GET_LOG.Name = "BTN_GET_LOG"
		Me.BTN_GET_LOG.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_GET_LOG.Size = New System.Drawing.Size(49, 23)
		Me.BTN_GET_LOG.TabIndex = 85
		Me.BTN_GET_LOG.Text = "Get"
		Me.BTN_GET_LOG.UseVisualStyleBackColor = False
		'
		'Frame15
		'
		Me.Frame15.BackColor = System.Drawing.SystemColors.Control
		Me.Frame15.Controls.Add(Me.Frame21)
		Me.Frame15.Controls.Add(Me.Frame20)
		Me.Frame15.Controls.Add(Me.Frame9)
		Me.Frame15.Controls.Add(Me.Frame16)
		Me.Frame15.Controls.Add(Me.Frame11)
		Me.Frame15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame15.Location = New System.Drawing.Point(8, 280)
		Me.Frame15.Name = "Frame15"
		Me.Frame15.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame15.Size = New System.Drawing.Size(370, 241)
		Me.Frame15.TabIndex = 57
		Me.Frame15.TabStop = False
		Me.Frame15.Text = "System Information"
		'
		'Frame21
		'
		Me.Frame21.BackColor = System.Drawing.SystemColors.Control
		Me.Frame21.Controls.Add(Me.BTN_GET_SW_STS)
		Me.Frame21.Controls.Add(Me.STC_SW_STS_RETURN)
		Me.Frame21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame21.Location = New System.Drawing.Point(8, 184)
		Me.Frame21.Name = "Frame21"
		Me.Frame21.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame21.Size = New System.Drawing.Size(345, 49)
		Me.Frame21.TabIndex = 124
		Me.Frame21.TabStop = False
		Me.Frame21.Text = "Switch Status"
		'
		'BTN_GET_SW_STS
		'
		Me.BTN_GET_SW_STS.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_GET_SW_STS.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_GET_SW_STS.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_GET_SW_STS.Location = New System.Drawing.Point(16, 16)
		Me.BTN_GET_SW_STS.Name = "BTN_GET_SW_STS"
		Me.BTN_GET_SW_STS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_GET_SW_STS.Size = New System.Drawing.Size(49, 23)
		Me.BTN_GET_SW_STS.TabIndex = 126
		Me.BTN_GET_SW_STS.Text = "Get"
		Me.BTN_GET_SW_STS.UseVisualStyleBackColor = False
		'
		'STC_SW_STS_RETURN
		'
		Me.STC_SW_STS_RETURN.BackColor = System.Drawing.SystemColors.Control
		Me.STC_SW_STS_RETURN.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_SW_STS_RETURN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_SW_STS_RETURN.Location = New System.Drawing.Point(72, 24)
		Me.STC_SW_STS_RETURN.Name = "STC_SW_STS_RETURN"
		Me.STC_SW_STS_RETURN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_SW_STS_RETURN.Size = New System.Drawing.Size(257, 17)
		Me.STC_SW_STS_RETURN.TabIndex = 125
		Me.STC_SW_STS_RETURN.Text = "Status:"
		'
		'Frame20
		'
		Me.Frame20.BackColor = System.Drawing.SystemColors.Control
		Me.Frame20.Controls.Add(Me.COMBO_LED)
		Me.Frame20.Controls.Add(Me.BTN_SET_LED)
		Me.Frame20.Controls.Add(Me.BTN_GET_LED)
		Me.Frame20.Controls.Add(Me.STC_LED2)
		Me.Frame20.Controls.Add(Me.STC_LED1)
		Me.Frame20.Controls.Add(Me.STC_SLED)
		Me.Frame20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame20.Location = New System.Drawing.Point(265, 16)
		Me.Frame20.Name = "Frame20"
		Me.Frame20.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame20.Size = New System.Drawing.Size(97, 161)
		Me.Frame20.TabIndex = 117
		Me.Frame20.TabStop = False
		Me.Frame20.Text = "LED Status"
		'
		'COMBO_LED
		'
		Me.COMBO_LED.BackColor = System.Drawing.SystemColors.Window
		Me.COMBO_LED.Cursor = System.Windows.Forms.Cursors.Default
		Me.COMBO_LED.ForeColor = System.Drawing.SystemColors.WindowText
		Me.COMBO_LED.Items.AddRange(New Object() {"SLED_OFF", "SLED_ON", "SLED_BLINK1", "SLED_BLINK2", "SLED_GREEN", "SLED_RED"})
		Me.COMBO_LED.Location = New System.Drawing.Point(8, 136)
		Me.COMBO_LED.Name = "COMBO_LED"
		Me.COMBO_LED.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.COMBO_LED.Size = New System.Drawing.Size(81, 20)
		Me.COMBO_LED.TabIndex = 122
		Me.COMBO_LED.Text = "SLED_OFF"
		'
		'BTN_SET_LED
		'
		Me.BTN_SET_LED.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_SET_LED.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_SET_LED.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_SET_LED.Location = New System.Drawing.Point(40, 110)
		Me.BTN_SET_LED.Name = "BTN_SET_LED"
		Me.BTN_SET_LED.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_SET_LED.Size = New System.Drawing.Size(49, 23)
		Me.BTN_SET_LED.TabIndex = 121
		Me.BTN_SET_LED.Text = "Set"
		Me.BTN_SET_LED.UseVisualStyleBackColor = False
		'
		'BTN_GET_LED
		'
		Me.BTN_GET_LED.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_GET_LED.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_GET_LED.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_GET_LED.Location = New System.Drawing.Point(40, 11)
		Me.BTN_GET_LED.Name = "BTN_GET_LED"
		Me.BTN_GET_LED.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_GET_LED.Size = New System.Drawing.Size(49, 23)
		Me.BTN_GET_LED.TabIndex = 120
		Me.BTN_GET_LED.Text = "Get"
		Me.BTN_GET_LED.UseVisualStyleBackColor = False
		'
		'STC_LED2
		'
		Me.STC_LED2.BackColor = System.Drawing.SystemColors.Control
		Me.STC_LED2.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_LED2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_LED2.Location = New System.Drawing.Point(8, 88)
		Me.STC_LED2.Name = "STC_LED2"
		Me.STC_LED2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_LED2.Size = New System.Drawing.Size(81, 17)
		Me.STC_LED2.TabIndex = 128
		Me.STC_LED2.Text = "L2:"
		'
		'STC_LED1
		'
		Me.STC_LED1.BackColor = System.Drawing.SystemColors.Control
		Me.STC_LED1.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_LED1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_LED1.Location = New System.Drawing.Point(8, 64)
		Me.STC_LED1.Name = "STC_LED1"
		Me.STC_LED1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_LED1.Size = New System.Drawing.Size(81, 17)
		Me.STC_LED1.TabIndex = 127
		Me.STC_LED1.Text = "L1:"
		'
		'STC_SLED
		'
		Me.STC_SLED.BackColor = System.Drawing.SystemColors.Control
		Me.STC_SLED.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_SLED.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_SLED.Location = New System.Drawing.Point(8, 40)
		Me.STC_SLED.Name = "STC_SLED"
		Me.STC_SLED.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_SLED.Size = New System.Drawing.Size(81, 17)
		Me.STC_SLED.TabIndex = 119
		Me.STC_SLED.Text = "SLED:"
		'
		'Frame9
		'
		Me.Frame9.BackColor = System.Drawing.SystemColors.Control
		Me.Frame9.Controls.Add(Me.BTN_GET_FAN)
		Me.Frame9.Controls.Add(Me.STC_FAN2)
		Me.Frame9.Controls.Add(Me.STC_FAN1)
		Me.Frame9.Controls.Add(Me.Label18)
		Me.Frame9.Controls.Add(Me.Label16)
		Me.Frame9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame9.Location = New System.Drawing.Point(8, 96)
		Me.Frame9.Name = "Frame9"
		Me.Frame9.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame9.Size = New System.Drawing.Size(147, 81)
		Me.Frame9.TabIndex = 64
		Me.Frame9.TabStop = False
		Me.Frame9.Text = "Fan Speed (rpm)"
		'
		'BTN_GET_FAN
		'
		Me.BTN_GET_FAN.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_GET_FAN.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_GET_FAN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BTN_GET_FAN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_GET_FAN.Location = New System.Drawing.Point(91, 24)
		Me.BTN_GET_FAN.Name = "BTN_GET_FAN"
		Me.BTN_GET_FAN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_GET_FAN.Size = New System.Drawing.Size(49, 23)
		Me.BTN_GET_FAN.TabIndex = 65
		Me.BTN_GET_FAN.Text = "Get"
		Me.BTN_GET_FAN.UseVisualStyleBackColor = False
		'
		'STC_FAN2
		'
		Me.STC_FAN2.BackColor = System.Drawing.SystemColors.Control
		Me.STC_FAN2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_FAN2.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_FAN2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_FAN2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_FAN2.Location = New System.Drawing.Point(47, 48)
		Me.STC_FAN2.Name = "STC_FAN2"
		Me.STC_FAN2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_FAN2.Size = New System.Drawing.Size(41, 17)
		Me.STC_FAN2.TabIndex = 69
		Me.STC_FAN2.Text = "N/A"
		Me.STC_FAN2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'STC_FAN1
		'
		Me.STC_FAN1.BackColor = System.Drawing.SystemColors.Control
		Me.STC_FAN1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_FAN1.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_FAN1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_FAN1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_FAN1.Location = New System.Drawing.Point(47, 24)
		Me.STC_FAN1.Name = "STC_FAN1"
		Me.STC_FAN1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_FAN1.Size = New System.Drawing.Size(41, 17)
		Me.STC_FAN1.TabIndex = 68
		Me.STC_FAN1.Text = "N/A"
		Me.STC_FAN1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(8, 48)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(33, 17)
		Me.Label18.TabIndex = 67
		Me.Label18.Text = "FAN2"
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(8, 24)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(33, 17)
		Me.Label16.TabIndex = 66
		Me.Label16.Text = "FAN1"
		'
		'Frame16
		'
		Me.Frame16.BackColor = System.Drawing.SystemColors.Control
		Me.Frame16.Controls.Add(Me.BTN_GET_TMP)
		Me.Frame16.Controls.Add(Me.Label40)
		Me.Frame16.Controls.Add(Me.Label39)
		Me.Frame16.Controls.Add(Me.STC_CPUTEMP)
		Me.Frame16.Controls.Add(Me.STC_MBTEMP)
		Me.Frame16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame16.Location = New System.Drawing.Point(8, 16)
		Me.Frame16.Name = "Frame16"
		Me.Frame16.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame16.Size = New System.Drawing.Size(147, 81)
		Me.Frame16.TabIndex = 58
		Me.Frame16.TabStop = False
		Me.Frame16.Text = "Temperature (deg C)"
		'
		'BTN_GET_TMP
		'
		Me.BTN_GET_TMP.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_GET_TMP.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_GET_TMP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BTN_GET_TMP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_GET_TMP.Location = New System.Drawing.Point(91, 24)
		Me.BTN_GET_TMP.Name = "BTN_GET_TMP"
		Me.BTN_GET_TMP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_GET_TMP.Size = New System.Drawing.Size(49, 23)
		Me.BTN_GET_TMP.TabIndex = 63
		Me.BTN_GET_TMP.Text = "Get"
		Me.BTN_GET_TMP.UseVisualStyleBackColor = False
		'
		'Label40
		'
		Me.Label40.BackColor = System.Drawing.SystemColors.Control
		Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label40.Location = New System.Drawing.Point(8, 24)
		Me.Label40.Name = "Label40"
		Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label40.Size = New System.Drawing.Size(33, 17)
		Me.Label40.TabIndex = 62
		Me.Label40.Text = "CPU"
		'
		'Label39
		'
		Me.Label39.BackColor = System.Drawing.SystemColors.Control
		Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label39.Location = New System.Drawing.Point(8, 48)
		Me.Label39.Name = "Label39"
		Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label39.Size = New System.Drawing.Size(33, 17)
		Me.Label39.TabIndex = 61
		Me.Label39.Text = "MB"
		'
		'STC_CPUTEMP
		'
		Me.STC_CPUTEMP.BackColor = System.Drawing.SystemColors.Control
		Me.STC_CPUTEMP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_CPUTEMP.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_CPUTEMP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_CPUTEMP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_CPUTEMP.Location = New System.Drawing.Point(47, 24)
		Me.STC_CPUTEMP.Name = "STC_CPUTEMP"
		Me.STC_CPUTEMP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_CPUTEMP.Size = New System.Drawing.Size(41, 17)
		Me.STC_CPUTEMP.TabIndex = 60
		Me.STC_CPUTEMP.Text = "N/A"
		Me.STC_CPUTEMP.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'STC_MBTEMP
		'
		Me.STC_MBTEMP.BackColor = System.Drawing.SystemColors.Control
		Me.STC_MBTEMP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_MBTEMP.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_MBTEMP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_MBTEMP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_MBTEMP.Location = New System.Drawing.Point(47, 48)
		Me.STC_MBTEMP.Name = "STC_MBTEMP"
		Me.STC_MBTEMP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_MBTEMP.Size = New System.Drawing.Size(41, 17)
		Me.STC_MBTEMP.TabIndex = 59
		Me.STC_MBTEMP.Text = "N/A"
		Me.STC_MBTEMP.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Frame11
		'
		Me.Frame11.BackColor = System.Drawing.SystemColors.Control
		Me.Frame11.Controls.Add(Me.BTN_GET_VLT)
		Me.Frame11.Controls.Add(Me.STC_V15)
		Me.Frame11.Controls.Add(Me.Label43)
		Me.Frame11.Controls.Add(Me.Label31)
		Me.Frame11.Controls.Add(Me.Label32)
		Me.Frame11.Controls.Add(Me.STC_V33)
		Me.Frame11.Controls.Add(Me.STC_V5)
		Me.Frame11.Controls.Add(Me.STC_V12)
		Me.Frame11.Controls.Add(Me.Label36)
		Me.Frame11.Controls.Add(Me.STC_V5SB)
		Me.Frame11.Controls.Add(Me.Label38)
		Me.Frame11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame11.Location = New System.Drawing.Point(161, 16)
		Me.Frame11.Name = "Frame11"
		Me.Frame11.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame11.Size = New System.Drawing.Size(97, 161)
		Me.Frame11.TabIndex = 70
		Me.Frame11.TabStop = False
		Me.Frame11.Text = "Voltage (V)"
		'
		'BTN_GET_VLT
		'
		Me.BTN_GET_VLT.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_GET_VLT.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_GET_VLT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BTN_GET_VLT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_GET_VLT.Location = New System.Drawing.Point(40, 16)
		Me.BTN_GET_VLT.Name = "BTN_GET_VLT"
		Me.BTN_GET_VLT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_GET_VLT.Size = New System.Drawing.Size(49, 23)
		Me.BTN_GET_VLT.TabIndex = 71
		Me.BTN_GET_VLT.Text = "Get"
		Me.BTN_GET_VLT.UseVisualStyleBackColor = False
		'
		'STC_V15
		'
		Me.STC_V15.BackColor = System.Drawing.SystemColors.Control
		Me.STC_V15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_V15.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_V15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_V15.Location = New System.Drawing.Point(43, 136)
		Me.STC_V15.Name = "STC_V15"
		Me.STC_V15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_V15.Size = New System.Drawing.Size(41, 17)
		Me.STC_V15.TabIndex = 123
		Me.STC_V15.Text = "N/A"
		Me.STC_V15.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label43
		'
		Me.Label43.BackColor = System.Drawing.SystemColors.Control
		Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label43.Location = New System.Drawing.Point(8, 136)
		Me.Label43.Name = "Label43"
		Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label43.Size = New System.Drawing.Size(33, 17)
		Me.Label43.TabIndex = 118
		Me.Label43.Text = "1.5V"
		'
		'Label31
		'
		Me.Label31.BackColor = System.Drawing.SystemColors.Control
		Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label31.Location = New System.Drawing.Point(8, 40)
		Me.Label31.Name = "Label31"
		Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label31.Size = New System.Drawing.Size(32, 17)
		Me.Label31.TabIndex = 79
		Me.Label31.Text = "3.3V"
		'
		'Label32
		'
		Me.Label32.BackColor = System.Drawing.SystemColors.Control
		Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label32.Location = New System.Drawing.Point(8, 64)
		Me.Label32.Name = "Label32"
		Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label32.Size = New System.Drawing.Size(25, 17)
		Me.Label32.TabIndex = 78
		Me.Label32.Text = "5V"
		'
		'STC_V33
		'
		Me.STC_V33.BackColor = System.Drawing.SystemColors.Control
		Me.STC_V33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_V33.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_V33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_V33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_V33.Location = New System.Drawing.Point(43, 40)
		Me.STC_V33.Name = "STC_V33"
		Me.STC_V33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_V33.Size = New System.Drawing.Size(41, 17)
		Me.STC_V33.TabIndex = 77
		Me.STC_V33.Text = "N/A"
		Me.STC_V33.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'STC_V5
		'
		Me.STC_V5.BackColor = System.Drawing.SystemColors.Control
		Me.STC_V5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_V5.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_V5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_V5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_V5.Location = New System.Drawing.Point(43, 64)
		Me.STC_V5.Name = "STC_V5"
		Me.STC_V5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_V5.Size = New System.Drawing.Size(41, 17)
		Me.STC_V5.TabIndex = 76
		Me.STC_V5.Text = "N/A"
		Me.STC_V5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'STC_V12
		'
		Me.STC_V12.BackColor = System.Drawing.SystemColors.Control
		Me.STC_V12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_V12.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_V12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_V12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_V12.Location = New System.Drawing.Point(43, 88)
		Me.STC_V12.Name = "STC_V12"
		Me.STC_V12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_V12.Size = New System.Drawing.Size(41, 17)
		Me.STC_V12.TabIndex = 75
		Me.STC_V12.Text = "N/A"
		Me.STC_V12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label36
		'
		Me.Label36.BackColor = System.Drawing.SystemColors.Control
		Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label36.Location = New System.Drawing.Point(8, 88)
		Me.Label36.Name = "Label36"
		Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label36.Size = New System.Drawing.Size(25, 17)
		Me.Label36.TabIndex = 74
		Me.Label36.Text = "12V"
		'
		'STC_V5SB
		'
		Me.STC_V5SB.BackColor = System.Drawing.SystemColors.Control
		Me.STC_V5SB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_V5SB.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_V5SB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_V5SB.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_V5SB.Location = New System.Drawing.Point(43, 112)
		Me.STC_V5SB.Name = "STC_V5SB"
		Me.STC_V5SB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_V5SB.Size = New System.Drawing.Size(41, 17)
		Me.STC_V5SB.TabIndex = 73
		Me.STC_V5SB.Text = "N/A"
		Me.STC_V5SB.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label38
		'
		Me.Label38.BackColor = System.Drawing.SystemColors.Control
		Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label38.Location = New System.Drawing.Point(8, 112)
		Me.Label38.Name = "Label38"
		Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label38.Size = New System.Drawing.Size(33, 17)
		Me.Label38.TabIndex = 72
		Me.Label38.Text = "5VSB"
		'
		'Frame12
		'
		Me.Frame12.BackColor = System.Drawing.SystemColors.Control
		Me.Frame12.Controls.Add(Me.STC_RETURN)
		Me.Frame12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame12.Location = New System.Drawing.Point(8, 529)
		Me.Frame12.Name = "Frame12"
		Me.Frame12.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame12.Size = New System.Drawing.Size(361, 58)
		Me.Frame12.TabIndex = 47
		Me.Frame12.TabStop = False
		Me.Frame12.Text = "Retrun Value"
		'
		'STC_RETURN
		'
		Me.STC_RETURN.BackColor = System.Drawing.SystemColors.Control
		Me.STC_RETURN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_RETURN.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_RETURN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_RETURN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_RETURN.Location = New System.Drawing.Point(16, 20)
		Me.STC_RETURN.Name = "STC_RETURN"
		Me.STC_RETURN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_RETURN.Size = New System.Drawing.Size(329, 25)
		Me.STC_RETURN.TabIndex = 48
		Me.STC_RETURN.Text = "N/A"
		'
		'Frame8
		'
		Me.Frame8.BackColor = System.Drawing.SystemColors.Control
		Me.Frame8.Controls.Add(Me.Frame19)
		Me.Frame8.Controls.Add(Me.Frame18)
		Me.Frame8.Controls.Add(Me.Frame10)
		Me.Frame8.Controls.Add(Me.Frame14)
		Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame8.Location = New System.Drawing.Point(384, 8)
		Me.Frame8.Name = "Frame8"
		Me.Frame8.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame8.Size = New System.Drawing.Size(306, 281)
		Me.Frame8.TabIndex = 46
		Me.Frame8.TabStop = False
		Me.Frame8.Text = "Other Fuction"
		'
		'Frame19
		'
		Me.Frame19.BackColor = System.Drawing.SystemColors.Control
		Me.Frame19.Controls.Add(Me.BTN_GET_ERROR)
		Me.Frame19.Controls.Add(Me.STC_ERRVAL)
		Me.Frame19.Controls.Add(Me.Label41)
		Me.Frame19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame19.Location = New System.Drawing.Point(7, 208)
		Me.Frame19.Name = "Frame19"
		Me.Frame19.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame19.Size = New System.Drawing.Size(121, 65)
		Me.Frame19.TabIndex = 109
		Me.Frame19.TabStop = False
		Me.Frame19.Text = "Internal Error"
		'
		'BTN_GET_ERROR
		'
		Me.BTN_GET_ERROR.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_GET_ERROR.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_GET_ERROR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BTN_GET_ERROR.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_GET_ERROR.Location = New System.Drawing.Point(56, 16)
		Me.BTN_GET_ERROR.Name = "BTN_GET_ERROR"
		Me.BTN_GET_ERROR.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_GET_ERROR.Size = New System.Drawing.Size(49, 23)
		Me.BTN_GET_ERROR.TabIndex = 110
		Me.BTN_GET_ERROR.Text = "Get"
		Me.BTN_GET_ERROR.UseVisualStyleBackColor = False
		'
		'STC_ERRVAL
		'
		Me.STC_ERRVAL.BackColor = System.Drawing.SystemColors.Control
		Me.STC_ERRVAL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_ERRVAL.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_ERRVAL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_ERRVAL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_ERRVAL.Location = New System.Drawing.Point(64, 40)
		Me.STC_ERRVAL.Name = "STC_ERRVAL"
		Me.STC_ERRVAL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_ERRVAL.Size = New System.Drawing.Size(41, 17)
		Me.STC_ERRVAL.TabIndex = 112
		Me.STC_ERRVAL.Text = "N/A"
		Me.STC_ERRVAL.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label41
		'
		Me.Label41.BackColor = System.Drawing.SystemColors.Control
		Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label41.Location = New System.Drawing.Point(8, 40)
		Me.Label41.Name = "Label41"
		Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label41.Size = New System.Drawing.Size(41, 17)
		Me.Label41.TabIndex = 111
		Me.Label41.Text = "Value"
		'
		'Frame18
		'
		Me.Frame18.BackColor = System.Drawing.SystemColors.Control
		Me.Frame18.Controls.Add(Me.BTN_SETEVT)
		Me.Frame18.Controls.Add(Me.CHK_EVTLOG)
		Me.Frame18.Controls.Add(Me.CHK_EVTMSG)
		Me.Frame18.Controls.Add(Me.EDIT_DCINUTH)
		Me.Frame18.Controls.Add(Me.EDIT_DCINLTH)
		Me.Frame18.Controls.Add(Me.CHK_EVTDCIN)
		Me.Frame18.Controls.Add(Me.EDIT_T3UTH)
		Me.Frame18.Controls.Add(Me.EDIT_T3LTH)
		Me.Frame18.Controls.Add(Me.EDIT_T2UTH)
		Me.Frame18.Controls.Add(Me.EDIT_T2LTH)
		Me.Frame18.Controls.Add(Me.EDIT_T1UTH)
		Me.Frame18.Controls.Add(Me.EDIT_T1LTH)
		Me.Frame18.Controls.Add(Me.CHK_THERM)
		Me.Frame18.Controls.Add(Me.Label42)
		Me.Frame18.Controls.Add(Me.LTh)
		Me.Frame18.Controls.Add(Me.Label37)
		Me.Frame18.Controls.Add(Me.Label35)
		Me.Frame18.Controls.Add(Me.Label34)
		Me.Frame18.Controls.Add(Me.Label33)
		Me.Frame18.Controls.Add(Me.Label30)
		Me.Frame18.Controls.Add(Me.Label28)
		Me.Frame18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame18.Location = New System.Drawing.Point(130, 16)
		Me.Frame18.Name = "Frame18"
		Me.Frame18.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame18.Size = New System.Drawing.Size(175, 257)
		Me.Frame18.TabIndex = 87
		Me.Frame18.TabStop = False
		Me.Frame18.Text = "Event"
		'
		'BTN_SETEVT
		'
		Me.BTN_SETEVT.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_SETEVT.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_SETEVT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BTN_SETEVT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_SETEVT.Location = New System.Drawing.Point(124, 224)
		Me.BTN_SETEVT.Name = "BTN_SETEVT"
		Me.BTN_SETEVT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_SETEVT.Size = New System.Drawing.Size(49, 23)
		Me.BTN_SETEVT.TabIndex = 108
		Me.BTN_SETEVT.Text = "Set"
		Me.BTN_SETEVT.UseVisualStyleBackColor = False
		'
		'CHK_EVTLOG
		'
		Me.CHK_EVTLOG.BackColor = System.Drawing.SystemColors.Control
		Me.CHK_EVTLOG.Cursor = System.Windows.Forms.Cursors.Default
		Me.CHK_EVTLOG.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CHK_EVTLOG.Location = New System.Drawing.Point(10, 192)
		Me.CHK_EVTLOG.Name = "CHK_EVTLOG"
		Me.CHK_EVTLOG.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CHK_EVTLOG.Size = New System.Drawing.Size(97, 17)
		Me.CHK_EVTLOG.TabIndex = 107
		Me.CHK_EVTLOG.Text = "Event Log"
		Me.CHK_EVTLOG.UseVisualStyleBackColor = False
		'
		'CHK_EVTMSG
		'
		Me.CHK_EVTMSG.BackColor = System.Drawing.SystemColors.Control
		Me.CHK_EVTMSG.Cursor = System.Windows.Forms.Cursors.Default
		Me.CHK_EVTMSG.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CHK_EVTMSG.Location = New System.Drawing.Point(10, 168)
		Me.CHK_EVTMSG.Name = "CHK_EVTMSG"
		Me.CHK_EVTMSG.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CHK_EVTMSG.Size = New System.Drawing.Size(121, 17)
		Me.CHK_EVTMSG.TabIndex = 106
		Me.CHK_EVTMSG.Text = "Message Dialog"
		Me.CHK_EVTMSG.UseVisualStyleBackColor = False
		'
		'EDIT_DCINUTH
		'
		Me.EDIT_DCINUTH.AcceptsReturn = True
		Me.EDIT_DCINUTH.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_DCINUTH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_DCINUTH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_DCINUTH.Location = New System.Drawing.Point(130, 136)
		Me.EDIT_DCINUTH.MaxLength = 0
		Me.EDIT_DCINUTH.Name = "EDIT_DCINUTH"
		Me.EDIT_DCINUTH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_DCINUTH.Size = New System.Drawing.Size(41, 19)
		Me.EDIT_DCINUTH.TabIndex = 103
		Me.EDIT_DCINUTH.Text = "24000"
		'
		'EDIT_DCINLTH
		'
		Me.EDIT_DCINLTH.AcceptsReturn = True
		Me.EDIT_DCINLTH.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_DCINLTH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_DCINLTH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_DCINLTH.Location = New System.Drawing.Point(41, 136)
		Me.EDIT_DCINLTH.MaxLength = 0
		Me.EDIT_DCINLTH.Name = "EDIT_DCINLTH"
		Me.EDIT_DCINLTH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_DCINLTH.Size = New System.Drawing.Size(41, 19)
		Me.EDIT_DCINLTH.TabIndex = 102
		Me.EDIT_DCINLTH.Text = "12000"
		'
		'CHK_EVTDCIN
		'
		Me.CHK_EVTDCIN.BackColor = System.Drawing.SystemColors.Control
		Me.CHK_EVTDCIN.Cursor = System.Windows.Forms.Cursors.Default
		Me.CHK_EVTDCIN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CHK_EVTDCIN.Location = New System.Drawing.Point(10, 112)
		Me.CHK_EVTDCIN.Name = "CHK_EVTDCIN"
		Me.CHK_EVTDCIN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CHK_EVTDCIN.Size = New System.Drawing.Size(145, 17)
		Me.CHK_EVTDCIN.TabIndex = 101
		Me.CHK_EVTDCIN.Text = "DC Input Voltage(mV)"
		Me.CHK_EVTDCIN.UseVisualStyleBackColor = False
		'
		'EDIT_T3UTH
		'
		Me.EDIT_T3UTH.AcceptsReturn = True
		Me.EDIT_T3UTH.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_T3UTH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_T3UTH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_T3UTH.Location = New System.Drawing.Point(138, 88)
		Me.EDIT_T3UTH.MaxLength = 0
		Me.EDIT_T3UTH.Name = "EDIT_T3UTH"
		Me.EDIT_T3UTH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_T3UTH.Size = New System.Drawing.Size(33, 19)
		Me.EDIT_T3UTH.TabIndex = 98
		Me.EDIT_T3UTH.Text = "0"
		'
		'EDIT_T3LTH
		'
		Me.EDIT_T3LTH.AcceptsReturn = True
		Me.EDIT_T3LTH.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_T3LTH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_T3LTH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_T3LTH.Location = New System.Drawing.Point(59, 88)
		Me.EDIT_T3LTH.MaxLength = 0
		Me.EDIT_T3LTH.Name = "EDIT_T3LTH"
		Me.EDIT_T3LTH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_T3LTH.Size = New System.Drawing.Size(33, 19)
		Me.EDIT_T3LTH.TabIndex = 97
		Me.EDIT_T3LTH.Text = "0"
		'
		'EDIT_T2UTH
		'
		Me.EDIT_T2UTH.AcceptsReturn = True
		Me.EDIT_T2UTH.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_T2UTH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_T2UTH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_T2UTH.Location = New System.Drawing.Point(138, 64)
		Me.EDIT_T2UTH.MaxLength = 0
		Me.EDIT_T2UTH.Name = "EDIT_T2UTH"
		Me.EDIT_T2UTH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_T2UTH.Size = New System.Drawing.Size(33, 19)
		Me.EDIT_T2UTH.TabIndex = 94
		Me.EDIT_T2UTH.Text = "0"
		'
		'EDIT_T2LTH
		'
		Me.EDIT_T2LTH.AcceptsReturn = True
		Me.EDIT_T2LTH.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_T2LTH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_T2LTH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_T2LTH.Location = New System.Drawing.Point(59, 64)
		Me.EDIT_T2LTH.MaxLength = 0
		Me.EDIT_T2LTH.Name = "EDIT_T2LTH"
		Me.EDIT_T2LTH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_T2LTH.Size = New System.Drawing.Size(33, 19)
		Me.EDIT_T2LTH.TabIndex = 93
		Me.EDIT_T2LTH.Text = "0"
		'
		'EDIT_T1UTH
		'
		Me.EDIT_T1UTH.AcceptsReturn = True
		Me.EDIT_T1UTH.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_T1UTH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_T1UTH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_T1UTH.Location = New System.Drawing.Point(138, 40)
		Me.EDIT_T1UTH.MaxLength = 0
		Me.EDIT_T1UTH.Name = "EDIT_T1UTH"
		Me.EDIT_T1UTH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_T1UTH.Size = New System.Drawing.Size(33, 19)
		Me.EDIT_T1UTH.TabIndex = 90
		Me.EDIT_T1UTH.Text = "0"
		'
		'EDIT_T1LTH
		'
		Me.EDIT_T1LTH.AcceptsReturn = True
		Me.EDIT_T1LTH.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_T1LTH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_T1LTH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_T1LTH.Location = New System.Drawing.Point(60, 40)
		Me.EDIT_T1LTH.MaxLength = 0
		Me.EDIT_T1LTH.Name = "EDIT_T1LTH"
		Me.EDIT_T1LTH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_T1LTH.Size = New System.Drawing.Size(33, 19)
		Me.EDIT_T1LTH.TabIndex = 89
		Me.EDIT_T1LTH.Text = "0"
		'
		'CHK_THERM
		'
		Me.CHK_THERM.BackColor = System.Drawing.SystemColors.Control
		Me.CHK_THERM.Cursor = System.Windows.Forms.Cursors.Default
		Me.CHK_THERM.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CHK_THERM.Location = New System.Drawing.Point(10, 16)
		Me.CHK_THERM.Name = "CHK_THERM"
		Me.CHK_THERM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CHK_THERM.Size = New System.Drawing.Size(145, 25)
		Me.CHK_THERM.TabIndex = 88
		Me.CHK_THERM.Text = "Therm temp(deg C)"
		Me.CHK_THERM.UseVisualStyleBackColor = False
		'
		'Label42
		'
		Me.Label42.BackColor = System.Drawing.SystemColors.Control
		Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label42.Location = New System.Drawing.Point(90, 139)
		Me.Label42.Name = "Label42"
		Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label42.Size = New System.Drawing.Size(34, 20)
		Me.Label42.TabIndex = 105
		Me.Label42.Text = "UTh"
		'
		'LTh
		'
		Me.LTh.BackColor = System.Drawing.SystemColors.Control
		Me.LTh.Cursor = System.Windows.Forms.Cursors.Default
		Me.LTh.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LTh.Location = New System.Drawing.Point(10, 139)
		Me.LTh.Name = "LTh"
		Me.LTh.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LTh.Size = New System.Drawing.Size(37, 20)
		Me.LTh.TabIndex = 104
		Me.LTh.Text = "LTh"
		'
		'Label37
		'
		Me.Label37.BackColor = System.Drawing.SystemColors.Control
		Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label37.Location = New System.Drawing.Point(96, 91)
		Me.Label37.Name = "Label37"
		Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label37.Size = New System.Drawing.Size(41, 17)
		Me.Label37.TabIndex = 100
		Me.Label37.Text = "T3UTh"
		'
		'Label35
		'
		Me.Label35.BackColor = System.Drawing.SystemColors.Control
		Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label35.Location = New System.Drawing.Point(10, 91)
		Me.Label35.Name = "Label35"
		Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label35.Size = New System.Drawing.Size(44, 25)
		Me.Label35.TabIndex = 99
		Me.Label35.Text = "T3LTh"
		'
		'Label34
		'
		Me.Label34.BackColor = System.Drawing.SystemColors.Control
		Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label34.Location = New System.Drawing.Point(96, 67)
		Me.Label34.Name = "Label34"
		Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label34.Size = New System.Drawing.Size(41, 17)
		Me.Label34.TabIndex = 96
		Me.Label34.Text = "T2UTh"
		'
		'Label33
		'
		Me.Label33.BackColor = System.Drawing.SystemColors.Control
		Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label33.Location = New System.Drawing.Point(10, 67)
		Me.Label33.Name = "Label33"
		Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label33.Size = New System.Drawing.Size(44, 25)
		Me.Label33.TabIndex = 95
		Me.Label33.Text = "T2LTh"
		'
		'Label30
		'
		Me.Label30.BackColor = System.Drawing.SystemColors.Control
		Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label30.Location = New System.Drawing.Point(96, 40)
		Me.Label30.Name = "Label30"
		Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label30.Size = New System.Drawing.Size(41, 17)
		Me.Label30.TabIndex = 92
		Me.Label30.Text = "T1UTh"
		'
		'Label28
		'
		Me.Label28.BackColor = System.Drawing.SystemColors.Control
		Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label28.Location = New System.Drawing.Point(10, 40)
		Me.Label28.Name = "Label28"
		Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label28.Size = New System.Drawing.Size(44, 25)
		Me.Label28.TabIndex = 91
		Me.Label28.Text = "T1LTh"
		'
		'Frame10
		'
		Me.Frame10.BackColor = System.Drawing.SystemColors.Control
		Me.Frame10.Controls.Add(Me.BTN_GET_DCIN)
		Me.Frame10.Controls.Add(Me.Label29)
		Me.Frame10.Controls.Add(Me.STC_DCINV)
		Me.Frame10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame10.Location = New System.Drawing.Point(7, 136)
		Me.Frame10.Name = "Frame10"
		Me.Frame10.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame10.Size = New System.Drawing.Size(121, 65)
		Me.Frame10.TabIndex = 80
		Me.Frame10.TabStop = False
		Me.Frame10.Text = "DC Input Voltage"
		'
		'BTN_GET_DCIN
		'
		Me.BTN_GET_DCIN.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_GET_DCIN.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_GET_DCIN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BTN_GET_DCIN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_GET_DCIN.Location = New System.Drawing.Point(56, 16)
		Me.BTN_GET_DCIN.Name = "BTN_GET_DCIN"
		Me.BTN_GET_DCIN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_GET_DCIN.Size = New System.Drawing.Size(49, 23)
		Me.BTN_GET_DCIN.TabIndex = 81
		Me.BTN_GET_DCIN.Text = "Get"
		Me.BTN_GET_DCIN.UseVisualStyleBackColor = False
		'
		'Label29
		'
		Me.Label29.BackColor = System.Drawing.SystemColors.Control
		Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label29.Location = New System.Drawing.Point(8, 40)
		Me.Label29.Name = "Label29"
		Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label29.Size = New System.Drawing.Size(41, 17)
		Me.Label29.TabIndex = 83
		Me.Label29.Text = "DC in"
		'
		'STC_DCINV
		'
		Me.STC_DCINV.BackColor = System.Drawing.SystemColors.Control
		Me.STC_DCINV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_DCINV.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_DCINV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_DCINV.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_DCINV.Location = New System.Drawing.Point(64, 42)
		Me.STC_DCINV.Name = "STC_DCINV"
		Me.STC_DCINV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_DCINV.Size = New System.Drawing.Size(41, 17)
		Me.STC_DCINV.TabIndex = 82
		Me.STC_DCINV.Text = "N/A"
		Me.STC_DCINV.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Frame14
		'
		Me.Frame14.BackColor = System.Drawing.SystemColors.Control
		Me.Frame14.Controls.Add(Me.BTN_GET_THERMTMP)
		Me.Frame14.Controls.Add(Me.STC_THERM3)
		Me.Frame14.Controls.Add(Me.STC_THERM2)
		Me.Frame14.Controls.Add(Me.STC_THERM1)
		Me.Frame14.Controls.Add(Me.Label27)
		Me.Frame14.Controls.Add(Me.Label22)
		Me.Frame14.Controls.Add(Me.Label20)
		Me.Frame14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame14.Location = New System.Drawing.Point(7, 16)
		Me.Frame14.Name = "Frame14"
		Me.Frame14.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame14.Size = New System.Drawing.Size(121, 113)
		Me.Frame14.TabIndex = 49
		Me.Frame14.TabStop = False
		Me.Frame14.Text = "Thermistor Temp"
		'
		'BTN_GET_THERMTMP
		'
		Me.BTN_GET_THERMTMP.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_GET_THERMTMP.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_GET_THERMTMP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BTN_GET_THERMTMP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_GET_THERMTMP.Location = New System.Drawing.Point(56, 14)
		Me.BTN_GET_THERMTMP.Name = "BTN_GET_THERMTMP"
		Me.BTN_GET_THERMTMP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_GET_THERMTMP.Size = New System.Drawing.Size(49, 23)
		Me.BTN_GET_THERMTMP.TabIndex = 56
		Me.BTN_GET_THERMTMP.Text = "Get"
		Me.BTN_GET_THERMTMP.UseVisualStyleBackColor = False
		'
		'STC_THERM3
		'
		Me.STC_THERM3.BackColor = System.Drawing.SystemColors.Control
		Me.STC_THERM3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_THERM3.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_THERM3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_THERM3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_THERM3.Location = New System.Drawing.Point(64, 88)
		Me.STC_THERM3.Name = "STC_THERM3"
		Me.STC_THERM3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_THERM3.Size = New System.Drawing.Size(41, 17)
		Me.STC_THERM3.TabIndex = 55
		Me.STC_THERM3.Text = "N/A"
		Me.STC_THERM3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'STC_THERM2
		'
		Me.STC_THERM2.BackColor = System.Drawing.SystemColors.Control
		Me.STC_THERM2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_THERM2.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_THERM2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_THERM2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_THERM2.Location = New System.Drawing.Point(64, 64)
		Me.STC_THERM2.Name = "STC_THERM2"
		Me.STC_THERM2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_THERM2.Size = New System.Drawing.Size(41, 17)
		Me.STC_THERM2.TabIndex = 54
		Me.STC_THERM2.Text = "N/A"
		Me.STC_THERM2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'STC_THERM1
		'
		Me.STC_THERM1.BackColor = System.Drawing.SystemColors.Control
		Me.STC_THERM1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_THERM1.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_THERM1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_THERM1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_THERM1.Location = New System.Drawing.Point(64, 40)
		Me.STC_THERM1.Name = "STC_THERM1"
		Me.STC_THERM1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_THERM1.Size = New System.Drawing.Size(41, 17)
		Me.STC_THERM1.TabIndex = 53
		Me.STC_THERM1.Text = "N/A"
		Me.STC_THERM1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label27
		'
		Me.Label27.BackColor = System.Drawing.SystemColors.Control
		Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Location = New System.Drawing.Point(8, 88)
		Me.Label27.Name = "Label27"
		Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label27.Size = New System.Drawing.Size(50, 17)
		Me.Label27.TabIndex = 52
		Me.Label27.Text = "Therm3"
		'
		'Label22
		'
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(8, 64)
		Me.Label22.Name = "Label22"
		Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label22.Size = New System.Drawing.Size(50, 17)
		Me.Label22.TabIndex = 51
		Me.Label22.Text = "Therm2"
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(8, 40)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(50, 18)
		Me.Label20.TabIndex = 50
		Me.Label20.Text = "Therm1"
		'
		'Frame7
		'
		Me.Frame7.BackColor = System.Drawing.SystemColors.Control
		Me.Frame7.Controls.Add(Me.BTN_MONSTART)
		Me.Frame7.Controls.Add(Me.BTN_MONSTOP)
		Me.Frame7.Controls.Add(Me.Frame4)
		Me.Frame7.Controls.Add(Me.Frame6)
		Me.Frame7.Controls.Add(Me.Frame5)
		Me.Frame7.Controls.Add(Me.Frame1)
		Me.Frame7.Controls.Add(Me.Label1)
		Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame7.Location = New System.Drawing.Point(8, 8)
		Me.Frame7.Name = "Frame7"
		Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame7.Size = New System.Drawing.Size(370, 265)
		Me.Frame7.TabIndex = 0
		Me.Frame7.TabStop = False
		Me.Frame7.Text = "Monitoring Function"
		'
		'BTN_MONSTART
		'
		Me.BTN_MONSTART.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_MONSTART.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_MONSTART.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BTN_MONSTART.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_MONSTART.Location = New System.Drawing.Point(232, 234)
		Me.BTN_MONSTART.Name = "BTN_MONSTART"
		Me.BTN_MONSTART.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_MONSTART.Size = New System.Drawing.Size(49, 23)
		Me.BTN_MONSTART.TabIndex = 44
		Me.BTN_MONSTART.Text = "Start"
		Me.BTN_MONSTART.UseVisualStyleBackColor = False
		'
		'BTN_MONSTOP
		'
		Me.BTN_MONSTOP.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_MONSTOP.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_MONSTOP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BTN_MONSTOP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_MONSTOP.Location = New System.Drawing.Point(296, 234)
		Me.BTN_MONSTOP.Name = "BTN_MONSTOP"
		Me.BTN_MONSTOP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_MONSTOP.Size = New System.Drawing.Size(49, 23)
		Me.BTN_MONSTOP.TabIndex = 43
		Me.BTN_MONSTOP.Text = "Stop"
		Me.BTN_MONSTOP.UseVisualStyleBackColor = False
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.EDIT_SMTSCAN)
		Me.Frame4.Controls.Add(Me.Label13)
		Me.Frame4.Controls.Add(Me.Label14)
		Me.Frame4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(8, 216)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(193, 41)
		Me.Frame4.TabIndex = 39
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "SMART"
		'
		'EDIT_SMTSCAN
		'
		Me.EDIT_SMTSCAN.AcceptsReturn = True
		Me.EDIT_SMTSCAN.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_SMTSCAN.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_SMTSCAN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_SMTSCAN.Location = New System.Drawing.Point(104, 16)
		Me.EDIT_SMTSCAN.MaxLength = 0
		Me.EDIT_SMTSCAN.Name = "EDIT_SMTSCAN"
		Me.EDIT_SMTSCAN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_SMTSCAN.Size = New System.Drawing.Size(41, 21)
		Me.EDIT_SMTSCAN.TabIndex = 40
		Me.EDIT_SMTSCAN.Text = "0"
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(8, 16)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(91, 13)
		Me.Label13.TabIndex = 42
		Me.Label13.Text = "Scanning Interval"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(152, 16)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(38, 17)
		Me.Label14.TabIndex = 41
		Me.Label14.Text = "(hour)"
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.Label15)
		Me.Frame6.Controls.Add(Me.STC_MON_CPU)
		Me.Frame6.Controls.Add(Me.Label17)
		Me.Frame6.Controls.Add(Me.STC_MON_MB)
		Me.Frame6.Controls.Add(Me.Label19)
		Me.Frame6.Controls.Add(Me.STC_MON_FAN1)
		Me.Frame6.Controls.Add(Me.Label21)
		Me.Frame6.Controls.Add(Me.STC_MON_FAN2)
		Me.Frame6.Controls.Add(Me.Label23)
		Me.Frame6.Controls.Add(Me.Label24)
		Me.Frame6.Controls.Add(Me.Label25)
		Me.Frame6.Controls.Add(Me.Label26)
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(208, 91)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(145, 121)
		Me.Frame6.TabIndex = 26
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "Monitoring Status"
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(8, 24)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(34, 17)
		Me.Label15.TabIndex = 38
		Me.Label15.Text = "CPU"
		'
		'STC_MON_CPU
		'
		Me.STC_MON_CPU.BackColor = System.Drawing.SystemColors.Control
		Me.STC_MON_CPU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_MON_CPU.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_MON_CPU.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_MON_CPU.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_MON_CPU.Location = New System.Drawing.Point(45, 24)
		Me.STC_MON_CPU.Name = "STC_MON_CPU"
		Me.STC_MON_CPU.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_MON_CPU.Size = New System.Drawing.Size(49, 17)
		Me.STC_MON_CPU.TabIndex = 37
		Me.STC_MON_CPU.Text = "N/A"
		Me.STC_MON_CPU.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(8, 48)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(34, 17)
		Me.Label17.TabIndex = 36
		Me.Label17.Text = "MB"
		'
		'STC_MON_MB
		'
		Me.STC_MON_MB.BackColor = System.Drawing.SystemColors.Control
		Me.STC_MON_MB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_MON_MB.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_MON_MB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_MON_MB.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_MON_MB.Location = New System.Drawing.Point(45, 48)
		Me.STC_MON_MB.Name = "STC_MON_MB"
		Me.STC_MON_MB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_MON_MB.Size = New System.Drawing.Size(49, 17)
		Me.STC_MON_MB.TabIndex = 35
		Me.STC_MON_MB.Text = "N/A"
		Me.STC_MON_MB.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(8, 72)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(34, 17)
		Me.Label19.TabIndex = 34
		Me.Label19.Text = "FAN1"
		'
		'STC_MON_FAN1
		'
		Me.STC_MON_FAN1.BackColor = System.Drawing.SystemColors.Control
		Me.STC_MON_FAN1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_MON_FAN1.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_MON_FAN1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_MON_FAN1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_MON_FAN1.Location = New System.Drawing.Point(45, 72)
		Me.STC_MON_FAN1.Name = "STC_MON_FAN1"
		Me.STC_MON_FAN1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_MON_FAN1.Size = New System.Drawing.Size(49, 17)
		Me.STC_MON_FAN1.TabIndex = 33
		Me.STC_MON_FAN1.Text = "N/A"
		Me.STC_MON_FAN1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.SystemColors.Control
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(8, 96)
		Me.Label21.Name = "Label21"
		Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label21.Size = New System.Drawing.Size(34, 17)
		Me.Label21.TabIndex = 32
		Me.Label21.Text = "FAN2"
		'
		'STC_MON_FAN2
		'
		Me.STC_MON_FAN2.BackColor = System.Drawing.SystemColors.Control
		Me.STC_MON_FAN2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.STC_MON_FAN2.Cursor = System.Windows.Forms.Cursors.Default
		Me.STC_MON_FAN2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.STC_MON_FAN2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STC_MON_FAN2.Location = New System.Drawing.Point(45, 96)
		Me.STC_MON_FAN2.Name = "STC_MON_FAN2"
		Me.STC_MON_FAN2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STC_MON_FAN2.Size = New System.Drawing.Size(49, 17)
		Me.STC_MON_FAN2.TabIndex = 31
		Me.STC_MON_FAN2.Text = "N/A"
		Me.STC_MON_FAN2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label23
		'
		Me.Label23.BackColor = System.Drawing.SystemColors.Control
		Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label23.Location = New System.Drawing.Point(96, 24)
		Me.Label23.Name = "Label23"
		Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label23.Size = New System.Drawing.Size(46, 17)
		Me.Label23.TabIndex = 30
		Me.Label23.Text = "(deg C)"
		'
		'Label24
		'
		Me.Label24.BackColor = System.Drawing.SystemColors.Control
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(96, 48)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24.Size = New System.Drawing.Size(46, 17)
		Me.Label24.TabIndex = 29
		Me.Label24.Text = "(deg C)"
		'
		'Label25
		'
		Me.Label25.BackColor = System.Drawing.SystemColors.Control
		Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(96, 72)
		Me.Label25.Name = "Label25"
		Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label25.Size = New System.Drawing.Size(46, 17)
		Me.Label25.TabIndex = 28
		Me.Label25.Text = "(rpm)"
		'
		'Label26
		'
		Me.Label26.BackColor = System.Drawing.SystemColors.Control
		Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label26.Location = New System.Drawing.Point(96, 96)
		Me.Label26.Name = "Label26"
		Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label26.Size = New System.Drawing.Size(46, 17)
		Me.Label26.TabIndex = 27
		Me.Label26.Text = "(rpm)"
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame5.Controls.Add(Me.CHK_MSGDLG)
		Me.Frame5.Controls.Add(Me.CHK_LOG)
		Me.Frame5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(208, 16)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(145, 73)
		Me.Frame5.TabIndex = 23
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "Event(alarm)"
		'
		'CHK_MSGDLG
		'
		Me.CHK_MSGDLG.BackColor = System.Drawing.SystemColors.Control
		Me.CHK_MSGDLG.Cursor = System.Windows.Forms.Cursors.Default
		Me.CHK_MSGDLG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CHK_MSGDLG.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CHK_MSGDLG.Location = New System.Drawing.Point(8, 24)
		Me.CHK_MSGDLG.Name = "CHK_MSGDLG"
		Me.CHK_MSGDLG.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CHK_MSGDLG.Size = New System.Drawing.Size(97, 17)
		Me.CHK_MSGDLG.TabIndex = 25
		Me.CHK_MSGDLG.Text = "Messge Dialog"
		Me.CHK_MSGDLG.UseVisualStyleBackColor = False
		'
		'CHK_LOG
		'
		Me.CHK_LOG.BackColor = System.Drawing.SystemColors.Control
		Me.CHK_LOG.Cursor = System.Windows.Forms.Cursors.Default
		Me.CHK_LOG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CHK_LOG.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CHK_LOG.Location = New System.Drawing.Point(8, 48)
		Me.CHK_LOG.Name = "CHK_LOG"
		Me.CHK_LOG.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CHK_LOG.Size = New System.Drawing.Size(81, 17)
		Me.CHK_LOG.TabIndex = 24
		Me.CHK_LOG.Text = "Log"
		Me.CHK_LOG.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.EDIT_HMSCAN)
		Me.Frame1.Controls.Add(Me.Frame2)
		Me.Frame1.Controls.Add(Me.Frame3)
		Me.Frame1.Controls.Add(Me.Scanning)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 16)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(193, 193)
		Me.Frame1.TabIndex = 1
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Hardware Monitor"
		'
		'EDIT_HMSCAN
		'
		Me.EDIT_HMSCAN.AcceptsReturn = True
		Me.EDIT_HMSCAN.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_HMSCAN.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_HMSCAN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_HMSCAN.Location = New System.Drawing.Point(104, 24)
		Me.EDIT_HMSCAN.MaxLength = 0
		Me.EDIT_HMSCAN.Name = "EDIT_HMSCAN"
		Me.EDIT_HMSCAN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_HMSCAN.Size = New System.Drawing.Size(41, 21)
		Me.EDIT_HMSCAN.TabIndex = 20
		Me.EDIT_HMSCAN.Text = "2"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.EDIT_CPUTH1)
		Me.Frame2.Controls.Add(Me.EDIT_MBTH1)
		Me.Frame2.Controls.Add(Me.EDIT_CPUTH2)
		Me.Frame2.Controls.Add(Me.EDIT_MBTH2)
		Me.Frame2.Controls.Add(Me.Label3)
		Me.Frame2.Controls.Add(Me.Label4)
		Me.Frame2.Controls.Add(Me.Label5)
		Me.Frame2.Controls.Add(Me.Label6)
		Me.Frame2.Controls.Add(Me.Label7)
		Me.Frame2.Controls.Add(Me.Label8)
		Me.Frame2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 48)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(177, 65)
		Me.Frame2.TabIndex = 9
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Temperature Threshold(deg C)"
		'
		'EDIT_CPUTH1
		'
		Me.EDIT_CPUTH1.AcceptsReturn = True
		Me.EDIT_CPUTH1.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_CPUTH1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_CPUTH1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_CPUTH1.Location = New System.Drawing.Point(69, 16)
		Me.EDIT_CPUTH1.MaxLength = 0
		Me.EDIT_CPUTH1.Name = "EDIT_CPUTH1"
		Me.EDIT_CPUTH1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_CPUTH1.Size = New System.Drawing.Size(33, 21)
		Me.EDIT_CPUTH1.TabIndex = 13
		Me.EDIT_CPUTH1.Text = "60"
		'
		'EDIT_MBTH1
		'
		Me.EDIT_MBTH1.AcceptsReturn = True
		Me.EDIT_MBTH1.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_MBTH1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_MBTH1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_MBTH1.Location = New System.Drawing.Point(69, 40)
		Me.EDIT_MBTH1.MaxLength = 0
		Me.EDIT_MBTH1.Name = "EDIT_MBTH1"
		Me.EDIT_MBTH1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_MBTH1.Size = New System.Drawing.Size(33, 21)
		Me.EDIT_MBTH1.TabIndex = 12
		Me.EDIT_MBTH1.Text = "60"
		'
		'EDIT_CPUTH2
		'
		Me.EDIT_CPUTH2.AcceptsReturn = True
		Me.EDIT_CPUTH2.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_CPUTH2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_CPUTH2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_CPUTH2.Location = New System.Drawing.Point(133, 16)
		Me.EDIT_CPUTH2.MaxLength = 0
		Me.EDIT_CPUTH2.Name = "EDIT_CPUTH2"
		Me.EDIT_CPUTH2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_CPUTH2.Size = New System.Drawing.Size(33, 21)
		Me.EDIT_CPUTH2.TabIndex = 11
		Me.EDIT_CPUTH2.Text = "65"
		'
		'EDIT_MBTH2
		'
		Me.EDIT_MBTH2.AcceptsReturn = True
		Me.EDIT_MBTH2.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_MBTH2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_MBTH2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_MBTH2.Location = New System.Drawing.Point(133, 40)
		Me.EDIT_MBTH2.MaxLength = 0
		Me.EDIT_MBTH2.Name = "EDIT_MBTH2"
		Me.EDIT_MBTH2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_MBTH2.Size = New System.Drawing.Size(33, 21)
		Me.EDIT_MBTH2.TabIndex = 10
		Me.EDIT_MBTH2.Text = "65"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 16)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(31, 20)
		Me.Label3.TabIndex = 19
		Me.Label3.Text = "CPU"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 40)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(31, 17)
		Me.Label4.TabIndex = 18
		Me.Label4.Text = "MB"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(39, 16)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(28, 17)
		Me.Label5.TabIndex = 17
		Me.Label5.Text = "th1"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(39, 40)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(26, 17)
		Me.Label6.TabIndex = 16
		Me.Label6.Text = "th1"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(105, 16)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(29, 17)
		Me.Label7.TabIndex = 15
		Me.Label7.Text = "th2"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(105, 40)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(25, 17)
		Me.Label8.TabIndex = 14
		Me.Label8.Text = "th2"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.EDIT_FAN1TH)
		Me.Frame3.Controls.Add(Me.EDIT_FAN2TH)
		Me.Frame3.Controls.Add(Me.Label9)
		Me.Frame3.Controls.Add(Me.Label10)
		Me.Frame3.Controls.Add(Me.Label11)
		Me.Frame3.Controls.Add(Me.Label12)
		Me.Frame3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(8, 120)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(177, 65)
		Me.Frame3.TabIndex = 2
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Fan Speed Threshold(rpm)"
		'
		'EDIT_FAN1TH
		'
		Me.EDIT_FAN1TH.AcceptsReturn = True
		Me.EDIT_FAN1TH.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_FAN1TH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_FAN1TH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_FAN1TH.Location = New System.Drawing.Point(82, 16)
		Me.EDIT_FAN1TH.MaxLength = 0
		Me.EDIT_FAN1TH.Name = "EDIT_FAN1TH"
		Me.EDIT_FAN1TH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_FAN1TH.Size = New System.Drawing.Size(41, 21)
		Me.EDIT_FAN1TH.TabIndex = 4
		Me.EDIT_FAN1TH.Text = "1000"
		'
		'EDIT_FAN2TH
		'
		Me.EDIT_FAN2TH.AcceptsReturn = True
		Me.EDIT_FAN2TH.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_FAN2TH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_FAN2TH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_FAN2TH.Location = New System.Drawing.Point(82, 40)
		Me.EDIT_FAN2TH.MaxLength = 0
		Me.EDIT_FAN2TH.Name = "EDIT_FAN2TH"
		Me.EDIT_FAN2TH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_FAN2TH.Size = New System.Drawing.Size(41, 21)
		Me.EDIT_FAN2TH.TabIndex = 3
		Me.EDIT_FAN2TH.Text = "1000"
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(8, 16)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(37, 17)
		Me.Label9.TabIndex = 8
		Me.Label9.Text = "Fan1"
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(8, 40)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(37, 25)
		Me.Label10.TabIndex = 7
		Me.Label10.Text = "Fan2"
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(44, 16)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(36, 17)
		Me.Label11.TabIndex = 6
		Me.Label11.Text = "th"
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(44, 40)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(36, 17)
		Me.Label12.TabIndex = 5
		Me.Label12.Text = "th"
		'
		'Scanning
		'
		Me.Scanning.AutoSize = True
		Me.Scanning.BackColor = System.Drawing.SystemColors.Control
		Me.Scanning.Cursor = System.Windows.Forms.Cursors.Default
		Me.Scanning.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Scanning.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Scanning.Location = New System.Drawing.Point(8, 24)
		Me.Scanning.Name = "Scanning"
		Me.Scanning.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Scanning.Size = New System.Drawing.Size(91, 13)
		Me.Scanning.TabIndex = 22
		Me.Scanning.Text = "Scanning Interval"
		Me.Scanning.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(152, 24)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(34, 17)
		Me.Label2.TabIndex = 21
		Me.Label2.Text = "(sec)"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(209, 217)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(105, 17)
		Me.Label1.TabIndex = 45
		Me.Label1.Text = "Monitoring:"
		'
		'Form1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(701, 600)
		Me.Controls.Add(Me.Frame13)
		Me.Controls.Add(Me.Frame17)
		Me.Controls.Add(Me.Frame15)
		Me.Controls.Add(Me.Frame12)
		Me.Controls.Add(Me.Frame8)
		Me.Controls.Add(Me.Frame7)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 30)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "MT Sample"
		Me.Frame13.ResumeLayout(False)
		Me.Frame17.ResumeLayout(False)
		Me.Frame15.ResumeLayout(False)
		Me.Frame21.ResumeLayout(False)
		Me.Frame20.ResumeLayout(False)
		Me.Frame9.ResumeLayout(False)
		Me.Frame16.ResumeLayout(False)
		Me.Frame11.ResumeLayout(False)
		Me.Frame12.ResumeLayout(False)
		Me.Frame8.ResumeLayout(False)
		Me.Frame19.ResumeLayout(False)
		Me.Frame18.ResumeLayout(False)
		Me.Frame18.PerformLayout()
		Me.Frame10.ResumeLayout(False)
		Me.Frame14.ResumeLayout(False)
		Me.Frame7.ResumeLayout(False)
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.Frame6.ResumeLayout(False)
		Me.Frame5.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
End Namespace
