Option Strict Off
Option Explicit On
Namespace WDTSmp
Partial Friend Class form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Watchdog handle opened once in form1_Load and passed to every MT_ call; only the exit
    ''' handler closes it.
    ''' </summary>
    Dim g_hMT As Integer
	''' <summary>
	''' Keeps the clear loop in BTN_WDTSTART_Click running; the stop, tick-stop and exit handlers
	''' clear it, and their clicks can run during that loop because it calls DoEvents.
	''' </summary>
	Dim g_bLoop As Boolean

	''' <summary>
	''' Ending the loop stops the clears without stopping the watchdog, so the timeout then runs out
	''' and the chosen mode's action follows.
	''' </summary>
	Private Sub BTN_TICKSTOP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_TICKSTOP.Click
		g_bLoop = False
		EDIT_RETURN.Text = "タイマクリアを停止しました。WDTを停止しない限り指定タイムアウト値経過後にシステムはリセットされます。"
	End Sub

	Private Sub form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' The stop buttons stay disabled until a start succeeds.
		BTN_WDTSTOP.Enabled = False 
		
		BTN_TICKSTOP.Enabled = False
		
		COMBO_MODE.Items.Add("NONE")
		COMBO_MODE.Items.Add("WDT_RESET")
		COMBO_MODE.Items.Add("WDT_POL")
		COMBO_MODE.Items.Add("WDT_POH")
		COMBO_MODE.Items.Add("WDT_SCI")
        g_hMT = MT_Open(0)
    End Sub
	
	Private Sub BTN_WDTSTART_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_WDTSTART.Click
		Dim wdt As WDTVAL
		Dim szStr As String
		Dim nTickInt As Integer
		Dim nTick As Integer
		Dim bUseTickup As Boolean
		Dim ucMode As Byte
		
		'タイムアウト値
		szStr = EDIT_TIMEOUT.Text
		If szStr = "" Then
			EDIT_RETURN.Text = "タイムアウト値を入力してください"
			Exit Sub
		ElseIf Not IsDigits(szStr) Then
			EDIT_RETURN.Text = "タイムアウト値は数値を入力してください"
			Exit Sub
		ElseIf Val(szStr) < 1 Or Val(szStr) > 255 Then
			EDIT_RETURN.Text = "タイムアウト値は1～255の範囲で設定してください"
			Exit Sub
		End If
		wdt.ucTimeOut = Val(szStr)
		
		'チック間隔
		szStr = EDIT_TICKINT.Text
		If szStr = "" Then
			EDIT_RETURN.Text = "チック間隔値を入力してください"
			Exit Sub
		ElseIf Not IsDigits(szStr) Or Val(szStr) > Integer.MaxValue Then
			EDIT_RETURN.Text = "チック間隔値は正数値を入力してください"
			Exit Sub
		End If
		nTickInt = Val(szStr)
		
		'チック回数 (0 = 上限なし)
		szStr = EDIT_TICKCNT.Text
		If szStr = "" Then
			EDIT_RETURN.Text = "チック回数を入力してください"
			Exit Sub
		ElseIf Not IsDigits(szStr) Or Val(szStr) > Integer.MaxValue Then
			EDIT_RETURN.Text = "チック回数は正数値を入力してください"
			Exit Sub
		End If
		wdt.dwTickCount = Val(szStr)
		' A count of 0 means no tick limit, so the end-of-count message below only applies when a
		' count was given.
		bUseTickup = (wdt.dwTickCount <> 0)
		
		'WDT設定
		If Not MT_SetWDT(g_hMT, wdt) Then
			EDIT_RETURN.Text = "MT_SetWDT Error Code : " & Hex(Err.LastDllError)
			Exit Sub
		End If
		
		'タイムアウト時の動作設定
		Select Case COMBO_MODE.Text
			' MT_SetWDT has already run by the time an empty mode is rejected here.
			Case ""
				EDIT_RETURN.Text = "モードを指定してください"
				Exit Sub
			Case "WDT_RESET"
				ucMode = WDT_RESET
			Case "WDT_POL"
				ucMode = WDT_POL
			Case "WDT_POH"
				ucMode = WDT_POH
			Case "WDT_SCI"
				ucMode = WDT_SCI
			' The "NONE" entry and any typed text fall through to WDT_NONE.
			Case Else
				ucMode = WDT_NONE
		End Select
		If Not MT_SetWDTMode(g_hMT, ucMode) Then
			EDIT_RETURN.Text = "MT_SetWDTMode Error Code : " & Hex(Err.LastDllError)
			Exit Sub
		End If
		
		'WDTカウント開始
		If Not MT_StartWDT(g_hMT, wdt) Then
			EDIT_RETURN.Text = "MT_StartWDT Error Code : " & Hex(Err.LastDllError)
			Exit Sub
		End If
		EDIT_RETURN.Text = "WDTを開始しました"
		g_bLoop = True
		nTick = GetTickCount()
		BTN_WDTSTART.Enabled = False
		BTN_WDTSTOP.Enabled = True
		BTN_TICKSTOP.Enabled = True
		
		'WDTクリアループ
		Do While g_bLoop
			' The loop is a busy wait, and DoEvents keeps the form responsive while it runs.
			System.Windows.Forms.Application.DoEvents()
			' The flag is checked again because DoEvents may have cleared it. With an interval of
			' 500, for example, a tick is sent once 500 ticks of GetTickCount have passed since
			' the last one.
			If GetTickCount() - nTick >= nTickInt And g_bLoop Then
				nTick = GetTickCount()
				MT_TickWDT(g_hMT, wdt)
				' The count shown is read back from wdt after each tick.
				EDIT_TICKCNT.Text = CStr(wdt.dwTickCount)
				If bUseTickup And wdt.dwTickCount = 0 Then
					EDIT_RETURN.Text = "チックカウント値を超過しました。タイムアウト値経過後にリセットします"
				End If
			End If
		Loop
	End Sub
	
	Private Sub BTN_WDTSTOP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_WDTSTOP.Click
		' Clearing the flag lets the start handler's loop exit once this handler returns.
		g_bLoop = False
        MT_StopWDT(g_hMT)
        BTN_WDTSTART.Enabled = True
        BTN_WDTSTOP.Enabled = False
        BTN_TICKSTOP.Enabled = False
        EDIT_RETURN.Text = "WDTを停止しました"
    End Sub

	Private Sub BTN_EXIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_EXIT.Click
		' End terminates the process without running the form's close events, so the watchdog is
		' stopped and its handle closed first.
		g_bLoop = False
        MT_StopWDT(g_hMT)
        MT_Close(g_hMT)
		End
	End Sub
	
	''' <summary>
	''' Only the ASCII digits 0-9 pass, so signs, spaces and decimal points fail. An empty string
	''' returns False.
	''' </summary>
	Private Function IsDigits(ByVal szStr As String) As Boolean
		Dim nIdx As Integer
		Dim nLen As Integer
		Dim szCheck As String
		
		If Len(szStr) = 0 Then
			IsDigits = False
		Else
			nLen = Len(szStr)
			' Mid is 1-based, so the loop runs from 1 to the length.
			For nIdx = 1 To nLen
				szCheck = Mid(szStr, nIdx, 1)
				If Not szCheck Like "[0-9]" Then
					' Leaving here returns the default value False.
					Exit Function
				End If
			Next nIdx
			IsDigits = True
		End If
	End Function
End Class
End Namespace
