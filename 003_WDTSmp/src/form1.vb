Option Strict Off
Option Explicit On
Namespace WDTSmp
Partial Friend Class form1
    Inherits System.Windows.Forms.Form
    Dim g_hMT As Integer
	Dim g_bLoop As Boolean

	Private Sub BTN_TICKSTOP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_TICKSTOP.Click
		g_bLoop = False
		EDIT_RETURN.Text = "タイマクリアを停止しました。WDTを停止しない限り指定タイムアウト値経過後にシステムはリセットされます。"
	End Sub

	Private Sub form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		BTN_WDTSTOP.Enabled = False 
		
		BTN_TICKSTOP.Enabled = False
		
		COMBO_MODE.Items.Add("NONE")
		COMBO_MODE.Items.Add("WDT_RESET")
		COMBO_MODE.Items.Add("WDT_POL")
		COMBO_MODE.Items.Add("WDT_POH")
		COMBO_MODE.Items.Add("WDT_SCI")
        g_hMT = MT_Open(0)
    End Sub
	
	Private Sub BTN_WDTSTOP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BTN_WDTSTOP.Click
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
	Private Function IsNumeric_Renamed(ByVal szStr As String) As Boolean
		Dim nIdx As Integer
		Dim nLen As Integer
		Dim szCheck As String
		
		If Len(szStr) = 0 Then
			IsNumeric_Renamed = False
		Else
			nLen = Len(szStr)
			For nIdx = 1 To nLen
				szCheck = Mid(szStr, nIdx, 1)
				If Not szCheck Like "[0-9]" Then
					' Leaving here returns the default value False.
					Exit Function
				End If
			Next nIdx
			IsNumeric_Renamed = True
		End If
	End Function
End Class
End Namespace
