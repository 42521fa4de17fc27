' Declares the constants, fixed-layout structures and Declare entry points that let VB code call
' the native MTDll.DLL library. Structures go ByRef, so the library gets a pointer to a marshaled
' copy, and changes are copied back on return. Field order and types set the binary layout, so
' they must stay in step with the library. Most entry points take an Integer hMT, the type MT_Open
' returns, and return a Boolean marshaled as a 4-byte Win32 BOOL. Structures with fixed arrays
' need Initialize run before use so the array exists.
Option Strict Off
Option Explicit On

Namespace MTSample
Module Module1

    ''' <summary>
    ''' WM_USER is the Windows base for application-defined window messages. The s suffix makes the
    ''' literal a Short, so adding an Integer below widens the result to Integer.
    ''' </summary>
    Public Const WM_USER As Short = &H400s

    ''' <summary>
    ''' Offsets from WM_USER (1024) give 1034, 1035 and 1036 for these three codes, which stay clear
    ''' of system message numbers.
    ''' </summary>
    Public Const WM_RECV_STAT As Integer = WM_USER + 10
    Public Const WM_RECV_ERR As Integer = WM_USER + 11
    Public Const WM_RECV_EVT As Integer = WM_USER + 12

    Public Structure TEMPVAL
        Dim ucCPU As Byte
        Dim ucMB As Byte
    End Structure

    Public Structure THERMTEMPVAL
        Dim nTherm1 As Short
        Dim nTherm2 As Short
        Dim nTherm3 As Short
        Dim nErrCode As Short
    End Structure

    Public Structure FANSPEED
        Dim usFan1 As Short
        Dim usFan2 As Short
    End Structure

    Public Structure VOLTAGE
        Dim lVCore As Integer
        Dim lV33 As Integer
        Dim lV5 As Integer
        Dim lV12 As Integer
        Dim lVM12 As Integer
        Dim lVM5 As Integer
        Dim lV5SB As Integer
        Dim lVBat As Integer
    End Structure

    Public Structure VOLTAGEEX
        Dim lVCore As Integer
        Dim lV33 As Integer
        Dim lV5 As Integer
        Dim lV12 As Integer
        Dim lVM12 As Integer
        Dim lVM5 As Integer
        Dim lV5SB As Integer
        Dim lVBat As Integer
        Dim lV1_5 As Integer
        Dim lV1_8 As Integer
        Dim lV1_05 As Integer
        Dim lV3VSB As Integer
        ''' <summary>
        ''' MarshalAs ByValArray flattens the array inline after lV3VSB, so SizeConst fixes how many
        ''' Integers the marshaled structure holds.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14), VBFixedArray(14)> Dim lVExt() As Integer

        ''' <summary>
        ''' A new VOLTAGEEX has lVExt set to Nothing, so this must run before the structure is
        ''' marshaled. ReDim with 14 gives an upper bound of 14.
        ''' </summary>
        Public Sub Initialize()
            ReDim lVExt(14)
        End Sub
    End Structure

    Public Structure LEDSTATUS
        Dim ucSLED As Byte
        Dim ucL1 As Byte
        Dim ucL2 As Byte
        ''' <summary>
        ''' The three single bytes come before this inline array, so ucReserved starts at byte
        ''' offset 3 in the marshaled layout.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12), VBFixedArray(12)> Dim ucReserved() As Byte

        Public Sub Initialize()
            ReDim ucReserved(12)
        End Sub
    End Structure

    Public Structure SwitchStatus
        Dim lSW As Integer
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14), VBFixedArray(14)> Dim lSWExt() As Integer

        Public Sub Initialize()
            ReDim lSWExt(14)
        End Sub
    End Structure

    ''' <summary>
    ''' The Integer fields named with a b prefix are 4 bytes wide, the same size as a Win32 BOOL.
    ''' The six Byte threshold fields pack together before the two Shorts.
    ''' </summary>
    Public Structure EVTPARAM
        Dim bThermEnable As Integer
        Dim bDcinEnable As Integer
        Dim cUThThrem1 As Byte
        Dim cUThThrem2 As Byte
        Dim cUThThrem3 As Byte
        Dim cLThThrem1 As Byte
        Dim cLThThrem2 As Byte
        Dim cLThThrem3 As Byte
        Dim nUThVlt As Short
        Dim nLThVlt As Short
        ''' <summary>
        ''' This hWnd is 32 bits wide, but g_hWnd is Int64. With Option Strict Off, assigning one to
        ''' the other compiles as an implicit narrowing, which throws OverflowException if the value
        ''' is outside Int32 range.
        ''' </summary>
        Dim hWnd As Integer
        Dim uiEvtMsg As Integer
        Dim bEventLog As Integer
        Dim hEvt As Integer
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15), VBFixedArray(15)> Dim nReserve() As Integer

        Public Sub Initialize()
            ReDim nReserve(15)
        End Sub
    End Structure

    ''' <summary>
    ''' The layout matches the Win32 SYSTEMTIME: eight 16-bit fields, 16 bytes in total.
    ''' </summary>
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

    Public Structure RTCTIME
        Dim ucSec As Byte
        Dim ucMinute As Byte
        Dim ucHour As Byte
        Dim ucDay As Byte
        Dim ucDate As Byte
        Dim ucMonth As Byte
        ''' <summary>
        ''' Byte limits this field to 0 through 255.
        ''' </summary>
        Dim usYear As Byte
    End Structure

    ''' <summary>
    ''' The mixed widths (IntPtr, Int64, UInt32) make padding and size depend on process bitness
    ''' through hEvent and hMonitorStop.
    ''' </summary>
    Public Structure MONITORPARAM
        Dim ucCPUth1 As Byte
        Dim ucCPUth2 As Byte
        Dim ucMBth1 As Byte
        Dim ucMBth2 As Byte
        Dim usFan1th As Short
        Dim usFan2th As Short
        Dim hEvent As IntPtr
        Dim hWnd As Int64
        Dim uiMess As UInt32
        Dim uiMessStatus As UInt32
        ''' <summary>
        ''' The U4 marshaling passes these signed Integers to the native side as unsigned 32-bit
        ''' values.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U4)> Dim lScanIntervalHWM As Integer
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U4)> Dim lScanIntervalSMART As Integer
        Dim hMonitorStop As IntPtr
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U4)> Dim lSIOMutexWait As Integer
        Dim bEventLog As Boolean
    End Structure

    ''' <summary>
    ''' temp, fan and systime are embedded inline in declaration order, so their layouts are part of
    ''' this one.
    ''' </summary>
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

    ''' <summary>
    ''' Typed Int64 so it can be stored in MONITORPARAM.hWnd without conversion.
    ''' </summary>
    Public g_hWnd As Int64

    ''' <summary>
    ''' These are Shorts, while LEDSTATUS.ucSLED is a Byte. Option Strict Off lets them be assigned
    ''' implicitly, and every value here, including &amp;HFF (255), fits in a Byte.
    ''' </summary>
    Public Const SLED_OFF As Short = &H0s
    Public Const SLED_ON As Short = &HFFs
    Public Const SLED_BLINK1 As Short = &H1s
    Public Const SLED_BLINK2 As Short = &H2s
    Public Const SLED_GREEN As Short = &H3s
    Public Const SLED_RED As Short = &H4s
    Public Const SLED_NOTSUPPORT As Short = &HF5s

    ''' <summary>
    ''' Sequential layout puts three padding bytes after ucTimeOut so dwTickCount sits on a 4-byte
    ''' boundary.
    ''' </summary>
    Public Structure WDTVAL
        Dim ucTimeOut As Byte
        Dim dwTickCount As Integer
    End Structure

    ''' <summary>
    ''' pv is passed by reference, so the library receives its address and can write back into it.
    ''' </summary>
    Declare Function MT_Open Lib "MTDll.DLL" (ByRef pv As Integer) As Integer
    Declare Function MT_Close Lib "MTDll.DLL" (ByVal hMT As Integer) As Boolean
    Declare Function MT_GetTemp Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef ptemp As TEMPVAL) As Boolean
    Declare Function MT_GetFanSpeed Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef pfan As FANSPEED) As Boolean
    Declare Function MT_GetVoltage Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef pvol As VOLTAGE) As Boolean
    Declare Function MT_GetVoltageEx Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef pvolex As VOLTAGEEX, ByRef pv As Integer) As Boolean
    Declare Function MT_GetLEDStatus Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef pled As LEDSTATUS, ByRef pv As Integer) As Boolean
    Declare Function MT_SetLEDStatus Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef pled As LEDSTATUS, ByRef pv As Integer) As Boolean
    Declare Function MT_StartMonitoringEx Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef pmon As MONITORPARAM, ByRef pv As Integer) As Boolean
    Declare Function MT_StopMonitoring Lib "MTDll.DLL" (ByVal hMT As Integer) As Boolean
    Declare Function MT_GetStatus Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef pMTStatus As MTSTATUS) As Boolean
    Declare Function MT_SimulateAlarm Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef pStatus As MTSTATUS, ByVal bAlarm As Boolean) As Integer
    Declare Function MT_GetVersion Lib "MTDll.DLL" (ByRef pdwMajorVer As Integer, ByRef pdwMinorVer As Integer) As Boolean

    Declare Function MT_SetWDT Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef pwdt As WDTVAL) As Boolean
    Declare Function MT_StartWDT Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef pwdt As WDTVAL) As Boolean
    Declare Function MT_StopWDT Lib "MTDll.DLL" (ByVal hMT As Integer) As Boolean
    Declare Function MT_TickWDT Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef pwdt As WDTVAL) As Boolean


    ''' <summary>
    ''' Windows file names are case-insensitive, so MTDLL.DLL and MTDll.DLL load the same library.
    ''' </summary>
    Declare Function MT_SetWDTMode Lib "MTDLL.DLL" (ByVal hMT As Integer, ByVal ucMode As Byte) As Boolean

    Declare Function MT_GetSwitchStatus Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef pSwitchStatus As SwitchStatus, ByRef pv As Integer) As Boolean

    'Control Dio status  
    Declare Function MT_GetDio Lib "MTDLL.DLL" (ByVal hMT As Integer, ByRef pucDIPort As Byte) As Boolean
    ''' <summary>
    ''' The output byte is passed by value, while MT_GetDio receives its byte by reference so the
    ''' library can write the input state into the caller's variable.
    ''' </summary>
    Declare Function MT_SetDio Lib "MTDLL.DLL" (ByVal hMT As Integer, ByVal ucDOPort As Byte) As Boolean
    Declare Function MT_GetDIODirection Lib "MTDLL.DLL" (ByVal hMT As Integer, ByRef pucDIODirection As Byte, ByRef pv As Integer) As Boolean
    Declare Function MT_SetDIODirection Lib "MTDLL.DLL" (ByVal hMT As Integer, ByVal ucDIODirection As Byte, ByRef pv As Integer) As Boolean

    'Control RS485 mode 
    Declare Function MT_CtrlRS485 Lib "MTDLL.DLL" (ByVal hMT As Integer, ByVal ucCtrl As Byte) As Boolean
    Declare Function MT_GetRS485Info Lib "MTDLL.DLL" (ByVal hMT As Integer, ByRef pucMode As Byte, ByRef pucCtrl As Byte, ByRef pv As Integer) As Boolean

    ''' <summary>
    ''' This group takes no hMT and passes only pointers to caller-owned variables.
    ''' </summary>
    Declare Function MT_GetThermTemp Lib "MTDll.DLL" (ByRef ptherm As THERMTEMPVAL) As Boolean
    Declare Function MT_GetDCInputVoltage Lib "MTDll.DLL" (ByRef pwVolt As Short) As Boolean
    ''' <summary>
    ''' Both arguments go by reference, so the library receives two byte addresses.
    ''' </summary>
    Declare Function MT_GetEEPLog Lib "MTDll.DLL" (ByRef pcLogData As Byte, ByRef pucSize As Byte) As Boolean


    ''' <summary>
    ''' The whole EVTPARAM, including the nReserve array, is marshaled, so Initialize must have been
    ''' called on it first.
    ''' </summary>
    Declare Function MT_SetDevEvent Lib "MTDll.DLL" (ByRef pevt As EVTPARAM) As Boolean
    Declare Function MT_GetSysErrFlg Lib "MTDll.DLL" (ByRef ucVal As Byte) As Boolean

    ''' <summary>
    ''' RTCTIME is marshaled in both directions around these calls, and dwWait is passed by value as
    ''' a 32-bit Integer.
    ''' </summary>
    Declare Function MT_RTC_SetTime Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef rtc As RTCTIME, ByVal dwWait As Integer) As Boolean
    Declare Function MT_RTC_GetTime Lib "MTDll.DLL" (ByVal hMT As Integer, ByRef rtc As RTCTIME, ByVal dwWait As Integer) As Boolean
End Module
End Namespace
