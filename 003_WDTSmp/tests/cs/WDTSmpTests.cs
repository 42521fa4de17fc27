/*
 * Tests the WDTSmp watchdog form against a temporary board file whose WDT and WDT_MODE lines show
 * the watchdog's state. Each test builds and shows the form, fills the input boxes with Fill, and
 * clicks Start through ClickStart. ClickStart's timer lets the test read controls and the board,
 * and press buttons, while the loop started by the click is still running. Labels and messages
 * follow the thread culture, which is set to en-US here unless a test changes it before Open.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Threading;
using System.Windows.Forms;
using Xunit;

namespace WDTSmp
{
    public class WDTSmpTests : IDisposable
    {
        readonly string board = Path.GetTempFileName();
        WDTSmp form;

        public WDTSmpTests()
        {
            File.WriteAllText(board, "WDT=stopped\n");
            Environment.SetEnvironmentVariable("MTDLL_BOARD", board);
            Thread.CurrentThread.CurrentCulture = new CultureInfo("en-US");
        }

        public void Dispose()
        {
            form?.Dispose();
            File.Delete(board);
        }

        WDTSmp Open()
        {
            form = new WDTSmp();
            form.Show();
            return form;
        }

        /// <summary>
        /// Searches all nested controls and takes the first match, so a missing name throws.
        /// </summary>
        T Ctl<T>(string name) where T : Control => (T)form.Controls.Find(name, true)[0];
        string Return => Ctl<TextBox>("EDIT_RETURN").Text;
        string BoardText => File.ReadAllText(board);

        void Fill(string timeout, string interval, string count, string mode = "WDT_RESET")
        {
            Ctl<TextBox>("EDIT_TIMEOUT").Text = timeout;
            Ctl<TextBox>("EDIT_TICKINT").Text = interval;
            Ctl<TextBox>("EDIT_TICKCNT").Text = count;
            Ctl<ComboBox>("CB_MODE").Text = mode;
        }

        // Clicks Start WDT; while its clear loop runs, whileRunning is called every 20 ms with the
        // milliseconds since the click, and clicks a stop button to end it.
        void ClickStart(Action<int> whileRunning)
        {
            int started = Environment.TickCount;
            // The timer is started before the click because PerformClick does not return until the
            // loop ends. The using block then disposes the timer.
            using (var t = new System.Windows.Forms.Timer { Interval = 20 })
            {
                t.Tick += (s, e) =>
                {
                    whileRunning(Environment.TickCount - started);
                    // After 10 s the timer presses Stop by itself, so a condition that never comes
                    // true cannot hang the test.
                    if (Environment.TickCount - started > 10000) Ctl<Button>("BTN_WDTSTOP").PerformClick();
                };
                t.Start();
                Ctl<Button>("BTN_WDTSTART").PerformClick();
            }
        }

        [Fact]
        public void ClearingKeepsTheWatchdogFromFiring()
        {
            string state = null;
            Open();
            Fill("1", "100", "0");
            ClickStart(ms =>
            {
                // 1500 ms is past the 1 s timeout, so a board that still shows running proves the
                // 100 ms clears kept the watchdog alive; a count of 0 does not end clearing.
                if (ms <= 1500) return;
                state = BoardText;
                Ctl<Button>("BTN_WDTSTOP").PerformClick();
            });
            Assert.Contains("WDT=running", state);
            Assert.Equal("WDT was stopped", Return);
            Assert.True(Ctl<Button>("BTN_WDTSTART").Enabled);
            Assert.Contains("WDT=stopped", BoardText);
        }

        [Fact]
        public void TickLimitRunsOutAndTheWatchdogFires()
        {
            var counts = new List<string>();
            string message = null;
            Open();
            Fill("1", "50", "3", "WDT_SCI");
            ClickStart(ms =>
            {
                string count = Ctl<TextBox>("EDIT_TICKCNT").Text;
                // Each distinct count shown is recorded once, so the list captures the countdown
                // 3, 2, 1, 0 from the 3-tick limit.
                if (!counts.Contains(count)) counts.Add(count);
                if (count == "0" && message == null) message = Return;
                // Stop is pressed once the board shows the watchdog fired. By then the board must
                // also hold WDT_MODE=0x30 for WDT_SCI.
                if (BoardText.Contains("WDT=fired")) Ctl<Button>("BTN_WDTSTOP").PerformClick();
            });
            Assert.Equal(new[] { "3", "2", "1", "0" }, counts);
            Assert.Equal("The tick count value was exceeded. After the time-out value passes, the system resets.", message);
            Assert.Contains("WDT_MODE=0x30", BoardText);
        }

        [Fact]
        public void StopTickEndsClearingAndTheWatchdogFires()
        {
            Open();
            Fill("1", "100", "0");
            // Tick Stop is pressed on the first tick where it is enabled, which ends clearing
            // while the watchdog stays armed.
            ClickStart(ms => { if (Ctl<Button>("BTN_TICKSTOP").Enabled) Ctl<Button>("BTN_TICKSTOP").PerformClick(); });
            Assert.Equal("Stop tick clear signal.After the time-out value passes, the system resets.", Return);
            Assert.True(Ctl<Button>("BTN_WDTSTOP").Enabled);
            // Polls up to 100 times at 20 ms, two seconds in all, for the 1 s timeout to fire.
            for (int i = 0; i < 100 && !BoardText.Contains("WDT=fired"); i++) Thread.Sleep(20);
            Assert.Contains("WDT=fired", BoardText);
        }

        [Fact]
        public void ExitStopsTheWatchdogAndClosesTheDevice()
        {
            Open();
            Fill("5", "100", "0");
            ClickStart(ms => { if (!form.IsDisposed) Ctl<Button>("BTN_EXIT").PerformClick(); });
            Assert.Contains("WDT=stopped", BoardText);
            // Wdt_Stop on the form's old handle must fail, which shows that Exit closed the
            // device.
            Assert.False(new MTDLLCs.MTDLL().Wdt_Stop(form.m_hMT));
        }

        [Theory]
        [InlineData("NONE", "0xFF")]
        [InlineData("WDT_RESET", "0x00")]
        [InlineData("WDT_POL", "0x10")]
        [InlineData("WDT_POH", "0x20")]
        [InlineData("WDT_SCI", "0x30")]
        public void ModeEntriesMapToTheDriversModes(string mode, string code)
        {
            Open();
            Fill("5", "100", "0", mode);
            ClickStart(ms => Ctl<Button>("BTN_WDTSTOP").PerformClick());
            Assert.Contains("WDT_MODE=" + code + "\n", BoardText);
        }

        /// <summary>
        /// Validation rejects bad input before the watchdog starts. A non-numeric timeout such as
        /// 1a gets the range message, and a count beyond int range gets the positive-value message.
        /// The interval message contains an ideographic space (U+3000), which must match exactly.
        /// </summary>
        [Theory]
        [InlineData("", "100", "0", "WDT_RESET", "Input timeout value")]
        [InlineData("0", "100", "0", "WDT_RESET", "Input timeout value from 1 to 255")]
        [InlineData("256", "100", "0", "WDT_RESET", "Input timeout value from 1 to 255")]
        [InlineData("1a", "100", "0", "WDT_RESET", "Input timeout value from 1 to 255")]
        [InlineData("5", "", "0", "WDT_RESET", "Input tick interval value")]
        [InlineData("5", "-1", "0", "WDT_RESET", "Input tick interval\u3000positive value")]
        [InlineData("5", "100", "", "WDT_RESET", "Input Tick count value")]
        [InlineData("5", "100", "-1", "WDT_RESET", "Input Tick count positive value")]
        [InlineData("5", "100", "99999999999", "WDT_RESET", "Input Tick count positive value")]
        [InlineData("5", "100", "0", "", "Specify operation when timeup")]
        public void InputChecks(string timeout, string interval, string count, string mode, string message)
        {
            Open();
            Fill(timeout, interval, count, mode);
            Ctl<Button>("BTN_WDTSTART").PerformClick();
            Assert.Equal(message, Return);
            // The board still showing stopped proves that no rejected input started the watchdog.
            Assert.Contains("WDT=stopped", BoardText);
        }

        [Fact]
        public void JapaneseUnderJaJP()
        {
            // The culture is switched before Open, so the form is built under ja-JP.
            Thread.CurrentThread.CurrentCulture = new CultureInfo("ja-JP");
            Open();
            Assert.Equal("WDT開始", Ctl<Button>("BTN_WDTSTART").Text);
            Fill("", "100", "0");
            Ctl<Button>("BTN_WDTSTART").PerformClick();
            Assert.Equal("タイムアウト値を入力してください", Return);
        }

        [Fact]
        public void EnglishLabelsElsewhere()
        {
            Open();
            Assert.Equal("Start WDT", Ctl<Button>("BTN_WDTSTART").Text);
            Assert.Equal("Time out value", Ctl<GroupBox>("Frame_TIMEOUT").Text);
        }

        [Fact]
        public void NoBoardShowsOpensErrorCodeAndStartIsOff()
        {
            // Without the board file, Open fails when the form opens, so the form shows code 2 and
            // disables Start.
            File.Delete(board);
            Open();
            Assert.Equal("MT_Open : errcode 00000002", Return);
            Assert.False(Ctl<Button>("BTN_WDTSTART").Enabled);
        }
    }
}
