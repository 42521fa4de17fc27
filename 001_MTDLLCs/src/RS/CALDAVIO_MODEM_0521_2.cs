/*
 * A command-line tool that opens a handle from the native MTDll library, runs one command picked
 * from its arguments, prints the result or a hex error code, and then closes the handle. RS.Run
 * drives the flow: MT_Open has to succeed before any command runs, and MT_Close is called at the
 * end only when a handle was obtained. The commands are turning the status LED on or off, reading
 * the digital input port, writing the digital output port, and setting the RS485 control value and
 * then reading it back. MTDLL holds the P/Invoke declarations, the constants and the structs laid
 * out to match the native library.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MTDLLCs
{
    /// <summary>
    /// StandardModule marks this as a Visual Basic module, so its members can be called from VB
    /// code without naming the class. Run owns the whole lifetime of the driver handle. It opens
    /// the handle, runs exactly one command, then closes it.
    /// </summary>
    [StandardModule]
    internal sealed class RS
    {
        /// <summary>
        /// Run branches first on the argument count and then on the exact text of the first
        /// argument. Matching is case-sensitive, so "ledon" falls to the default message. No branch
        /// returns early, so every path reaches the close check at the end.
        /// </summary>
        [STAThread]
        public void Run(string[] args)
        {
            // These are passed by ref, so C# requires them to be assigned first. val1 receives the
            // DI port byte and val3 receives the RS485 mode byte.
            byte val1 = 0, val3 = 0;
            int hMT;
            // pv is passed by ref to several calls and reset to 0 before each one. Its value after
            // a call is never read here.
            int pv = 0;
            // new LEDSTATUS() leaves ucSLED, ucL1 and ucL2 at zero, and only ucSLED is set before
            // the call.
            MTDLL.LEDSTATUS pLEDStatus = new MTDLL.LEDSTATUS();

            // A return of zero means the open failed, and that value decides both the command
            // branch and the close at the end.
            hMT = MTDLL.MT_Open(ref pv);
            if (hMT != 0)
            {
                if (args.Length == 0)
                {
                    // No arguments gets the same message as an unknown command.
                    Console.WriteLine("Not supported option");
                }
                else if (args.Length == 1)
                {
                    switch (args[0])
                    {
                        case "LEDON":
                            // 255 is the same value as MTDLL.SLED_ON.
                            pLEDStatus.ucSLED = 255;
                            pv = 0;
                            if (MTDLL.MT_SetLEDStatus(hMT, ref pLEDStatus, ref pv) == false)
                            {
                                // LastDllError gives the Win32 error saved right after the failed
                                // call, which works because the import sets SetLastError.
                                // Conversion.Hex writes it without a prefix or padding, so 5
                                // prints "5" and 1450 prints "5AA".
                                String strMsg = Conversion.Hex(Information.Err().LastDllError);
                                strMsg = "MT_SetLEDStatus Error Code : " + strMsg;
                                Console.WriteLine(strMsg);
                            }
                            else
                            {
                                Console.WriteLine("LED ON");
                            }
                            break;
                        case "LEDOFF":
                            // A fresh struct makes every field zero, and 0 is the same value as
                            // MTDLL.SLED_OFF.
                            pLEDStatus = new MTDLL.LEDSTATUS();
                            pLEDStatus.ucSLED = 0;
                            pv = 0;
                            if (MTDLL.MT_SetLEDStatus(hMT, ref pLEDStatus, ref pv) == false)
                            {
                                String strMsg = Conversion.Hex(Information.Err().LastDllError);
                                strMsg = "MT_SetLEDStatus Error Code : " + strMsg;
                                Console.WriteLine(strMsg);
                            }
                            else
                            {
                                Console.WriteLine("LED OFF");
                            }
                            break;
                        case "DI":
                            // On success MT_GetDio writes the port byte into val1 through the ref.
                            if (MTDLL.MT_GetDio(hMT, ref val1) == false)
                            {
                                String strMsg = Conversion.Hex(Information.Err().LastDllError);
                                strMsg = "MT_GetDio Error Code : " + strMsg;
                                Console.WriteLine(strMsg);
                            }
                            else
                            {
                                // Hex output is not padded, so an input byte of 0x0F prints "DI :
                                // F".
                                Console.WriteLine("DI : " + Conversion.Hex(val1));
                            }
                            break;
                        default:
                            Console.WriteLine("Not supported option");
                            break;
                    }
                }
                else if (args.Length == 2)
                {
                    switch (args[0])
                    {
                        case "DO":
                            // The argument is parsed as hex without a prefix. "FF" gives 255 and
                            // "0f" gives 15. Text that is not hex, or a value above FF such as
                            // "1FF", prints "Not supported option", and MT_Close is still reached.
                            byte val2;
                            try { val2 = Convert.ToByte(args[1], 16); }
                            catch (Exception) { Console.WriteLine("Not supported option"); break; }
                            // The output byte is passed by value, and no readback follows.
                            if (MTDLL.MT_SetDio(hMT, val2) == false)
                            {
                                String strMsg = Conversion.Hex(Information.Err().LastDllError);
                                strMsg = "MT_SetDio Error Code : " + strMsg;
                                Console.WriteLine(strMsg);
                            }
                            else
                            {
                                // This echoes the requested value, not one read back from the
                                // device.
                                Console.WriteLine("Set DIO : " + Conversion.Hex(val2));
                            }
                            break;
                        case "RS485":
                            // The argument is parsed the same way as for DO, with the same
                            // message for bad or oversized hex.
                            byte val;
                            try { val = Convert.ToByte(args[1], 16); }
                            catch (Exception) { Console.WriteLine("Not supported option"); break; }
                            // Only if setting the control succeeds is the state read back, so a
                            // failed set prints a single error and no readback.
                            if (MTDLL.MT_CtrlRS485(hMT, val) == false)
                            {
                                String strMsg = Conversion.Hex(Information.Err().LastDllError);
                                strMsg = "MT_CtrlRS485 Error Code : " + strMsg;
                                Console.WriteLine(strMsg);
                            }
                            else
                            {
                                pv = 0;
                                // MT_GetRS485Info overwrites val with the control byte it reports,
                                // so the CTRL printed below comes from the device, not straight
                                // from the argument.
                                if (MTDLL.MT_GetRS485Info(hMT, ref val3, ref val, ref pv) == false)
                                {
                                    String strMsg = Conversion.Hex(Information.Err().LastDllError);
                                    strMsg = "MT_GetRS485Info Error Code : " + strMsg;
                                    Console.WriteLine(strMsg);
                                }
                                else
                                {
                                    // There is no space before "<CTRL>", so mode 1 and control 3
                                    // print "RS485: <MODE> 1<CTRL> 3".
                                    Console.WriteLine("RS485: <MODE> " + Conversion.Hex(val3) + "<CTRL> " + Conversion.Hex(val));
                                }
                            }
                            break;
                        default:
                            Console.WriteLine("Not supported option");
                            break;
                    }
                }
                else
                {
                    // Three or more arguments are rejected with the same message.
                    Console.WriteLine("Not supported option");
                }
            }
            else
            {
                // This is the failed-open path, so no command runs and hMT stays zero.
                String strMsg = Conversion.Hex(Information.Err().LastDllError);
                strMsg = "MT_open Error Code : " + strMsg;
                Console.WriteLine(strMsg);
            }

            // This check is what keeps MT_Close from being called with a zero handle after a
            // failed open.
            if (hMT != 0)
            {
                MTDLL.MT_Close(hMT);
            }
        }
    }

    /// <summary>
    /// Declarations for the native library. Every import sets SetLastError, which lets callers read
    /// the Win32 error through LastDllError after a false or zero result. ExactSpelling stops the
    /// runtime from searching for A or W suffixed entry points. Handles cross the boundary as a
    /// 32-bit int.
    /// </summary>
    [StandardModule]
    internal sealed class MTDLL
    {
        /// <summary>
        /// The three notification messages work out to 1034, 1035 and 1036.
        /// </summary>
        public const short WM_USER = 1024;                                     //* WM_USER  (0x0400) *
        public const int WM_RECV_STAT = WM_USER + 10;                         //* Recv Noti *
        public const int WM_RECV_ERR = WM_USER + 11;                          //* Recv Noti *
        public const int WM_RECV_EVT = WM_USER + 12;                          //* Recv Noti *

        //* LED STATUS *
        public const short SLED_OFF = 0;
        /// <summary>
        /// Run uses the literals 255 and 0, which equal SLED_ON and SLED_OFF.
        /// </summary>
        public const short SLED_ON = 255;
        public const short SLED_BLINK1 = 1;
        public const short SLED_BLINK2 = 2;
        public const short SLED_NOTSUPPORT = 245;

        //* WDT MODE *
        public const short WDT_RESET = 0x00;
        /// <summary>
        /// All WDT mode values fit in a byte, the type MT_SetWDTMode takes for ucMode.
        /// </summary>
        public const short WDT_POL = 0x10;
        public const short WDT_POH = 0x20;
        public const short WDT_SCI = 0x30;
        public const short WDT_NONE = 0xFF;

        //* Attribute *
        public const short RAW_READ_ERROR_RATE = 0x80;     //* 128 : Raw Read Error Rate          *
        /// <summary>
        /// Each attribute constant is a single distinct bit, from 0x80 up to 0x2000, and the
        /// largest, 8192, still fits in a short.
        /// </summary>
        public const short THROUGHPUT_PERFORMANCE = 0x100;     //* 256 : Throughput Performance       *
        public const short SPIN_UP_TIME = 0x200;     //* 512 : Spin Up Time                 *
        public const short REALLOCATED_SECTOR_COUNT = 0x400;     //* 1024 : Reallocated Sector Count    *
        public const short SEEK_ERROR_RATE = 0x800;     //* 2048 : Seek Error Rate             *
        public const short SEEK_TIME_PERFORMANCE = 0x1000;     //* 4096 : Seek Time Performance       *
        public const short SPIN_RETRY_COUNT = 0x2000;     //* 8192 : Spin Retry Count            *

        public static long g_hWnd;

        /// <summary>
        /// MT_Open fills pv through the ref, and Run resets pv to 0 afterwards without reading it.
        /// </summary>
        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern int MT_Open(ref int pv);

        /// <summary>
        /// A bool return is marshaled by default as a 4-byte Win32 BOOL, so any nonzero native
        /// result reads as true. Run treats false as failure.
        /// </summary>
        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_Close(int hMT);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetTemp(int hMT, ref TEMPVAL ptemp);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetFanSpeed(int hMT, ref FANSPEED pfan);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetVoltage(int hMT, ref VOLTAGE pvol);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetVoltageEx(int hMT, ref VOLTAGEEX pvolex, ref int pv);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetLEDStatus(int hMT, ref LEDSTATUS pled, ref int pv);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_SetLEDStatus(int hMT, ref LEDSTATUS pled, ref int pv);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_StartMonitoringEx(int hMT, ref MONITORPARAM pmon, ref int pv);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_StopMonitoring(int hMT);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetStatus(int hMT, ref MTSTATUS pMTStatus);

        /// <summary>
        /// This one returns a plain int rather than bool, and bAlarm goes out as a 4-byte BOOL.
        /// </summary>
        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern int MT_SimulateAlarm(int hMT, ref MTSTATUS pStatus, bool bAlarm);

        /// <summary>
        /// MT_GetVersion takes no handle and fills both version numbers through refs.
        /// </summary>
        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetVersion(ref int pdwMajorVer, ref int pdwMinorVer);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_SetWDT(int hMT, ref WDTVAL pwdt);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_StartWDT(int hMT, ref WDTVAL pwdt);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_StopWDT(int hMT);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_TickWDT(int hMT, ref WDTVAL pwdt);

        [DllImport("MTDLL.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_SetWDTMode(int hMT, byte ucMode);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetSwitchStatus(int hMT, ref SwitchStatus pSwitchStatus, ref int pv);

        /// <summary>
        /// MT_GetDio and MT_SetDio carry the port as one byte, so eight bits each way.
        /// </summary>
        [DllImport("MTDLL.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetDio(int hMT, ref byte pucDIPort);

        [DllImport("MTDLL.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_SetDio(int hMT, byte ucDOPort);

        [DllImport("MTDLL.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetDIODirection(int hMT, ref byte pucDIODirection, ref int pv);

        [DllImport("MTDLL.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_SetDIODirection(int hMT, byte ucDIODirection, ref int pv);

        [DllImport("MTDLL.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_CtrlRS485(int hMT, byte ucCtrl);

        [DllImport("MTDLL.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetRS485Info(int hMT, ref byte pucMode, ref byte pucCtrl, ref int pv);

        /// <summary>
        /// This call and the next four take no handle argument.
        /// </summary>
        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetThermTemp(ref THERMTEMPVAL ptherm);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetDCInputVoltage(ref short pwVolt);

        /// <summary>
        /// Both parameters are single bytes passed by ref, so only the address of one byte goes out
        /// for pcLogData.
        /// </summary>
        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetEEPLog(ref byte pcLogData, ref byte pucSize);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_SetDevEvent(ref EVTPARAM pevt);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_GetSysErrFlg(ref byte ucVal);

        /// <summary>
        /// The RTC calls take a handle, the RTCTIME by ref and a 32-bit wait value.
        /// </summary>
        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_RTC_SetTime(int hMT, ref RTCTIME rtc, int dwWait);

        [DllImport("MTDll.DLL", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern bool MT_RTC_GetTime(int hMT, ref RTCTIME rtc, int dwWait);

        /// <summary>
        /// GetTickCount returns milliseconds since the system started. Declared as int, readings
        /// above int.MaxValue, which come after about 24.8 days, come out negative.
        /// </summary>
        [DllImport("kernel32", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        public static extern int GetTickCount();

        /// <summary>
        /// Twelve int readings followed by 14 inline ints make a 104-byte native block. ByValArray
        /// inlines the array, and the marshaled size follows SizeConst, not the length of the
        /// managed array.
        /// </summary>
        public struct VOLTAGEEX                            //* voltage value (from M/B sensor) *
        {
            public int lVCore;                                 //* +CPU power                      *
            public int lV33;                                   //* +3.3V                           *
            public int lV5;                                    //* +5.0V                           *
            public int lV12;                                   //* +12V                            *
            public int lVM12;                                  //* -12V                            *
            public int lVM5;                                   //* -5.0V                           *
            public int lV5SB;                                  //* +5.0SB                          *
            public int lVBat;                                  //* VBAT(+3.3V)                     *
            public int lV1_5;                                 //* [MBM5]  I/O Power (+1.5V)       *
            public int lV1_8;                                 //* [MBM5]   DDR2/DDR3 Power(+1.8V) *
            public int lV1_05;                                //* [MBM5]  North Bridge 1.05V      *
            public int lV3VSB;                                //* [MBM5]  +3.3 standby            *
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 14)]
            [VBFixedArray(14)]
            public int[] lVExt;

            public void Initialize()
            {
                lVExt = new int[15];
            }

        }

        /// <summary>
        /// Three bytes plus 12 inline reserved bytes make a 15-byte native block with byte
        /// alignment.
        /// </summary>
        public struct LEDSTATUS
        {
            public byte ucSLED;                                //* System Status LED      *
            public byte ucL1;                                  // not use 
            public byte ucL2;                                  // not use 
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 12)]
            [VBFixedArray(12)]
            public byte[] ucReserved;                          //* for Future             *


            public void Initialize()
            {
                ucReserved = new byte[13];
            }
        }
        /// <summary>
        /// One int plus 14 inline ints make 60 bytes.
        /// </summary>
        public struct SwitchStatus
        {
            public int lSW;                                    //* Front Panel Switch Status *
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 14)]
            [VBFixedArray(14)]
            public int[] lSWExt;                               //* for Future                *

            public void Initialize()
            {
                lSWExt = new int[15];
            }

        }
        /// <summary>
        /// In the sequential layout the two shorts end at offset 18, two padding bytes follow, and
        /// hWnd starts at 20. nReserve runs from 36 to 96. The BOOL-style fields are int, so false
        /// is 0.
        /// </summary>
        public struct EVTPARAM
        {
            public int bThermEnable;            //* Note: Must be FALSE *
            public int bDcinEnable;             //* Note: Must be FALSE *
            public byte cUThThrem1;            //* Note: Must be 0     *
            public byte cUThThrem2;            //* Note: Must be 0     *
            public byte cUThThrem3;            //* Note: Must be 0     *
            public byte cLThThrem1;            //* Note: Must be 0     *
            public byte cLThThrem2;            //* Note: Must be 0     *
            public byte cLThThrem3;            //* Note: Must be 0     *
            public short nUThVlt;              //* Note: Must be 0     *
            public short nLThVlt;              //* Note: Must be 0     *
            public int hWnd;                   //* Window Handle       *
            public int uiEvtMsg;               //* Event message       *
            public int bEventLog;              //* Note: Must be FALSE *
            public int hEvt;                   //* Note: Must be 0     *
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 15)]
            [VBFixedArray(15)]
            public int[] nReserve;                 //* for Future          *

            public void Initialize()
            {
                nReserve = new int[16];
            }
        }

        // 以下の構造体はDLLで定義されている構造体に対応しています.

        public struct FANSPEED
        {
            /// <summary>
            /// Two shorts make a 4-byte block.
            /// </summary>
            public short usFan1;                               //* CPU Fan1      *
            public short usFan2;                               //* CPU Fan2      *
        }

        public struct MONITORPARAM
        {
            public byte ucCPUth1;                              //* CPU Temp.Threshold1 *
            public byte ucCPUth2;                              //* CPU Temp.Threshold2 *
            public byte ucMBth1;                               //* MB Temp.Threshold1  *
            public byte ucMBth2;                               //* MB Temp.Threshold2  *
            public short usFan1th;                            //* CPU Fan1th          *
            public short usFan2th;                           //* CPU Fan2th          *
            /// <summary>
            /// IntPtr fields are 4 or 8 bytes depending on process bitness, while hWnd is a long
            /// and always 8 bytes, so the field offsets change with bitness.
            /// </summary>
            public IntPtr hEvent;                              //* Event handle        *
            public long hWnd;                                  //* Winodw handle       *
            public uint uiMess;                               //* Windows Message     *
            public uint uiMessStatus;                  //* Windows Message     *
            [MarshalAs(UnmanagedType.U4)]
            public int lScanIntervalHWM;            //* basic select timeout*
            [MarshalAs(UnmanagedType.U4)]
            public int lScanIntervalSMART;          //* (lScanIntervalHWM * lScanIntervalSMART)[HDD] * 5 Sec [CPU]
            public IntPtr hMonitorStop;            //* Stopイベント用ハンドル (内部目的用,使用禁止) *
            [MarshalAs(UnmanagedType.U4)]
            public int lSIOMutexWait;               //* 温度吸い上げ排他用 *
            /// <summary>
            /// A bool field is marshaled as a 4-byte BOOL by default.
            /// </summary>
            public bool bEventLog;                 //* Windows Event Log *
        }

        /// <summary>
        /// TEMPVAL and FANSPEED are embedded inline. With padding, fan sits at offset 6, dwStatus
        /// at 12, systime at 16, and the four trailing ints end the 48-byte block.
        /// </summary>
        public struct MTSTATUS
        {
            public int bSmart;            //SMARTの状態
            public TEMPVAL temp;          //温度情報
            public FANSPEED fan;          //ファン回転数情報
            public int dwStatus;          //各種ステータス
            public SYSTEMTIME systime;    //システム時刻
            public int hMonitorThread;    //モニタスレッドハンドル
            public int dwScanCount;       //HWMスキャンカウント
            public int bRTCInit;          //RTCの時間を設定しているか
            public int hEV;             //事象登録データパターン
        }

        /// <summary>
        /// Seven single bytes, so usYear can only hold 0 to 255.
        /// </summary>
        public struct RTCTIME
        {
            public byte ucSec;
            public byte ucMinute;
            public byte ucHour;
            public byte ucDay;
            public byte ucDate;
            public byte ucMonth;
            public byte usYear;
        }

        /// <summary>
        /// Eight shorts, 16 bytes, in the field order of the Win32 SYSTEMTIME.
        /// </summary>
        public struct SYSTEMTIME
        {
            public short wYear;
            public short wMonth;
            public short wDayOfWeek;
            public short wDay;
            public short wHour;
            public short wMinute;
            public short wSecond;
            public short wMilliseconds;
        }

        /// <summary>
        /// Each temperature is a single byte, so readings range from 0 to 255.
        /// </summary>
        public struct TEMPVAL
        {
            public byte ucCPU;                                //* CPU Temparature    *
            public byte ucMB;                                 //* MB Temparature     *
        }

        /// <summary>
        /// Four shorts make an 8-byte block.
        /// </summary>
        public struct THERMTEMPVAL
        {
            public short nTherm1;
            public short nTherm2;
            public short nTherm3;
            public short nErrCode;
        }

        /// <summary>
        /// The same first eight fields as VOLTAGEEX, 32 bytes, without the extended readings.
        /// </summary>
        public struct VOLTAGE                              //* voltage value       *
        {
            public int lVCore;                                 //* +CPU power          *
            public int lV33;                                   //* +3.3V               *
            public int lV5;                                    //* +5.0V               *
            public int lV12;                                   //* +12V                *
            public int lVM12;                                  //* -12V                *
            public int lVM5;                                   //* -5.0V               *
            public int lV5SB;                                  //* +5.0SB              *
            public int lVBat;                                  //* VBAT(+3.3V)         *
        }

        /// <summary>
        /// The sequential layout puts three padding bytes after ucTimeOut, so dwTickCount sits at
        /// offset 4 and the struct is 8 bytes.
        /// </summary>
        public struct WDTVAL
        {
            public byte ucTimeOut;
            public int dwTickCount;
        }

    }
}
