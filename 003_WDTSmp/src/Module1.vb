Namespace WDTSmp
Module Module1

    ' NEW Structure
    Public Structure WDTVAL
        ''' <summary>
        ''' Native calls take this ByRef, so field order and types set the layout the DLL reads;
        ''' keep Byte then Int32.
        ''' </summary>
        Dim ucTimeOut As Byte
        Dim dwTickCount As Int32
    End Structure

    ' DOWN OR POS / TimeOut 
    Public Const WDT_RESET As Short = &H0
    Public Const WDT_POL As Short = &H10      ' WDT Mode - Pulse Pos/Neg 80ms
    Public Const WDT_POH As Short = &H20      ' WDT Mode - Pulse Pos/Ne2 80ms
    Public Const WDT_SCI As Short = &H30      ' WDT SCI Mode - Tri color LED Support
    Public Const WDT_NONE As Short = &HFF


    Declare Function MT_Open Lib "MTDLL.DLL" (ByRef pv As Integer) As Integer
    Declare Function MT_Close Lib "MTDLL.DLL" (ByVal hMT As Integer) As Boolean
    Declare Function MT_SetWDT Lib "MTDLL.DLL" (ByVal hMT As Integer, ByRef pwdt As WDTVAL) As Boolean

    Declare Function MT_StartWDT Lib "MTDLL.DLL" (ByVal hMT As Integer, ByRef pwdt As WDTVAL) As Boolean
    Declare Function MT_StopWDT Lib "MTDLL.DLL" (ByVal hMT As Integer) As Boolean

    Declare Function MT_TickWDT Lib "MTDLL.DLL" (ByVal hMT As Integer, ByRef pwdt As WDTVAL) As Boolean
    ''' <summary>
    ''' Mode constants are Short but all fit this Byte.
    ''' </summary>
    Declare Function MT_SetWDTMode Lib "MTDLL.DLL" (ByVal hMT As Integer, ByVal ucMode As Byte) As Boolean

    ''' <summary>
    ''' Milliseconds as Integer: negative after about 24.8 days, wraps after about 49.7.
    ''' </summary>
    Declare Function GetTickCount Lib "kernel32" () As Integer

End Module
End Namespace
