/*
 * Makes each device call once and prints its return value with any data it filled in. Open comes
 * first, then the LED, fan, temperature, voltage and digital I/O calls, then the tick count, and
 * Close comes last. Every call after Open uses the handle Open returned, except TickCount, so
 * nothing else runs if Open fails.
 */
using System;
using System.Runtime.InteropServices;
using MTDLLCs;

namespace Example
{
    /// <summary>
    /// Example of the MTDLLCs library: opens the device, makes each call once, prints what comes
    /// back and closes the device.
    /// </summary>
    class Program
    {
        static void Main()
        {
            MTDLL mtdll = new MTDLL();
            int hMT = mtdll.Open();
            // A zero handle means Open failed, and its error code is printed as eight hex digits,
            // so code 2 prints 00000002.
            if (hMT == 0)
            {
                Console.WriteLine("Open : errcode {0:X8}", Marshal.GetLastWin32Error());
                return;
            }

            LEDSTATUS led = new LEDSTATUS();
            led.ucReserved = new byte[13];
            led.ucSLED = Define.SLED_ON;
            Console.WriteLine("Led_Set : {0}", mtdll.Led_Set(hMT, ref led));
            // The read uses a fresh struct, so the SLED value printed comes from Led_Get and not
            // from the value set above.
            led = new LEDSTATUS();
            led.ucReserved = new byte[13];
            Console.WriteLine("Led_Get : {0} SLED {1}", mtdll.Led_Get(hMT, ref led), led.ucSLED);

            FANSPEED fan = new FANSPEED();
            Console.WriteLine("FanSpeed_Get : {0} Fan1 {1} Fan2 {2}", mtdll.FanSpeed_Get(hMT, ref fan), fan.usFan1, fan.usFan2);

            TEMPVAL temp = new TEMPVAL();
            Console.WriteLine("Temp_Get : {0} CPU {1} MB {2}", mtdll.Temp_Get(hMT, ref temp), temp.ucCPU, temp.ucMB);

            VOLTAGEEX vol = new VOLTAGEEX();
            vol.lVExt = new int[15];
            Console.WriteLine("VolEx_Get : {0} 3.3V {1} 5V {2} 12V {3}", mtdll.VolEx_Get(hMT, ref vol), vol.lV33, vol.lV5, vol.lV12);

            byte dio = 0;
            // Dio_Set writes the output byte while Dio_Get reads the input byte, so the printed
            // value need not be 0F.
            Console.WriteLine("Dio_Set : {0}", mtdll.Dio_Set(hMT, 0x0F));
            Console.WriteLine("Dio_Get : {0} {1:X2}", mtdll.Dio_Get(hMT, ref dio), dio);

            byte dir = 0;
            Console.WriteLine("DioDirection_Set : {0}", mtdll.DioDirection_Set(hMT, 0xF0));
            Console.WriteLine("DioDirection_Get : {0} {1:X2}", mtdll.DioDirection_Get(hMT, ref dir), dir);

            Console.WriteLine("TickCount : {0}", mtdll.TickCount());
            Console.WriteLine("Close : {0}", mtdll.Close(hMT));
        }
    }
}
