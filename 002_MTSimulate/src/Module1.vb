Module Module1

    ' The driver's declarations that Form1 calls, as 004's Module1 declares them.

    Public Structure TEMPVAL
        Dim ucCPU As Byte
        Dim ucMB As Byte
    End Structure

    Public Structure FANSPEED
        Dim usFan1 As Short
        Dim usFan2 As Short
    End Structure

    Public Structure SYSTEMTIME
        Dim wYear As Short
        Dim wMonth As Short
        Dim wDayOfWeek As Short
        Dim wDay As Short
        Dim wHour As Short
        Dim wMinute As Short
        Dim wSecond As Short
        Dim wMilliseconds As Short
    End Structure

    Public Structure MTSTATUS
        Dim bSmart As Integer
        Dim temp As TEMPVAL
        Dim fan As FANSPEED
        Dim dwStatus As Integer
        Dim systime As SYSTEMTIME
        Dim hMonitorThread As Integer
        Dim dwScanCount As Integer
        Dim bRTCInit As Integer
        Dim hEV As Integer
    End Structure

    Declare Function MT_Open Lib "MTDll.DLL" (ByRef pv_Renamed As Integer) As Integer
    Declare Function MT_Close Lib "MTDll.DLL" (ByVal hMT As Integer) As Boolean
    Declare Function MT_SimulateAlarm Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef pStatus As MTSTATUS, ByVal bAlarm As Boolean) As Integer
End Module
