/*
 * Declares value types that carry hardware-monitoring data across the managed/native boundary: fan
 * speeds, voltages, switch and LED states, temperatures, clock and run times, watchdog settings,
 * and event and monitor settings. None of the structs has a StructLayout attribute, so each uses
 * the C# default of sequential layout. Fields are marshaled in declaration order with natural
 * alignment padding, so reordering or inserting a field changes the native layout. MarshalAs
 * attributes fix the native width of fields, and ByValArray fields are copied inline with
 * SizeConst elements. The types share no state and have no methods; they only nest, as MTSTATUS
 * embeds TEMPVAL and FANSPEED.
 */
using System;

/// <summary>
/// Two unsigned 16-bit fan readings, four bytes in all; MONITORPARAM's usFan1th and usFan2th use
/// the same width for their fan thresholds.
/// </summary>
public struct FANSPEED
        {
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U2)]
            public System.UInt16 usFan1;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U2)]
            public System.UInt16 usFan2;
        }
    /// <summary>
    /// Eight signed 32-bit readings make 32 bytes; VOLTAGEEX begins with the same eight fields in
    /// the same order, so both structs share that prefix layout.
    /// </summary>
    public struct VOLTAGE
        {
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lVCore;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lV33;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lV5;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lV12;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lVM12;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lVM5;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lV5SB;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lVBat;
        }
    /// <summary>
    /// The twelve named Int32 readings plus the inline lVExt block give 27 Int32 values, 108 bytes
    /// in all.
    /// </summary>
    public struct VOLTAGEEX
        { 
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lVCore;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lV33;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lV5;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lV12;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lVM12;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lVM5;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lV5SB;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lVBat;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lV1_5;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lV1_8;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lV1_05;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lV3VSB;
            /// <summary>
            /// Copied inline as 15 Int32 (60 bytes). A default-constructed struct leaves this array
            /// null, so assign a new Int32[15] before the struct is passed out.
            /// </summary>
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst = 15)]
            public System.Int32[] lVExt;
        }
    /// <summary>
    /// The dwSW bit flags followed by 15 reserved UInt32 make a 64-byte struct.
    /// </summary>
    public struct SwitchStatus
        {
            /* 0:OFF 1:ON */
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U4)]
            public System.UInt32 dwSW; /* Not Available Bit = 1*/
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst = 15)]
            public System.UInt32[] dwReserved;
        }
    /// <summary>
    /// Three status bytes plus 13 reserved bytes make 16 bytes. The listed byte codes match the
    /// SLED_ values in MtdllConst, which also defines SLED_GREEN and SLED_RED that are not listed
    /// here.
    /// </summary>
    public struct LEDSTATUS
        { /* LED ON=0xFF OFF=0x00 SYSTEM=0x0F BLINK1=0x01 BLINK2=0x02 NotSupport=0xFE*/
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
            public System.Byte ucSLED;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
            public System.Byte ucL1;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
            public System.Byte ucL2;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray,SizeConst =13)]
            public System.Byte[] ucReserved;
        }

    /// <summary>
    /// No MarshalAs on the scalar fields. Each Boolean goes as a 4-byte Win32 BOOL, and each Char as
    /// one byte under the default Ansi character set. nReserve is copied inline as 15 UInt32.
    /// </summary>
    public struct EVTPARAM
        {
            public System.Boolean bThermEnable;		/* Thermal Event Enable/Disable */
            public System.Boolean bDcinEnable;		/* DCIN Event Enable/Disable */
            public System.Char cUThThrem1;		/* Upper Threshold CPU Temperature (1*10C) */
            public System.Char cUThThrem2;		/* Upper Threshold MB Temperature (1*10C) */
            public System.Char cUThThrem3;		/* Upper Threshold LTemp Temperature (1*10C) */
            public System.Char cLThThrem1;		/* Lower Threshold CPU Temperature (1*10C) */
            public System.Char cLThThrem2;		/* Lower Threshold MB Temperature (1*10C) */
            public System.Char cLThThrem3;		/* Lower Threshold LTemp Temperature (1*10C)  */
            /// <summary>
            /// After 8 bytes of Booleans and six one-byte thresholds, nUThVlt sits at offset 14 and
            /// nLThVlt at 16. Two padding bytes then follow, so hWnd starts at offset 20.
            /// </summary>
            public System.Int16 nUThVlt;		/* Upper Threshold Voltage (1*0.1mV) */
            public System.Int16 nLThVlt;		/* Lower Threshold Voltage (1*0.1mV) */
            /// <summary>
            /// hWnd and hEvt are fixed 4-byte Int32 values here, unlike the IntPtr handles in
            /// MONITORPARAM, so this layout does not change with process bitness.
            /// </summary>
            public System.Int32 hWnd;			/* Window Handle */
            public System.UInt32 uiEvtMsg;		/* Windows Message */
            public System.Boolean bEventLog;		/* Event Log Eable=1/Disable=0 */
            public System.Int32 hEvt;			/* Event Handle */
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst = 15)]
            public System.UInt32[] nReserve;		/* Reserved Area */
        }

    /// <summary>
    /// hEvent and hMonitorStop are IntPtr, which is 4 bytes in a 32-bit process and 8 in a 64-bit
    /// one, so this struct's size and later field offsets depend on the process bitness.
    /// </summary>
    public struct MONITORPARAM
        {
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
            public System.Byte ucCPUth1;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
            public System.Byte ucCPUth2;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
            public System.Byte ucMBth1;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
            public System.Byte ucMBth2;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U2)]
            public System.UInt16 usFan1th;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U2)]
            public System.UInt16 usFan2th;
            public System.IntPtr hEvent; /* Event HANDLE */
            /// <summary>
            /// hWnd is marshaled as a full 8-byte integer whatever the process bitness.
            /// </summary>
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I8)]
            public System.Int64 hWnd; /* 8 Bytes */
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U4)]
            public System.UInt32 uiMess; /* 4 Bytes */
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U4)]
            public System.UInt32 uiMessStatus; /* 4 Bytes */
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.UInt32 lScanIntervalHWM; /* 4 Bytes */
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.UInt32 lScanIntervalSMART; /* 4 Bytes */
            public System.IntPtr hMonitorStop;      /* MonitorThreadStop Event Handle */
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
            public System.Int32 lSIOMutexWait; /* 4 Bytes */

            /// <summary>
            /// bEventLog is the last field and, with no MarshalAs, goes as a 4-byte BOOL just like
            /// the Booleans in EVTPARAM.
            /// </summary>
            public System.Boolean bEventLog;		/* Event Log Eable=1/Disable=0 */
        }

    /// <summary>
    /// Seven single bytes with no padding between them. Per the field comments, ucDay holds the
    /// weekday and ucDate the day of the month, and the year fits in one byte, so it ranges from 0
    /// to 255.
    /// </summary>
    public struct RTCTIME
        {
            public Byte ucSec;		/* 秒 */
            public Byte ucMinute;	/* 分 */
            public Byte ucHour;		/* 時 */
            public Byte ucDay;		/* 曜日 */
            public Byte ucDate;		/* 日 */
            public Byte ucMonth;	/* 月 */
            public Byte usYear;	/* 年 */
        }
    /// <summary>
    /// Three Int16 temperatures and an Int16 error code make 8 bytes, so nErrCode always travels in
    /// the same struct as the readings it qualifies.
    /// </summary>
    public struct THERMTEMPVAL
        {
            public System.Int16 nTherm1;
            public System.Int16 nTherm2;
            public System.Int16 nTherm3;
            public System.Int16 nErrCode;
        }

    /// <summary>
    /// Despite the uc prefix, each field is a 4-byte Int32, so the struct is 12 bytes and the hour
    /// count is not limited to a byte's range.
    /// </summary>
    public struct RUNTIME
    {
        public System.Int32 ucSec;		/* 秒 */
        public System.Int32 ucMinute;	/* 分 */
        public System.Int32 ucHour;		/* 時 */
    }
    /// <summary>
    /// Both fields express one period in different units, with ticks = milliseconds / 128. So 512
    /// ms is 4 ticks, and the 65536 ms top value is 512 ticks.
    /// </summary>
    public struct WDTVAL
        {
            /* [in/out]TimeOut Value[msec] (Watchdog Timer Kick Cycle Time)
	                             Pass the Number of milliseconds in increments of
				                 128. (e.g. 128, 256, 384, 512, ... 65408, 65536) */
            public System.Int32 dwTimeOut;

            /* [in/out]Watchdog Tick Value[1tick = 128msec] */
            public System.Int32 dwTickOut;
        }
    public struct TEMPVAL
        {
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
            public System.Byte ucCPU;
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
            public System.Byte ucMB;
        }
    /// <summary>
    /// temp, fan and systime have no access modifier and so are private, yet they still take part
    /// in the marshaled layout in declaration order.
    /// </summary>
    public struct MTSTATUS
        {
            /// <summary>
            /// With no MarshalAs, this bool marshals as a 4-byte BOOL, so the embedded TEMPVAL
            /// starts at offset 4.
            /// </summary>
            public bool bSmart; /*      TRUE:SMART OK FALSE:SMART NG  */
            TEMPVAL temp;
            FANSPEED fan;
            /// <summary>
            /// Test these bits with the MtdllConst flags. For example, dwStatus &amp; 0x10
            /// (FAN1_TH) being nonzero marks fan 1 over its limit, and 0x40 (SMART_TH) marks a
            /// S.M.A.R.T attribute value not equal to its threshold.
            /// </summary>
            public Int32 dwStatus;      /* Over Limit Bit = 1    */
            SYSTEMTIME systime;
            /// <summary>
            /// hMonitorThread and hEV are Int32 handles, 4 bytes wide whatever the process bitness.
            /// </summary>
            public Int32 hMonitorThread;/* HWMonitor Thread Handle */
            public Int32 dwScanCount;    /* Scan Count */
            public bool bRTCInit;       /* RTC Reset Status */
            public Int32 hEV;            /*  Event Handle */
        }
