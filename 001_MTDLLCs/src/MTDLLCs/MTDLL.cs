/*
 * Wraps the native MTDLL.dll exports and Kernel32 GetTickCount behind public instance methods that
 * forward their arguments unchanged. Open yields the int handle from MT_Open, which every other
 * native-backed method takes as hMT, so Open must come first and Close, which hands the handle to
 * MT_Close, comes last. Native calls that have a trailing pv parameter always receive 0 for it.
 * Results come back through the bool return and the ref arguments, through which the native side
 * reads and writes the caller's variables.
 */
using System;
using System.Runtime.InteropServices;

namespace MTDLLCs
{
    public class MTDLL
    {
        /// <summary>
        /// SetLastError makes the runtime keep the error code set by each call, readable with
        /// Marshal.GetLastWin32Error right after a false or unexpected return.
        /// </summary>
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern int MT_Open(int pv);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_Close(int hMT);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_GetLEDStatus(int hMT, ref LEDSTATUS led, int pv);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_SetLEDStatus(int hMT, ref LEDSTATUS led, int pv);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_GetTemp(int hMT, ref TEMPVAL temp);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_GetVoltageEx(int hMT, ref VOLTAGEEX volex, int pv);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_GetDio(int hMT, ref byte pucDoPort);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_SetDio(int hMT, byte pucDoPort);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_GetDIODirection(int hMT, ref byte pucDoPort, int pv);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_SetDIODirection(int hMT, byte pucDoPort, int pv);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_GetFanSpeed(int hMT, ref FANSPEED fan);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_SetWDT(int hMT, ref WDTVAL wdt);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_SetWDTMode(int hMT, byte btMode);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_TickWDT(int hMT, ref WDTVAL wdt);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_StartWDT(int hMT, ref WDTVAL wdt);
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_StopWDT(int hMT);
        /// <summary>
        /// Milliseconds since system start, a DWORD read into Int32: it turns negative after
        /// 2,147,483,647 ms, about 24.9 days, and wraps to zero after about 49.7 days.
        /// </summary>
        [DllImport("Kernel32.dll", SetLastError = true)]
        static extern Int32 GetTickCount();

        public int Open()
        {
            return MT_Open(0);
        }

        public bool Close(int hMT)
        {
            return MT_Close(hMT);            
        }

        /// <summary>
        /// led is passed by ref, so whatever the native call writes lands in the caller's variable;
        /// its ucReserved array is marshalled as 13 bytes.
        /// </summary>
        public bool Led_Get(int hMT, ref LEDSTATUS led)
        {
            return MT_GetLEDStatus(hMT, ref led, 0);
        }

        public bool Led_Set(int hMT, ref LEDSTATUS led)
        {
            return MT_SetLEDStatus(hMT, ref led, 0);
        }

        public bool FanSpeed_Get(int hMT, ref FANSPEED fan)
        {
            return MT_GetFanSpeed(hMT, ref fan);
        }

        public bool Wdt_Set(int hMT, ref WDTVAL wdt)
        {
            return MT_SetWDT(hMT, ref wdt);
        }

        public bool Wdt_SetMode(int hMT, byte btMode)
        {
            return MT_SetWDTMode(hMT, btMode);
        }

        public bool Wdt_Start(int hMT, ref WDTVAL wdt)
        {
            return MT_StartWDT(hMT, ref wdt);
        }

        public bool Wdt_Stop(int hMT)
        {
            return MT_StopWDT(hMT);
        }

        public bool Wdt_Tick(int hMT, ref WDTVAL wdt)
        {
            return MT_TickWDT(hMT, ref wdt);
        }

        /// <summary>
        /// Elapsed time survives the wrap if computed as later minus earlier in C#'s default
        /// unchecked int arithmetic: earlier 2,147,483,640 and later -2,147,483,646 give 10 ms.
        /// </summary>
        public int TickCount()
        {
            return GetTickCount();
        }

        public bool Temp_Get(int hMT, ref TEMPVAL temp)
        {
            return MT_GetTemp(hMT, ref temp);
        }

        public bool VolEx_Get(int hMT, ref VOLTAGEEX vol)
        {
            return MT_GetVoltageEx(hMT, ref vol, 0);
        }

        public bool Dio_Get(int hMT, ref byte dioPort)
        {
            return MT_GetDio(hMT, ref dioPort);
        }

        /// <summary>
        /// Unlike Dio_Get, the port value goes by value, so nothing is written back to the caller.
        /// </summary>
        public bool Dio_Set(int hMT, byte dioPort)
        {
            return MT_SetDio(hMT, dioPort);
        }
        
        public bool DioDirection_Get(int hMT, ref byte dioDirection)
        {
            return MT_GetDIODirection(hMT, ref dioDirection, 0);
        }

        public bool DioDirection_Set(int hMT, byte dioDirection)
        {
            return MT_SetDIODirection(hMT, dioDirection, 0);
        }
    }
}
