/*
 * A Windows Forms front end that drives a watchdog timer through the MTDLL wrapper. The
 * constructor opens a device handle and swaps in English labels when needed. The start handler
 * validates the three text boxes and the mode, then calls Wdt_Set, Wdt_SetMode and Wdt_Start in
 * that order. It then stays inside a loop that sends Wdt_Tick at the chosen interval. That loop
 * pumps messages with Application.DoEvents, so the stop, tick-stop and exit handlers run while it
 * is still active and end it by clearing the shared m_bLoop flag.
 */
using System;
using System.Linq;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace WDTSmp
{
    public partial class WDTSmp : Form
    {
        MTDLLCs.MTDLL mtdll_lib = new MTDLLCs.MTDLL();
        /// <summary>
        /// Handle returned by Open; 0 means the open failed, and the stop and exit handlers skip
        /// the library calls in that case.
        /// </summary>
        public int m_hMT;
        /// <summary>
        /// Shared flag: true while the start handler's tick loop runs, and set false by the other
        /// button handlers to end that loop.
        /// </summary>
        public bool m_bLoop;
        public int m_ErrCode;
        /// <summary>
        /// Culture name read once at startup; every message is shown in English unless this is
        /// exactly "ja-JP".
        /// </summary>
        public string g_OSLang;

        /// <summary>
        /// コンストラクタ
        /// </summary>
        public WDTSmp()
        {
            InitializeComponent();

            // Both stay disabled until a start succeeds; the start handler enables them.
            BTN_WDTSTOP.Enabled = false;
            BTN_TICKSTOP.Enabled = false;

            g_OSLang = System.Globalization.CultureInfo.CurrentCulture.Name;
            // The designer texts are Japanese, so any other culture name, for example "en-US" or
            // plain "ja", gets these English replacements.
            if (g_OSLang != "ja-JP")
            {
                Label_Mode.Text = "Specify operation when timeup.";
                Frame_TIMEOUT.Text = "Time out value";
                Label_TIMEOUT.Text = "Specify WDT timeout value.";
                Frame_TICKINTVAL.Text = "Tick interval";
                Label_TICKINTVAL.Text = "Specify clear signal interval.";
                Frame_TICKNUM.Text = "Number of Tick";
                Label_TICKNUM.Text = "Specify upper limit of clear signal count.";
                Label_RETURN.Text = "Return value/Message";
                BTN_WDTSTART.Text = "Start WDT";
                BTN_WDTSTOP.Text = "Stop WDT";
                BTN_TICKSTOP.Text = "Stop Tick";
                BTN_EXIT.Text = "Exit";
            }

            m_hMT = mtdll_lib.Open();
            if (m_hMT == 0)
            {
                // Formatted as eight hex digits, so code 5 shows as "errcode 00000005"; disabling
                // start keeps the zero handle away from the WDT calls.
                m_ErrCode = Marshal.GetLastWin32Error();
                EDIT_RETURN.Text = "MT_Open : " + String.Format("errcode {0:X8}", m_ErrCode);
                BTN_WDTSTART.Enabled = false;
            }
        }

        /// <summary>
        /// WDTを開始ボタンのイベント処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void BTN_WDTSTART_Click(object sender, EventArgs e)
        {
            WDTVAL WDT = new WDTVAL();
            int tickval;
            int tickcount;
            bool bUseTickup = false;
            string Item;

            //WDTSTART処理//

            //タイムアウト値
            Item = EDIT_TIMEOUT.Text;
            if (Item == "")
            {
                if (g_OSLang != "ja-JP")
                {
                    EDIT_RETURN.Text = "Input timeout value";
                }
                else
                {
                    EDIT_RETURN.Text = "タイムアウト値を入力してください";
                }
                return;
            }
            // Text that is not a whole number in Int32 range fails the parse and gets the range
            // message. tickcount holds the timeout first and is reused for the tick count, so it
            // must be stored in WDT before that reuse.
            if (!int.TryParse(Item, out tickcount) || tickcount < 1 || tickcount > 255)
            {
                if (g_OSLang != "ja-JP")
                {
                    EDIT_RETURN.Text = "Input timeout value from 1 to 255";
                }
                else
                {
                    EDIT_RETURN.Text = "タイムアウト値は1～255の範囲で設定してください";
                }
                return;
            }
            WDT.dwTimeOut = tickcount;

            //チック間隔
            Item = EDIT_TICKINT.Text;
            if (Item == "")
            {
                if (g_OSLang != "ja-JP")
                {
                    EDIT_RETURN.Text = "Input tick interval value";
                }
                else
                {
                    EDIT_RETURN.Text = "チック間隔値を入力してください";
                }
                return;
            }
            // An interval of 0 is accepted and makes the loop below send a clear on every pass.
            if (!int.TryParse(Item, out tickval) || tickval < 0)
            {
                if (g_OSLang != "ja-JP")
                {
                    EDIT_RETURN.Text = "Input tick interval　positive value";
                }
                else
                {
                    EDIT_RETURN.Text = "チック間隔値は正数値を入力してください";
                }
                return;
            }

            //チック回数
            Item = EDIT_TICKCNT.Text;
            if (Item == "")
            {
                if (g_OSLang != "ja-JP")
                {
                    EDIT_RETURN.Text = "Input Tick count value";
                }
                else
                {
                    EDIT_RETURN.Text = "チック回数を入力してください";
                }
                return;
            }
            // 0 is accepted and sets no limit: bUseTickup stays false, so the exceeded message in
            // the loop is never shown.
            if (!int.TryParse(Item, out tickcount) || tickcount < 0)
            {
                if (g_OSLang != "ja-JP")
                {
                    EDIT_RETURN.Text = "Input Tick count positive value";
                }
                else
                {
                    EDIT_RETURN.Text = "チック回数は正数値を入力してください";
                }
                return;
            }
            WDT.dwTickOut = tickcount;
            if (WDT.dwTickOut != 0)
            {
                bUseTickup = true;
            }

            //WDT設定
            if (mtdll_lib.Wdt_Set(m_hMT, ref WDT) == false)
            {

                m_ErrCode = Marshal.GetLastWin32Error();
                EDIT_RETURN.Text = "MT_SetWDT : " + String.Format("errcode {0:X8}", m_ErrCode);
                return;
            }

            //タイムアウト時の動作設定

            Item = CB_MODE.Text;
            // This check runs after Wdt_Set, so an empty mode returns with the timeout and tick
            // values already handed to the library.
            if (Item == "")
            {
                if (g_OSLang != "ja-JP")
                {
                    EDIT_RETURN.Text = "Specify operation when timeup";
                }
                else
                {
                    EDIT_RETURN.Text = "モードを指定してください";
                }
                return;
            }

            byte Mode;
            // Each listed item maps to its own byte for Wdt_SetMode; "NONE" and any typed text not
            // in the list fall through to 255.
            if (Item == "WDT_POH")
            {
                Mode = 32;
            }
            else if (Item == "WDT_POL")
            {
                Mode = 16;
            }
            else if (Item == "WDT_RESET")
            {
                Mode = 0;
            }
            else if (Item == "WDT_SCI")
            {
                Mode = 48;
            }
            else
            {
                Mode = 255;
            }

            if (mtdll_lib.Wdt_SetMode(m_hMT, Mode) == false)
            {
                m_ErrCode = Marshal.GetLastWin32Error();
                EDIT_RETURN.Text = "MT_SetWDTMode : " + String.Format("errcode {0:X8}", m_ErrCode);
                return;
            }

            //WDTカウント開始
            if (mtdll_lib.Wdt_Start(m_hMT, ref WDT) == false)
            {
                m_ErrCode = Marshal.GetLastWin32Error();
                EDIT_RETURN.Text = "MT_StartWDT : " + String.Format("errcode {0:X8}", m_ErrCode);
                return;
            }

            if (g_OSLang != "ja-JP")
            {
                EDIT_RETURN.Text = "WDT was started";
            }
            else
            {
                EDIT_RETURN.Text = "WDTを開始しました";
            }
            // Set before the stop buttons are enabled, so any click handled during DoEvents finds
            // it true and can clear it.
            m_bLoop = true;
            // tick holds the time of the last clear, and the loop measures the interval from it.
            int tick = mtdll_lib.TickCount();
            BTN_WDTSTART.Enabled = false;
            BTN_WDTSTOP.Enabled = true;
            BTN_TICKSTOP.Enabled = true;

            //WDTクリアループ
            do
            {
                // Runs pending messages, including the other buttons' clicks, so the form keeps
                // responding while this handler is still on the stack.
                Application.DoEvents();
                // With tickval 500 and tick 1000, no clear is sent until TickCount reaches 1500,
                // and tick is then reset to the new reading.
                if (mtdll_lib.TickCount() - tick >= tickval)
                {
                    // Rechecked because DoEvents may have just run a stop handler; without it one
                    // more Wdt_Tick could follow a stop.
                    if (m_bLoop == true)
                    {
                        tick = mtdll_lib.TickCount();
                        mtdll_lib.Wdt_Tick(m_hMT, ref WDT);
                        // Shows the count that Wdt_Tick leaves in WDT.dwTickOut; once that value
                        // is 0 and a nonzero limit was entered, the warning replaces the status
                        // text.
                        EDIT_TICKCNT.Text = WDT.dwTickOut.ToString();
                        if (bUseTickup == true && WDT.dwTickOut == 0)
                        {
                            if (g_OSLang != "ja-JP")
                            {
                                EDIT_RETURN.Text = "The tick count value was exceeded. After the time-out value passes, the system resets.";
                            }
                            else
                            {
                                EDIT_RETURN.Text = "チックカウント値を超過しました。タイムアウト値経過後にリセットします";
                            }
                        }
                    }
                }
            } while (m_bLoop == true);
        }


        /// <summary>
        /// WDTを停止ボタンのイベント処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void BTN_WDTSTOP_Click(object sender, EventArgs e)
        {
            bool bRetCode = false;
            // Cleared first so the start handler's loop ends after this handler returns, whether
            // or not Wdt_Stop succeeds.
            m_bLoop = false;
            if (m_hMT != 0)
            {
                bRetCode = mtdll_lib.Wdt_Stop(m_hMT);
            }
            // With a zero handle bRetCode stays false, so the else branch reports the last Win32
            // error.
            if (bRetCode)
            {
                BTN_WDTSTART.Enabled = true;
                BTN_WDTSTOP.Enabled = false;
                BTN_TICKSTOP.Enabled = false;
                if (g_OSLang != "ja-JP")
                {
                    EDIT_RETURN.Text = "WDT was stopped";
                }
                else
                {
                    EDIT_RETURN.Text = "WDTを停止しました";
                }
            }
            else
            {
                m_ErrCode = Marshal.GetLastWin32Error();
                EDIT_RETURN.Text = "MT_StopWDT : " + String.Format("errcode {0:X8}", m_ErrCode);
            }
        }

        /// <summary>
        /// チックタイマのクリアボタンイベント処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void BTN_TICKSTOP_Click(object sender, EventArgs e)
        {
            // Ends the tick loop without calling Wdt_Stop, so the timer keeps counting; the WDT
            // stop button stays enabled to halt it.
            m_bLoop = false;
            BTN_TICKSTOP.Enabled = false;
            if (g_OSLang != "ja-JP")
            {
                EDIT_RETURN.Text = "Stop tick clear signal.After the time-out value passes, the system resets.";
            }
            else
            {
                EDIT_RETURN.Text = "タイマクリアを停止しました。WDTを停止しない限り指定タイムアウト値経過後にシステムリセットされます。";
            }
        }

        /// <summary>
        /// 終了ボタンのイベント処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void BTN_EXIT_Click(object sender, EventArgs e)
        {
            // Clearing the flag lets a start handler still on the stack leave its loop, and the
            // timer is stopped before its handle is closed.
            m_bLoop = false;
            if (m_hMT != 0)
            {
                mtdll_lib.Wdt_Stop(m_hMT);
                mtdll_lib.Close(m_hMT);
            }
            this.Close();
        }
    }
}
