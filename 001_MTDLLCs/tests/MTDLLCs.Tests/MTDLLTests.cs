/*
 * Tests MTDLL against a temporary board file. Each test instance writes KEY=value lines, points
 * MTDLL_BOARD at the file and deletes the file on Dispose. The read tests check the parsed values,
 * and the set tests check the text written back. The failure test checks the zero or false result
 * together with the last Win32 error code.
 */
using System;
using System.IO;
using System.Runtime.InteropServices;
using System.Threading;
using Xunit;

namespace MTDLLCs
{
    public class MTDLLTests : IDisposable
    {
        readonly string board = Path.GetTempFileName();
        readonly MTDLL mtdll = new MTDLL();

        public MTDLLTests()
        {
            File.WriteAllText(board, "CPU=45\nMB=38\nFAN1=2400\nFAN2=2300\nV33=3312\nV5=5040\nDI=0x05\nDIO_DIR=0x0F\n");
            Environment.SetEnvironmentVariable("MTDLL_BOARD", board);
        }

        public void Dispose() => File.Delete(board);

        [Fact]
        public void ReadsTheBoard()
        {
            int h = mtdll.Open();
            Assert.NotEqual(0, h);
            var temp = new TEMPVAL();
            var fan = new FANSPEED();
            var vol = new VOLTAGEEX { lVExt = new int[15] };
            byte di = 0, dir = 0;
            Assert.True(mtdll.Temp_Get(h, ref temp));
            Assert.True(mtdll.FanSpeed_Get(h, ref fan));
            Assert.True(mtdll.VolEx_Get(h, ref vol));
            Assert.True(mtdll.Dio_Get(h, ref di));
            Assert.True(mtdll.DioDirection_Get(h, ref dir));
            Assert.Equal((45, 38, 2400, 2300), (temp.ucCPU, temp.ucMB, fan.usFan1, fan.usFan2));
            // The board has no V12 line, so that rail is expected as int.MinValue.
            Assert.Equal((3312, 5040, int.MinValue), (vol.lV33, vol.lV5, vol.lV12));
            Assert.Equal((0x05, 0x0F), (di, dir));
            Assert.True(mtdll.Close(h));
        }

        [Fact]
        public void SetsAreWrittenToTheBoard()
        {
            int h = mtdll.Open();
            var led = new LEDSTATUS { ucSLED = Define.SLED_ON, ucReserved = new byte[13] };
            Assert.True(mtdll.Led_Set(h, ref led));
            led = new LEDSTATUS { ucReserved = new byte[13] };
            Assert.True(mtdll.Led_Get(h, ref led));
            // Setting SLED_ON and then reading into a fresh struct must give 255, the same value
            // that appears in the file as SLED=255.
            Assert.Equal(255, led.ucSLED);
            Assert.True(mtdll.Dio_Set(h, 0xA5));
            Assert.True(mtdll.DioDirection_Set(h, 0xF0));
            string text = File.ReadAllText(board);
            Assert.Contains("SLED=255\n", text);
            Assert.Contains("DO=0xA5\n", text);
            Assert.Contains("DIO_DIR=0xF0\n", text);
            mtdll.Close(h);
        }

        [Fact]
        public void TickCountCountsMilliseconds()
        {
            int start = mtdll.TickCount();
            Thread.Sleep(100);
            // A 100 ms sleep must move the count forward by 90 to 1000, which leaves room for
            // timer granularity and slow runs.
            Assert.InRange(mtdll.TickCount() - start, 90, 1000);
        }

        [Fact]
        public void FailuresGiveErrorCodes()
        {
            int h = mtdll.Open();
            // Closing first makes the handle stale, so the next call must fail with code 9.
            // Deleting the board then makes Open return zero with code 2.
            mtdll.Close(h);
            var temp = new TEMPVAL();
            Assert.False(mtdll.Temp_Get(h, ref temp));
            Assert.Equal(9, Marshal.GetLastWin32Error());
            File.Delete(board);
            Assert.Equal(0, mtdll.Open());
            Assert.Equal(2, Marshal.GetLastWin32Error());
        }
    }
}
