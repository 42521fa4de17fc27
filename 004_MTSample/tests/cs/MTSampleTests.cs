/*
 * Tests the MTSample form against a temporary board file. The constructor writes the board, shows
 * the form and clicks Open, and Dispose clicks Close before deleting the file. Tests click buttons
 * by control name and compare label text. The monitoring tests pump messages with WaitFor because
 * their results arrive after the click returns.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Xunit;

namespace MTSample
{
    public class MTSampleTests : IDisposable
    {
        readonly string board = Path.GetTempFileName();
        readonly MTSample form;

        public MTSampleTests()
        {
            // Invariant culture makes voltages format with a dot, as in 3.3120.
            Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture;
            File.WriteAllText(board, "CPU=45\nMB=38\nFAN1=2400\nFAN2=2300\nV33=3312\nV5=5040\nV5SB=5020\nV1_5=1510\nSLED=4\nL1=2\nL2=7\n");
            Environment.SetEnvironmentVariable("MTDLL_BOARD", board);
            form = new MTSample();
            form.Show();
            Click("BTN_OPEN");
        }

        public void Dispose()
        {
            Click("BTN_CLOSE");
            form.Dispose();
            File.Delete(board);
        }

        T Ctl<T>(string name) where T : Control => (T)form.Controls.Find(name, true)[0];
        string Text(string name) => Ctl<Control>(name).Text;
        void Click(string name) => Ctl<Button>(name).PerformClick();

        /// <summary>
        /// Pumps the message queue every 10 ms for up to 5 s, then checks the condition one last
        /// time, so a result that arrives late is still seen.
        /// </summary>
        static bool WaitFor(Func<bool> condition)
        {
            var sw = Stopwatch.StartNew();
            while (!condition() && sw.ElapsedMilliseconds < 5000)
            {
                Application.DoEvents();
                Thread.Sleep(10);
            }
            return condition();
        }

        [Fact]
        public void OpenAndClose()
        {
            Assert.Equal("Function : MT_Open - TRUE", Text("STC_RETURN"));
            Click("BTN_CLOSE");
            Assert.Equal("Function : MT_Close - TRUE", Text("STC_RETURN"));
            Assert.Equal(0, form.m_hMT);
        }

        [Fact]
        public void NoBoardShowsOpensErrorCode()
        {
            Click("BTN_CLOSE");
            File.Delete(board);
            Click("BTN_OPEN");
            Assert.Equal("Function : MT_Open - FALSE Err code 00000002", Text("STC_RETURN"));
        }

        [Fact]
        public void EventParametersMarshalWithTheirReservedWordsInline()
        {
            // 36 bytes of fields, then the 15 reserved words.
            Assert.Equal(96, System.Runtime.InteropServices.Marshal.SizeOf(typeof(EVTPARAM)));
        }

        [Fact]
        public void TemperatureAndFans()
        {
            Click("BTN_GET_TMP");
            Click("BTN_GET_FAN");
            Assert.Equal(new[] { "45", "38", "2400", "2300" }, new[] { Text("STC_CPUTEMP"), Text("STC_MBTEMP"), Text("STC_FAN1"), Text("STC_FAN2") });
        }

        [Fact]
        public void VoltagesInVoltsAndNAForAMissingRail()
        {
            Click("BTN_GET_VLT");
            // Millivolts are shown as volts to four places, so 3312 becomes 3.3120. V12 has no
            // board line and shows N/A.
            Assert.Equal(new[] { "3.3120", "5.0400", "N/A", "5.0200", "1.5100" },
                new[] { Text("STC_V33"), Text("STC_V5"), Text("STC_V12"), Text("STC_V5SB"), Text("STC_V15") });
        }

        [Fact]
        public void LedCodeNamesAndSetFromTheCombo()
        {
            Click("BTN_GET_LED");
            // Board codes 4 and 2 show as SLED_RED and SLED_BLINK2, while L2's code 7 has no name
            // and shows ---.
            Assert.Equal(new[] { "SLED_RED", "L1:SLED_BLINK2", "L2:---" }, new[] { Text("STC_SLED"), Text("STC_LED1"), Text("STC_LED2") });
            Ctl<ComboBox>("COMBO_LED").Text = "SLED_BLINK1";
            Click("BTN_SET_LED");
            Click("BTN_GET_LED");
            // Setting SLED_BLINK1 from the combo writes SLED=1, and all three readings then show
            // SLED_BLINK1.
            Assert.Equal(new[] { "SLED_BLINK1", "L1:SLED_BLINK1", "L2:SLED_BLINK1" }, new[] { Text("STC_SLED"), Text("STC_LED1"), Text("STC_LED2") });
            Assert.Contains("SLED=1\n", File.ReadAllText(board));
        }

        void StartMonitoring(string cpuTh1)
        {
            Ctl<TextBox>("EDIT_HMSCAN").Text = "1";
            Ctl<TextBox>("EDIT_CPUTH1").Text = cpuTh1;
            Click("BTN_MONSTART");
            Assert.Equal("Function : MT_StartMonitoringEx - TRUE", Text("STC_RETURN"));
        }

        [Fact]
        public void MonitoringMessagesReachTheFormsOwnWindow()
        {
            Ctl<CheckBox>("CHK_STATUS_MSG").Checked = true;
            StartMonitoring("60");
            // A CPU threshold of 60 is above the board's 45, so no alarm fires and the status
            // messages fill the monitoring labels with 45 and 38.
            Assert.True(WaitFor(() => Text("STC_MON_CPU") == "45"));
            Assert.Equal("38", Text("STC_MON_MB"));
            Click("BTN_MONSTOP");
            Assert.Equal("Function : MT_StopMonitoring - TRUE", Text("STC_RETURN"));
        }

        // Starts monitoring with message boxes on, and returns the first box it shows.
        string FirstAlarm(string cpuTh1)
        {
            var texts = new List<string>();
            using (var timer = new System.Windows.Forms.Timer { Interval = 20 })
            {
                timer.Tick += (s, e) =>
                {
                    // Finds open forms whose type is named MessageBoxForm, reads each one's
                    // private msgbox_text field by reflection and closes it.
                    foreach (var box in Application.OpenForms.Cast<Form>().Where(f => f.GetType().Name == "MessageBoxForm").ToList())
                    {
                        texts.Add((string)box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box));
                        box.Close();
                    }
                };
                timer.Start();
                Ctl<CheckBox>("CHK_MSGDLG").Checked = true;
                StartMonitoring(cpuTh1);
                WaitFor(() => texts.Count > 0);
                Click("BTN_MONSTOP");
            }
            // Returns null if no box appeared within WaitFor's 5 s.
            return texts.FirstOrDefault();
        }

        [Fact]
        public void OnlyTheFirstThresholdCrossingIsShown()
        {
            Ctl<TextBox>("EDIT_MBTH1").Text = "30";
            // CPU 45 crosses 40 and MB 38 crosses 30, yet the first box must be the CPU message.
            Assert.Equal("CPU temp is over th1.\n", FirstAlarm("40"));
        }

        [Fact]
        public void SimulatedSmartAlarmIsShown()
        {
            File.AppendAllText(board, "SIM_ALARM=1\nSIM_CPU=50\nSIM_MB=40\nSIM_STATUS=0x80\n");
            // The appended SIM_ lines drive a simulated alarm. With the CPU threshold at 60, above
            // both CPU values, the first box is the SMART message.
            Assert.Equal("SMART undr threshold. attribute name: Raw Read Error Rate.\n", FirstAlarm("60"));
        }
    }
}
