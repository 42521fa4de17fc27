Imports System
Imports System.Runtime.InteropServices

Public Class Form1

    ''' <summary>
    ''' Zero means MT_Open failed. The handle is kept for the form's life and closed only by Exit.
    ''' </summary>
    Private g_hMT As Integer
    Private mstatus As MTSTATUS
    Private szErrorCode As String


    ' Function to check input string is numeric or not
    Private Function IsDigits(ByVal szStr As String) As Boolean
        Dim i As Integer

        ' Check whether empty string
        If ((Len(szStr) = 0)) Then Return (0) 'false

        ' Check each character
        For i = 1 To Len(szStr)
            ' Each character must be an ASCII digit, so signs, spaces and decimal points fail, and
            ' a negative value never reaches the range check.
            If (Not (Mid(szStr, i, 1) Like "[0-9]")) Then Return (0) 'false
        Next i

        ' If this stage is reached, then it must be a numeric string
        Return (1) 'true
    End Function

    'Form load event @ start
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' grey out Stop button
        Button_STOP.Enabled = 0

        TextBox_CPU.Text = "0"
        TextBox_MB.Text = "0"
        TextBox_FAN1.Text = "0"
        TextBox_FAN2.Text = "0"

        ' Open device
        g_hMT = MT_Open(0)
        If (g_hMT = 0) Then    ' cannot open device
            ' Display error code
            szErrorCode = Hex(Err.LastDllError)
            szErrorCode = "MT_Open Error Code : " & szErrorCode
            MsgBox(szErrorCode)
            Exit Sub
        End If
    End Sub


    'Button start click handler
    Private Sub Button_START_Click(sender As Object, e As EventArgs) Handles Button_START.Click

        Dim bResult As Integer
        Dim str As String
        Dim nValue As Double

        'Check invalid input
        str = TextBox_CPU.Text
        If (str = "") Then
            MsgBox("Input CPU temp value")
            Exit Sub
        ElseIf (Not (IsDigits(str))) Then
            MsgBox("Input numerical value")
            Exit Sub
        End If
        nValue = Val(str)
        ' Keeps the value within 0 to 255 before it is stored.
        If (nValue > 255 Or nValue < 0) Then
            MsgBox("Input from 1 to 255")
            Exit Sub
        Else
            mstatus.temp.ucCPU = nValue
        End If
        str = TextBox_MB.Text
        If (str = "") Then
            MsgBox("Input MB temp value")
            Exit Sub
        ElseIf (Not (IsDigits(str))) Then
            MsgBox("Input numerical value")
            Exit Sub
        End If
        nValue = Val(str)
        If (nValue > 255 Or nValue < 0) Then
            MsgBox("Input from 1 to 255")
            Exit Sub
        Else
            mstatus.temp.ucMB = nValue
        End If

        'Update SMART status 
        If CheckBox_RRR.CheckState Then
            ' This branch assigns rather than ORs, so it must stay first: it resets every bit, and
            ' later steps only set or clear their own bit. For example, with RRR and SRC ticked
            ' the result is &H80 Or &H2000 = &H2080.
            mstatus.dwStatus = &H80 '(bit7: Raw read error rate)
        Else
            mstatus.dwStatus = &H0
        End If
        If CheckBox_TP.CheckState Then
            mstatus.dwStatus = mstatus.dwStatus Or &H100 '(bit8: Throughput performance)
        Else
            mstatus.dwStatus = mstatus.dwStatus And &HFFFFFEFF 'bit8 off
        End If
        If CheckBox_SUT.CheckState Then
            mstatus.dwStatus = mstatus.dwStatus Or &H200 '(bit9: Spin up time)
        Else
            mstatus.dwStatus = mstatus.dwStatus And &HFFFFFDFF 'bit9 off
        End If
        If CheckBox_RSC.CheckState Then
            mstatus.dwStatus = mstatus.dwStatus Or &H400 '(bit10: Reallocated sector count)
        Else
            mstatus.dwStatus = mstatus.dwStatus And &HFFFFFBFF 'bit10 off
        End If
        If CheckBox_SER.CheckState Then
            mstatus.dwStatus = mstatus.dwStatus Or &H800 '(bit11: Seek error rate)
        Else
            mstatus.dwStatus = mstatus.dwStatus And &HFFFFF7FF 'bit11 off
        End If
        If CheckBox_STP.CheckState Then
            mstatus.dwStatus = mstatus.dwStatus Or &H1000 '(bit12: Seek time performance)
        Else
            mstatus.dwStatus = mstatus.dwStatus And &HFFFFEFFF 'bit12 off
        End If
        If CheckBox_SRC.CheckState Then
            mstatus.dwStatus = mstatus.dwStatus Or &H2000 '(bit13: Spin retry count)
        Else
            mstatus.dwStatus = mstatus.dwStatus And &HFFFFDFFF 'bit13 off
        End If

        ' Start simulation
        bResult = MT_SimulateAlarm(g_hMT, mstatus, True) 'True:SMART On / False:Off
        If (bResult <> 0) Then
            ' Buttons switch only on success, so a failed start leaves Start enabled for a retry.
            Button_START.Enabled = 0
            Button_STOP.Enabled = 1
        Else
            'Display error code
            szErrorCode = Hex(Err.LastDllError)
            szErrorCode = "MT_SimulateAlarm Error Code : " & szErrorCode
            MsgBox(szErrorCode)
        End If
    End Sub

    'Button Stop click handler
    Private Sub Button_STOP_Click(sender As Object, e As EventArgs) Handles Button_STOP.Click
        Dim bResult As Integer
        ' Stop sends a fresh MTSTATUS with False. mstatus is left as the last Start set it.
        Dim status As New MTSTATUS

        'Set SMART in MTSTATUS with False status
        bResult = MT_SimulateAlarm(g_hMT, status, False) ' False: SMART off

        'check result
        If (bResult = 0) Then ' fail
            'Display error code
            szErrorCode = Hex(Err.LastDllError)
            szErrorCode = "MT_SimulateAlarm Error Code : " & szErrorCode
            MsgBox(szErrorCode)
        Else    ' pass
            Button_START.Enabled = 1
            Button_STOP.Enabled = 0
        End If
    End Sub

    'Button EXIT click handler
    Private Sub Button_EXIT_Click(sender As Object, e As EventArgs) Handles Button_EXIT.Click
        ' Close device
        MT_Close(g_hMT)
        End
    End Sub


End Class
