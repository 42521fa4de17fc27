/*
 * Runs the RS command-line sample against a temporary board file and compares its console output
 * and the file's text. Run swaps Console.Out for a StringWriter and restores it in finally, so a
 * run that throws does not leave later output captured.
 */
using System;
using System.IO;
using Xunit;

namespace MTDLLCs
{
    public class RSTests : IDisposable
    {
        readonly string board = Path.GetTempFileName();

        public RSTests()
        {
            File.WriteAllText(board, "DI=0x05\nDO=0x00\nRS485_MODE=0x01\nRS485_CTRL=0x00\nSLED=0\n");
            Environment.SetEnvironmentVariable("MTDLL_BOARD", board);
        }

        public void Dispose() => File.Delete(board);

        static string Run(params string[] args)
        {
            var output = new StringWriter();
            var console = Console.Out;
            Console.SetOut(output);
            try { new RS().Run(args); }
            finally { Console.SetOut(console); }
            // TrimEnd drops the trailing newline, so each test compares a single bare line.
            return output.ToString().TrimEnd();
        }

        [Fact]
        public void LedOnAndOff()
        {
            Assert.Equal("LED ON", Run("LEDON"));
            Assert.Contains("SLED=255\n", File.ReadAllText(board));
            Assert.Equal("LED OFF", Run("LEDOFF"));
            Assert.Contains("SLED=0\n", File.ReadAllText(board));
        }

        [Fact]
        public void DigitalInputsInHex()
        {
            Assert.Equal("DI : 5", Run("DI"));
        }

        [Fact]
        public void DigitalOutputIsSet()
        {
            // Lowercase hex is accepted and echoed back in uppercase.
            Assert.Equal("Set DIO : 3C", Run("DO", "3c"));
            Assert.Contains("DO=0x3C\n", File.ReadAllText(board));
        }

        [Fact]
        public void Rs485ControlIsSetAndReadBack()
        {
            // The board has RS485_MODE=0x01, so setting control 2 prints mode 1 and the control
            // value read back, and writes RS485_CTRL=0x02.
            Assert.Equal("RS485: <MODE> 1<CTRL> 2", Run("RS485", "2"));
            Assert.Contains("RS485_CTRL=0x02\n", File.ReadAllText(board));
        }

        [Theory]
        [InlineData()]
        [InlineData("DI", "1", "2")]
        [InlineData("ledon")]
        [InlineData("DI", "1")]
        public void UnsupportedOptions(params string[] args)
        {
            Assert.Equal("Not supported option", Run(args));
        }

        [Fact]
        public void NoBoardPrintsOpensErrorCode()
        {
            File.Delete(board);
            Assert.Equal("MT_open Error Code : 2", Run("DI"));
        }
    }
}
