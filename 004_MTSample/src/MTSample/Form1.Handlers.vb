' Drives a hardware monitoring library from a Windows form: each button calls one MT_ function,
' shows TRUE or FALSE plus the hex Err.LastDllError in STC_RETURN, and copies the returned
' structure fields into labels. The handle-taking calls all use g_hMT, which BTN_OPEN_Click sets
' and BTN_CLOSE_Click or closing the form releases. Monitoring and device events report back later
' as window messages: the setup calls pass the form handle g_hWnd and the numbers WM_RECV_STAT,
' WM_RECV_ERR and WM_RECV_EVT, and WndProc unpacks each message's wParam and lParam. The log
' buffer from MT_GetEEPLog is decoded by AddLog into LOG_LIST. Option Strict Off allows the many
' tests that treat an Integer or CheckState directly as a Boolean.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Namespace MTSample
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' These controls carry the readings and settings: STC_ labels receive values from button
	''' handlers and WndProc, and the EDIT_ boxes and CHK_ boxes are read when monitoring is
	''' started.
	''' </summary>
	Public WithEvents STC_DCINV As System.Windows.Forms.Label
	Public WithEvents STC_THERM3 As System.Windows.Forms.Label
	Public WithEvents STC_THERM2 As System.Windows.Forms.Label
	Public WithEvents STC_THERM1 As System.Windows.Forms.Label
	Public WithEvents EDIT_SMTSCAN As System.Windows.Forms.TextBox
	Public WithEvents STC_MON_CPU As System.Windows.Forms.Label
	Public WithEvents STC_MON_MB As System.Windows.Forms.Label
	Public WithEvents STC_MON_FAN1 As System.Windows.Forms.Label
	Public WithEvents STC_MON_FAN2 As System.Windows.Forms.Label
	Public WithEvents CHK_MSGDLG As System.Windows.Forms.CheckBox
	Public WithEvents CHK_LOG As System.Windows.Forms.CheckBox
	Public WithEvents EDIT_HMSCAN As System.Windows.Forms.TextBox
	Public WithEvents EDIT_CPUTH1 As System.Windows.Forms.TextBox
	Public WithEvents EDIT_MBTH1 As System.Windows.Forms.TextBox
	Public WithEvents EDIT_CPUTH2 As System.Windows.Forms.TextBox
	Public WithEvents EDIT_MBTH2 As System.Windows.Forms.TextBox
	Public WithEvents EDIT_FAN1TH As System.Windows.Forms.TextBox
	Public WithEvents EDIT_FAN2TH As System.Windows.Forms.TextBox
	
	
	Private Sub BTN_GET_SW_STS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_GET_SW_STS.Click
		' nRet and sw_sts are form-level fields shared by all handlers, so sw_sts keeps the last
		' returned status between clicks; any nonzero nRet counts as success.
		nRet = CInt(MT_GetSwitchStatus(g_hMT, sw_sts, 0))
		If nRet Then
			STC_RETURN.Text = "Function : MT_GetSwitchStatus - TRUE"
			' Shown as hex so each bit of the switch status word can be read off directly.
			STC_SW_STS_RETURN.Text = "Status:" & Hex(sw_sts.lSW)
		Else
			STC_RETURN.Text = "Function : MT_GetSwitchStatus - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim byt As Byte
		
		' Pads a single hex digit with a leading zero so a byte always shows as two characters,
		' e.g. &H5 gives "05"; &H11 already gives "11".
		byt = &H11s
		If Len(Hex(byt)) = 1 Then
			MsgBox("0" & Hex(byt))
		Else
			MsgBox(Hex(byt))
		End If
	End Sub


	
	' message loop
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		' The base handler runs first so normal form messages are processed before the custom ones
		' are decoded.
		MyBase.WndProc(m)
		Dim msg As String = Nothing
		
		If m.Msg = WM_RECV_STAT Then
			' wParam packs two bytes: the low byte is the CPU reading and the next byte the MB
			' reading, e.g. &H2D37 gives CPU 55 and MB 45.
			STC_MON_CPU.Text = CStr(m.WParam.ToInt32 And &HFF)
			STC_MON_MB.Text = CStr(Int(m.WParam.ToInt32 / &H100) And &HFF)
			STC_MON_FAN1.Text = CStr(m.LParam.ToInt32 And &HFFFF)
			' lParam packs two 16-bit fan values; Int floors the division, so even when the high
			' bit makes ToInt32 negative, e.g. &HFFFF0000 is -65536, the result is -1 and masking
			' gives 65535.
			STC_MON_FAN2.Text = CStr(Int(m.LParam.ToInt32 / &H10000) And &HFFFF)
		ElseIf m.Msg = WM_RECV_ERR Then
			' Alarm bits are turned into text only when the message dialog box is checked;
			' otherwise the message is ignored.
			If CHK_MSGDLG.CheckState Then
				' Each bit of wParam adds one line, so several alarms combine, e.g. &H45 reports
				' CPU threshold1, MB threshold1 and SMART.
				If m.WParam.ToInt32 And &H1 Then
					msg = "CPU TEMP exceeded threshold1"
				End If
				If m.WParam.ToInt32 And &H2 Then
					msg = msg & Chr(13) & "CPU TEMP exceeded threshold2"
				End If
				If m.WParam.ToInt32 And &H4 Then
					msg = msg & Chr(13) & "MB TEMP exceeded threshold1"
				End If
				If m.WParam.ToInt32 And &H8 Then
					msg = msg & Chr(13) & "MB TEMP exceeded threshold2"
				End If
				If m.WParam.ToInt32 And &H10 Then
					msg = msg & Chr(13) & "FAN1 speed is under threshold"
				End If
				If m.WParam.ToInt32 And &H20 Then
					msg = msg & Chr(13) & "FAN2 speed is under threshold"
				End If
				If m.WParam.ToInt32 And &H40 Then
					msg = msg & Chr(13) & "SMART is under threshold"
					' The SMART attribute bits &H80 to &H2000 are read only when &H40 is set, so
					' they are ignored otherwise.
					If m.WParam.ToInt32 And &H80 Then
						msg = msg & Chr(13) & " attribute name:" & "Raw Read Error Rate"
					End If
					If m.WParam.ToInt32 And &H100 Then
						msg = msg & Chr(13) & " attribute name:" & "Throughput Performance"
					End If
					If m.WParam.ToInt32 And &H200 Then
						msg = msg & Chr(13) & " attribute name:" & "Spin Up Time"
					End If
					If m.WParam.ToInt32 And &H400 Then
						msg = msg & Chr(13) & " attribute name:" & "Reallocated Sector Count"
					End If
					If m.WParam.ToInt32 And &H800 Then
						msg = msg & Chr(13) & " attribute name:" & "Seek Error Rate"
					End If
					If m.WParam.ToInt32 And &H1000 Then
						msg = msg & Chr(13) & " attribute name:" & "Seek Time Performance"
					End If
					If m.WParam.ToInt32 And &H2000 Then
						msg = msg & Chr(13) & " attribute name:" & "Spin Retry Count"
					End If
				End If
				MsgBox(msg)
			End If
		ElseIf m.Msg = WM_RECV_EVT Then
			' wParam selects the source: 0 for the thermistor, 1 for the DC input; other values
			' leave msg empty.
			If m.WParam.ToInt32 = 0 Then
				msg = "Thermister Temperature" & Chr(13)
				' This is a division, not a single bit test: any lParam of &H80 or more reports
				' over the upper threshold, e.g. &H80 gives 1 while &H7F gives 0 and reports under
				' the lower threshold.
				If Int(m.LParam.ToInt32 / &H80) <> 0 Then
                    msg = msg & "Over the upper threshold"
                Else
                    msg = msg & "Under the lower threshold"
                End If
            ElseIf m.WParam.ToInt32 = 1 Then
				msg = "DC Input Voltage" & Chr(13)
                If Int(m.LParam.ToInt32 / &H80) <> 0 Then
                    msg = msg & "Over the upper threshold"
                Else
                    msg = msg & "Under the lower threshold"
                End If
            End If
            MsgBox(msg)
        End If
	End Sub

	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Stored so BTN_MONSTART_Click and BTN_SETEVT_Click can tell the library which window
		' receives the WM_RECV_ messages.
		g_hWnd = Me.Handle.ToInt64
		
		' Column widths are given in twips and converted to pixels for the current screen.
		LOG_LIST.Columns.Add("", "No", CInt(VB6.TwipsToPixelsX(500)))
		LOG_LIST.Columns.Add("", "Time", CInt(VB6.TwipsToPixelsX(1200)))
		LOG_LIST.Columns.Add("", "Value", CInt(VB6.TwipsToPixelsX(2000)))
		' The threshold boxes start disabled; the CHK_EVTDCIN and CHK_THERM handlers enable them
		' when their box is checked.
		EDIT_DCINUTH.Enabled = False
		EDIT_DCINLTH.Enabled = False
		EDIT_T1LTH.Enabled = False
		EDIT_T2LTH.Enabled = False
		EDIT_T3LTH.Enabled = False
		EDIT_T1UTH.Enabled = False
		EDIT_T2UTH.Enabled = False
		EDIT_T3UTH.Enabled = False
	End Sub

	Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Called with whatever g_hMT holds at close, whether or not BTN_CLOSE_Click has already
		' run.
		MT_Close(g_hMT)
	End Sub
	
	
	Private Sub BTN_OPEN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_OPEN.Click
		g_hMT = MT_Open(0)
		' A nonzero handle is treated as success; on failure g_hMT stays zero and later
		' handle-taking calls receive that zero.
		If g_hMT Then
			STC_RETURN.Text = "Function : MT_Open - TRUE"
		Else
			STC_RETURN.Text = "Function : MT_Open - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub

	Private Sub BTN_CLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_CLOSE.Click
		nRet = CInt(MT_Close(g_hMT))
		If nRet Then
			STC_RETURN.Text = "Function : MT_Close - TRUE"
		Else
			STC_RETURN.Text = "Function : MT_Close - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub
	
	
	Private Sub BTN_GET_TMP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_GET_TMP.Click
		nRet = CInt(MT_GetTemp(g_hMT, temp))
		If nRet Then
			STC_RETURN.Text = "Function : MT_GetTemp - TRUE"
			STC_CPUTEMP.Text = CStr(temp.ucCPU)
			STC_MBTEMP.Text = CStr(temp.ucMB)
		Else
			STC_RETURN.Text = "Function : MT_GetTemp - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub
	
	
	Private Sub BTN_GET_FAN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_GET_FAN.Click
		nRet = CInt(MT_GetFanSpeed(g_hMT, fan))
		If nRet Then
			STC_RETURN.Text = "Function : MT_GetFanSpeed - TRUE"
			STC_FAN1.Text = CStr(fan.usFan1)
			STC_FAN2.Text = CStr(fan.usFan2)
		Else
			STC_RETURN.Text = "Function : MT_GetFanSpeed - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub
	
	
	Private Sub BTN_GET_VLT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_GET_VLT.Click
		nRet = CInt(MT_GetVoltageEx(g_hMT, volex, 0))
		If nRet Then
			
			STC_RETURN.Text = "Function : MT_GetVoltageEx - TRUE"
			
			
			' A field equal to &H80000000 is shown as N/A instead of a number; any other value is
			' in thousandths, e.g. 3300 shows 3.3.
			If volex.lV33 = &H80000000 Then
				STC_V33.Text = "N/A"
			Else
				STC_V33.Text = CStr(volex.lV33 / 1000)
			End If
			
			If volex.lV5 = &H80000000 Then
				STC_V5.Text = "N/A"
			Else
				STC_V5.Text = CStr(volex.lV5 / 1000)
			End If
			
			If volex.lV12 = &H80000000 Then
				STC_V12.Text = "N/A"
			Else
				STC_V12.Text = CStr(volex.lV12 / 1000)
			End If
			
			If volex.lV5SB = &H80000000 Then
				STC_V5SB.Text = "N/A"
			Else
				STC_V5SB.Text = CStr(volex.lV5SB / 1000)
			End If
			
			If volex.lV1_5 = &H80000000 Then
				STC_V15.Text = "N/A"
			Else
				STC_V15.Text = CStr(volex.lV1_5 / 1000)
			End If
			
		Else
			STC_RETURN.Text = "Function : MT_GetVoltageEx - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub
	
	
	Private Sub BTN_GET_LED_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_GET_LED.Click
		nRet = CInt(MT_GetLEDStatus(g_hMT, led, 0))
		If nRet Then
			STC_RETURN.Text = "Function : MT_GetLEDStatus - TRUE"
			' SLED
			If led.ucSLED = SLED_OFF Then
				STC_SLED.Text = "SLED_OFF"
			ElseIf led.ucSLED = SLED_ON Then 
				STC_SLED.Text = "SLED_ON"
			ElseIf led.ucSLED = SLED_BLINK1 Then 
				STC_SLED.Text = "SLED_BLINK1"
			ElseIf led.ucSLED = SLED_BLINK2 Then 
				STC_SLED.Text = "SLED_BLINK2"
			ElseIf led.ucSLED = SLED_GREEN Then 
				STC_SLED.Text = "SLED_GREEN"
			ElseIf led.ucSLED = SLED_RED Then 
				STC_SLED.Text = "SLED_RED"
			Else
				STC_SLED.Text = "SLED:---"
			End If
			' L1
			If led.ucL1 = SLED_ON Then
				STC_LED1.Text = "L1:SLED_ON"
			ElseIf led.ucL1 = SLED_OFF Then 
				STC_LED1.Text = "L1:SLED_OFF"
			ElseIf led.ucL1 = SLED_BLINK1 Then 
				STC_LED1.Text = "L1:SLED_BLINK1"
			ElseIf led.ucL1 = SLED_BLINK2 Then 
				STC_LED1.Text = "L1:SLED_BLINK2"
			Else
				STC_LED1.Text = "L1:---"
			End If
			' L2
			If led.ucL2 = SLED_ON Then
				STC_LED2.Text = "L2:SLED_ON"
			ElseIf led.ucL2 = SLED_OFF Then 
				STC_LED2.Text = "L2:SLED_OFF"
			ElseIf led.ucL2 = SLED_BLINK1 Then 
				STC_LED2.Text = "L2:SLED_BLINK1"
			ElseIf led.ucL2 = SLED_BLINK2 Then 
				STC_LED2.Text = "L2:SLED_BLINK2"
			Else
				STC_LED2.Text = "L2:---"
			End If
		Else
			' On failure all three LED labels are reset so no stale state remains visible.
			STC_SLED.Text = "SLED:---"
			STC_LED1.Text = "L1:---"
			STC_LED2.Text = "L2:---"
			STC_RETURN.Text = "Function : MT_GetLEDStatus - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub
	
	Private Sub BTN_SET_LED_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_SET_LED.Click
		' led is the form-level structure also filled by BTN_GET_LED_Click, so if the combo text
		' matches none of these names, the last read or written values are sent unchanged.
		If COMBO_LED.Text = "SLED_OFF" Then
			led.ucSLED = SLED_OFF
			led.ucL1 = SLED_OFF
			led.ucL2 = SLED_OFF
		End If
		If COMBO_LED.Text = "SLED_ON" Then
			led.ucSLED = SLED_ON
			led.ucL1 = SLED_ON
			led.ucL2 = SLED_ON
		End If
		If COMBO_LED.Text = "SLED_BLINK1" Then
			led.ucSLED = SLED_BLINK1
			led.ucL1 = SLED_BLINK1
			led.ucL2 = SLED_BLINK1
		End If
		If COMBO_LED.Text = "SLED_BLINK2" Then
			led.ucSLED = SLED_BLINK2
			led.ucL1 = SLED_BLINK2
			led.ucL2 = SLED_BLINK2
		End If
		If COMBO_LED.Text = "SLED_GREEN" Then
			led.ucSLED = SLED_GREEN
			led.ucL1 = SLED_RED
			led.ucL2 = SLED_RED
		End If
		If COMBO_LED.Text = "SLED_RED" Then
			led.ucSLED = SLED_RED
			led.ucL1 = SLED_RED
			led.ucL2 = SLED_RED
		End If
		nRet = CInt(MT_SetLEDStatus(g_hMT, led, 0))
		
		If nRet Then
			STC_RETURN.Text = "Function : MT_SetLEDStatus - TRUE"
		Else
			STC_RETURN.Text = "Function : MT_SetLEDStatus - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub

	Private Sub BTN_MONSTART_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_MONSTART.Click
		' The hardware scan box is read in seconds and sent in milliseconds, e.g. "2.5" gives
		' 2500, while the SMART interval is passed as typed.
		mon.lScanIntervalHWM = CInt(Val(EDIT_HMSCAN.Text) * 1000)
		' Val turns non-numeric text into 0, and CByte or CShort throws OverflowException for
		' values outside the Byte or Short range, e.g. 300 in a temperature box.
		mon.ucCPUth1 = CByte(Val(EDIT_CPUTH1.Text))
		mon.ucCPUth2 = CByte(Val(EDIT_CPUTH2.Text))
		mon.ucMBth1 = CByte(Val(EDIT_MBTH1.Text))
		mon.ucMBth2 = CByte(Val(EDIT_MBTH2.Text))
		mon.usFan1th = CShort(Val(EDIT_FAN1TH.Text))
		mon.usFan2th = CShort(Val(EDIT_FAN2TH.Text))
		mon.lScanIntervalSMART = CInt(Val(EDIT_SMTSCAN.Text))
		' Status messages go to WM_RECV_STAT and alarms to WM_RECV_ERR, the two numbers WndProc
		' tests, so changing either here means changing it there too.
		mon.hWnd = g_hWnd
		mon.uiMessStatus = WM_RECV_STAT
		mon.uiMess = WM_RECV_ERR
		If CHK_LOG.CheckState Then
			mon.bEventLog = True
		Else
			mon.bEventLog = False
		End If
		nRet = CInt(MT_StartMonitoringEx(g_hMT, mon, 0))
		If nRet Then
			STC_RETURN.Text = "Function : MT_StartMonitoringEx - TRUE"
		Else
			STC_RETURN.Text = "Function : MT_StartMonitoringEx - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub

	Private Sub BTN_MONSTOP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_MONSTOP.Click
		nRet = CInt(MT_StopMonitoring(g_hMT))
		If nRet Then
			STC_RETURN.Text = " Function : MT_StopMonitoring - TRUE"
		Else
			STC_RETURN.Text = "Function : MT_StopMonitoring - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub

	Private Sub BTN_GET_THERMTMP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_GET_THERMTMP.Click
		Dim therm_temp As THERMTEMPVAL
		
		nRet = CInt(MT_GetThermTemp(therm_temp))
		If nRet Then
			STC_RETURN.Text = " Function : MT_GetThermTemp - TRUE"
			' The thermistor readings come in hundredths, e.g. 2550 shows 25.5.
			STC_THERM1.Text = CStr(therm_temp.nTherm1 / 100)
			STC_THERM2.Text = CStr(therm_temp.nTherm2 / 100)
			STC_THERM3.Text = CStr(therm_temp.nTherm3 / 100)
		Else
			STC_RETURN.Text = "Function : MT_GetThermTemp - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub
	
	
	Private Sub BTN_GET_DCIN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_GET_DCIN.Click
		Dim InputVoltage As Short
		
		nRet = CInt(MT_GetDCInputVoltage(InputVoltage))
		If nRet Then
			STC_RETURN.Text = "Function : MT_GetDCInputVoltage - TRUE"
			' The voltage comes in thousandths, e.g. 12000 shows 12.
			STC_DCINV.Text = CStr(InputVoltage / 1000)
		Else
			STC_RETURN.Text = "Function : MT_GetDCInputVoltage - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub

	Private Sub BTN_GET_LOG_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_GET_LOG.Click
		' The buffer holds 256 bytes while BufSize starts at 255; BufSize is passed by reference
		' and then given to AddLog as the count to decode.
		Dim buf(255) As Byte
		Dim BufSize As Byte
		
		BufSize = 255
		' The button stays disabled until the read and decoding finish.
		BTN_GET_LOG.Enabled = False
		nRet = CInt(MT_GetEEPLog(buf(0), BufSize))
		If nRet Then
			STC_RETURN.Text = "Function : MT_GetEEPLog - TRUE"
			nRet = CInt(AddLog(buf, BufSize))
		Else
			STC_RETURN.Text = "Function : MT_GetEEPLog - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
		
		BTN_GET_LOG.Enabled = True
	End Sub

	Private Sub BTN_SETEVT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_SETEVT.Click
		Dim Evt As EVTPARAM
		
		' Starting from a new EVTPARAM gives default values, so any group whose box is unchecked
		' is sent with its enable flag and thresholds left at their defaults.
		Evt = New EVTPARAM
		
		If CHK_THERM.CheckState Then
			Evt.bThermEnable = 1
			Evt.cLThThrem1 = CByte(Val(EDIT_T1LTH.Text))
			Evt.cLThThrem2 = CByte(Val(EDIT_T2LTH.Text))
			Evt.cLThThrem3 = CByte(Val(EDIT_T3LTH.Text))
			Evt.cUThThrem1 = CByte(Val(EDIT_T1UTH.Text))
			Evt.cUThThrem2 = CByte(Val(EDIT_T2UTH.Text))
			Evt.cUThThrem3 = CByte(Val(EDIT_T3UTH.Text))
		End If
		If CHK_EVTDCIN.CheckState Then
			Evt.bDcinEnable = 1
			Evt.nLThVlt = CShort(Val(EDIT_DCINLTH.Text))
			Evt.nUThVlt = CShort(Val(EDIT_DCINUTH.Text))
		End If
		If CHK_EVTMSG.CheckState Then
			' The handle is narrowed to Integer for this structure.
			Evt.hWnd = CInt(g_hWnd)
			' Must match the WM_RECV_EVT branch in WndProc.
			Evt.uiEvtMsg = WM_RECV_EVT
		Else
			' With messages off, a zero handle and message number are sent.
			Evt.hWnd = 0
			Evt.uiEvtMsg = 0
		End If
		If CHK_EVTLOG.CheckState Then
			Evt.bEventLog = 1
		Else
			Evt.bEventLog = 0
		End If
		nRet = CInt(MT_SetDevEvent(Evt))
		If nRet Then
			STC_RETURN.Text = "Function : MT_SetDevEvent - TRUE"
		Else
			STC_RETURN.Text = "Function : MT_SetDevEvent - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub


	
	Private Sub CHK_EVTDCIN_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CHK_EVTDCIN.CheckStateChanged
		' Keeps the DC input threshold boxes usable only while that event group is selected.
		If CHK_EVTDCIN.CheckState Then
			EDIT_DCINLTH.Enabled = True
			EDIT_DCINUTH.Enabled = True
		Else
			EDIT_DCINLTH.Enabled = False
			EDIT_DCINUTH.Enabled = False
		End If
	End Sub

	Private Sub CHK_THERM_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CHK_THERM.CheckStateChanged
		' Keeps all six thermistor threshold boxes usable only while that event group is selected.
		If CHK_THERM.CheckState Then
			EDIT_T1LTH.Enabled = True
			EDIT_T2LTH.Enabled = True
			EDIT_T3LTH.Enabled = True
			EDIT_T1UTH.Enabled = True
			EDIT_T2UTH.Enabled = True
			EDIT_T3UTH.Enabled = True
		Else
			EDIT_T1LTH.Enabled = False
			EDIT_T2LTH.Enabled = False
			EDIT_T3LTH.Enabled = False
			EDIT_T1UTH.Enabled = False
			EDIT_T2UTH.Enabled = False
			EDIT_T3UTH.Enabled = False
		End If
	End Sub

	Private Sub BTN_GET_ERROR_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_GET_ERROR.Click
		Dim flg As Byte
		
		nRet = CInt(MT_GetSysErrFlg(flg))
		If nRet Then
			STC_RETURN.Text = "Function : MT_GetSysErrFlg - TRUE"
			' The flag byte is shown in decimal.
			STC_ERRVAL.Text = CStr(flg)
		Else
			STC_RETURN.Text = "Function : MT_GetSysErrFlg - FALSE" & Chr(13) & " Error Code : " & Hex(Err.LastDllError)
		End If
	End Sub

	Private Function AddLog(ByRef pcLogData() As Byte, ByRef pucSize As Byte) As Boolean
		Dim it As Short
		Dim j As Short
		Dim item As System.Windows.Forms.ListViewItem
		Dim lLogVal As Integer
		Dim strhex As String
		Dim lLogTime As Integer
		Dim pLog As Byte
		Dim msg As String
		Dim strNo As String
		Dim EvtMsg As String
		
		' Each call replaces the whole list, and the loop reads the buffer as 8-byte records.
		LOG_LIST.Items.Clear()
		For it = 0 To (pucSize / 8 - 1)
			lLogTime = 0
			EvtMsg = Nothing
			strNo = CStr(it + 1)
			strhex = "&H"
			For j = 1 To 4
				' Bytes 1 to 4 of a record form a big-endian time: each byte is padded to two hex
				' digits and Val parses the "&H" string, e.g. 00 01 02 03 gives &H00010203 =
				' 66051.
				If Len(Hex(pcLogData((it * 8) + j))) = 1 Then
					strhex = strhex & "0" & Hex(pcLogData((it * 8) + j))
				Else
					strhex = strhex & Hex(pcLogData((it * 8) + j))
				End If
			Next j
			lLogTime = CInt(Val(strhex))
			' A zero time is shown as "N/A".
			If lLogTime = 0 Then
				msg = "N/A"
			Else
				msg = CStr(lLogTime)
			End If
			' Bytes 5 and 6 form a big-endian value, e.g. &H30 and &H39 give 12345, which a DCINV
			' record shows as 12.345.
			lLogVal = LShift(pcLogData((it * 8) + 5), 8) Or pcLogData((it * 8) + 6)
			pLog = pcLogData(it * 8)
			' The high nibble of byte 0 is the record type, e.g. &H25 gives 2; types other than 2,
			' 4 and 5 leave the event text empty.
			Select Case CByte(RShift(pLog, 4) And &HF)
				Case 2
					EvtMsg = "DCINV Error : " & CStr(lLogVal / 1000)
				Case 4
					EvtMsg = "Heater ON Error"
				Case 5
					EvtMsg = "Heater OFF Error"
			End Select
			item = LOG_LIST.Items.Add("")
			item.Text = strNo
			' An item added this way has one subitem, its own text, so the Insert branches add the
			' time and value columns.
			If item.SubItems.Count > 1 Then
				item.SubItems.Item(1).Text = msg
			Else
                item.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, msg))
            End If
            If item.SubItems.Count > 2 Then
                item.SubItems.Item(2).Text = EvtMsg
            Else
                item.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, EvtMsg))
            End If
        Next it

    End Function
    ''' <summary>
    ''' Math.Abs makes a negative count shift left as well. The product must fit in an Integer.
    ''' </summary>
    Private Function LShift(ByVal Value As Short, ByVal BitNum As Short) As Integer
        LShift = Value * 2 ^ (Math.Abs(BitNum))
    End Function
	Private Function RShift(ByVal Value As Short, ByVal BitNum As Short) As Short
		' Int floors the division, so for a non-negative Value this equals a right shift, e.g.
		' &H25 by 4 gives 2; as in LShift, a negative count shifts the same way.
		RShift = Int(Value / 2 ^ (Math.Abs(BitNum)))
	End Function
End Class
End Namespace
