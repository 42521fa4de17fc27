/*
 * Exposes a native library's hardware calls (LEDs, temperature, voltage, fan speed, switch status,
 * monitoring and watchdog) as public instance methods. Each method forwards its arguments to one
 * P/Invoke import and returns the native result unchanged. The int that Open returns is what the
 * other calls take as hMT, and Close takes it back. The class keeps no state, so keeping that
 * value and ordering the calls is up to the caller.
 */
using MTDLLCs;
using System.Runtime.InteropServices;

namespace MTDLLCs
{
    public class MTDLL
    {

        /// <summary>
        /// SetLastError = true makes the runtime save the native error code after each call, so a
        /// false result can be followed by Marshal.GetLastWin32Error to read the cause.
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
        static extern bool MT_GetVoltage(int hMT, ref VOLTAGE vol);

        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_GetVoltageEx(int hMT, ref VOLTAGEEX volex, int pv);

        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_GetFanSpeed(int hMT, ref FANSPEED fan);

        [DllImport("MTDLL.dll", SetLastError = true)]        
        static extern bool MT_GetSwitchStatus(int hMT, ref SwitchStatus sw, int pv);

        /// <summary>
        /// Here MONITORPARAM goes by value, so changes the native side makes are not copied back;
        /// the Ex import below takes it by ref instead.
        /// </summary>
        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_StartMonitoring(int hMT, MONITORPARAM mon);

        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_StartMonitoringEx(int hMT, ref MONITORPARAM mon, int pv);

        [DllImport("MTDLL.dll", SetLastError = true)]
        static extern bool MT_StopMonitoring(int hMT);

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
        /// GetTickCount gives milliseconds since system start; as int it turns negative after about
        /// 24.9 days, but the difference of two readings is still the elapsed time for shorter
        /// intervals.
        /// </summary>
        [DllImport("kernel32.dll", SetLastError = true)]
        static extern int GetTickCount();
        
        public int Open()
        {
            // The trailing pv argument is passed as 0 here and in every wrapper below that has
            // one, so callers cannot set it.
            return MT_Open(0);
        }

        public bool Close(int hMT)
        {
            return MT_Close(hMT);
        }

        public bool Led_Get(int hMT, ref LEDSTATUS led)
        {
            // Passing led by ref lets the native call fill the caller's struct in place; the bool
            // only reports the outcome.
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

        public bool Monitor_Start(int hMT, MONITORPARAM mon)
        {
            // Use MonitorEx_Start when the caller needs to see values the native side writes into
            // mon.
            return MT_StartMonitoring(hMT, mon);
        }

        public bool MonitorEx_Start(int hMT, ref MONITORPARAM mon)
        {
            return MT_StartMonitoringEx(hMT, ref mon, 0);
        }

        public bool Monitor_Stop(int hMT)
        {
            return MT_StopMonitoring(hMT);
        }

        public bool SwitchStatus_Get(int hMT, ref SwitchStatus sw)
        {
            return MT_GetSwitchStatus(hMT, ref sw, 0);
        }

        public bool Wdt_Set(int hMT, ref WDTVAL wdt)
        {
            return MT_SetWDT(hMT, ref wdt);
        }

        public bool Wdt_SetMode(int hMT, byte btMode)
        {
            // btMode is forwarded without any range check.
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
        /// Needs no handle; for example readings of 400 and 1000 mean 600 ms passed.
        /// </summary>
        public int TickCount()
        {
            return GetTickCount();
        }

        public bool Temp_Get(int hMT, ref TEMPVAL temp)
        {
            return MT_GetTemp(hMT, ref temp);
        }

        public bool Vol_Get(int hMT, ref VOLTAGE vol)
        {
            return MT_GetVoltage(hMT, ref vol);
        }

        public bool VolEx_Get(int hMT, ref VOLTAGEEX vol)
        {
            return MT_GetVoltageEx(hMT, ref vol, 0);
        }
    }
}
