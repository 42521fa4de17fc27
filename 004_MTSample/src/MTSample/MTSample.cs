/*
 * A Windows Forms test panel drives a hardware-monitoring library through one MTDLL instance. Open
 * stores a handle in m_hMT, and every other button does nothing while that handle is 0. With a
 * handle set, a button fills or reads one struct by ref through a single library call and writes
 * either the values or a hex error code into STC_RETURN. Start Monitoring passes the form's window
 * handle and two message numbers to the library, and WndProc decodes those messages into live
 * labels or alarm dialogs. The expected order is Open, then the Get, Set or Start/Stop buttons,
 * then Close.
 */
using System.Windows.Forms;
using System;

using System.Runtime.InteropServices;
using MTDLLCs;

namespace MTSample {
public class MTSample : Form {

    /// <summary>
    /// Imported so that monitoring start can look up a top-level window by its title and pass that
    /// handle to the library as the message target.
    /// </summary>
    [DllImport("User32.dll", EntryPoint = "FindWindow")]
    public static extern int FindWindow(String lpClassName, String lpWindowName);

    /// <summary>
    /// The one library wrapper shared by every handler, so every call goes through the same
    /// instance as the handle it returned.
    /// </summary>
    MTDLL mtdll_lib = new MTDLL();
    /// <summary>
    /// Handle returned by Open, with 0 meaning not open; every handler checks it before calling the
    /// library, and it goes back to 0 only after a successful Close.
    /// </summary>
    public int m_hMT;
    /// <summary>
    /// Holds only the most recent failure code, overwritten on each failed call and used just for
    /// display.
    /// </summary>
    public int m_ErrCode;

    /// <summary>
    /// Both message numbers are const so they can serve as case labels in the WndProc switch; the
    /// same values are handed to the library at monitoring start, so the two places always agree.
    /// </summary>
    const int WM_AGENT_TEMP_FANSPEED = Define.WM_RECV_STAT;
    const int WM_AGENT_MSG = Define.WM_RECV_ERR;

    /// <summary>
    /// Only builds the controls; no device is opened until the Open button is clicked.
    /// </summary>
    public MTSample() {
        InitializeComponent();
    }

    private void BTN_OPEN_Click(object sender, EventArgs e) {
        // A device already open stays open, so its handle is never lost.
        if (m_hMT != 0) return;
        // On failure m_hMT stays 0, so the guard above lets a later click retry.
        m_hMT = mtdll_lib.Open();
        if (m_hMT != 0) {
            STC_RETURN.Text = "Function : MT_Open - TRUE";
        } else {
            m_ErrCode = Marshal.GetLastWin32Error();
            STC_RETURN.Text = "Function : MT_Open - FALSE" + String.Format(" Err code {0:X8}", m_ErrCode);
        }
    }
    /// <summary>
    /// If no handle is open the click does nothing and STC_RETURN keeps its old text. A failed
    /// Close keeps the handle so the user can try again.
    /// </summary>
    private void BTN_CLOSE_Click(object sender, EventArgs e) {
        if (m_hMT != 0) {
            if (mtdll_lib.Close(m_hMT) == true) {
                STC_RETURN.Text = "Function : MT_Close - TRUE";
                m_hMT = 0;
            } else {
                m_ErrCode = Marshal.GetLastWin32Error();
                STC_RETURN.Text = "Function : MT_Close - FALSE" + String.Format(" Err code {0:X8}", m_ErrCode);
            }
        }
    }

    private void BTN_GET_TMP_Click(object sender, EventArgs e) {
        // A fresh struct is made on each click; on failure the CPU and MB labels keep whatever
        // values they showed before.
        TEMPVAL tempval = new TEMPVAL();

        if (m_hMT != 0) {
            if (mtdll_lib.Temp_Get(m_hMT, ref tempval) == true) {
                STC_CPUTEMP.Text = Convert.ToString(tempval.ucCPU);
                STC_MBTEMP.Text = Convert.ToString(tempval.ucMB);
                STC_RETURN.Text = "Function : MT_GetTemp - TRUE";
            } else {
                m_ErrCode = Marshal.GetLastWin32Error();
                STC_RETURN.Text = "Function : MT_GetTemp - FALSE" + string.Format(" Err code {0:X8}", m_ErrCode);
            }
        }
    }
    /// <summary>
    /// Each of the five rails is handled alike: the raw integer is divided by 1000.0f and shown
    /// with four decimals, and Int32.MinValue is shown as "N/A" instead of a number. For example,
    /// lV33 = 3300 gives "3.3000", and lV12 = 11950 gives "11.9500".
    /// </summary>
    private void BTN_GET_VLT_Click(object sender, EventArgs e) {
        VOLTAGEEX voltageex = new VOLTAGEEX();

        if (m_hMT != 0) {
            if (mtdll_lib.VolEx_Get(m_hMT, ref voltageex) == true) {
// 3.3V
                if (voltageex.lV33 == Int32.MinValue) {
                    STC_V33.Text = "N/A";
                } else {
                    STC_V33.Text = String.Format("{0:f4}", voltageex.lV33 / 1000.0f);
                }
// 5V
                if (voltageex.lV5 == Int32.MinValue) {
                    STC_V5.Text = "N/A";
                } else {
                    STC_V5.Text = String.Format("{0:f4}", voltageex.lV5 / 1000.0f);
                }
// 12V
                if (voltageex.lV12 == Int32.MinValue) {
                    STC_V12.Text = "N/A";
                } else {
                    STC_V12.Text = String.Format("{0:f4}", voltageex.lV12 / 1000.0f);
                }
// 5VSB
                if (voltageex.lV5SB == Int32.MinValue) {
                    STC_V5SB.Text = "N/A";
                } else {
                    STC_V5SB.Text = String.Format("{0:f4}", voltageex.lV5SB / 1000.0f);
                }
// 1.5V
                if (voltageex.lV1_5 == Int32.MinValue) {
                    STC_V15.Text = "N/A";
                } else {
                    STC_V15.Text = String.Format("{0:f4}", voltageex.lV1_5 / 1000.0f);
                }

                STC_RETURN.Text = "Function : MT_GetVoltageEx - TRUE";
            } else {
                m_ErrCode = Marshal.GetLastWin32Error();
                STC_RETURN.Text = "Function : MT_GetVoltageEx - FALSE" + string.Format(" Err code {0:X8}", m_ErrCode);
            }
        }
    }

    /// <summary>
    /// SLED codes map as 0 off, 255 on, 1 and 2 blink, 3 green, 4 red; any other value shows
    /// "SLED:---". L1 and L2 decode only 0, 255, 1 and 2, so a value of 3 or 4 there shows "---".
    /// </summary>
    private void BTN_GET_LED_Click(object sender, EventArgs e) {
        LEDSTATUS ledstatus = new LEDSTATUS();

        if (m_hMT != 0) {
            if (mtdll_lib.Led_Get(m_hMT, ref ledstatus) == true) {
                if (ledstatus.ucSLED == 0) {
                    STC_SLED.Text = "SLED_OFF";
                } else if (ledstatus.ucSLED == 255) {
                    STC_SLED.Text = "SLED_ON";
                } else if (ledstatus.ucSLED == 1) {
                    STC_SLED.Text = "SLED_BLINK1";
                } else if (ledstatus.ucSLED == 2) {
                    STC_SLED.Text = "SLED_BLINK2";
                } else if (ledstatus.ucSLED == 3) {
                    STC_SLED.Text = "SLED_GREEN";
                } else if (ledstatus.ucSLED == 4) {
                    STC_SLED.Text = "SLED_RED";
                } else {
                    STC_SLED.Text = "SLED:---";
                }
                if (ledstatus.ucL1 == 255) {
                    STC_LED1.Text = "L1:SLED_ON";
                } else if (ledstatus.ucL1 == 0) {
                    STC_LED1.Text = "L1:SLED_OF";
                } else if (ledstatus.ucL1 == 1) {
                    STC_LED1.Text = "L1:SLED_BLINK1";
                } else if (ledstatus.ucL1 == 2) {
                    STC_LED1.Text = "L1:SLED_BLINK2";
                } else {
                    STC_LED1.Text = "L1:---";
                }
                if (ledstatus.ucL2 == 255) {
                    STC_LED2.Text = "L2:SLED_ON";
                } else if (ledstatus.ucL2 == 0) {
                    STC_LED2.Text = "L2:SLED_OF";
                } else if (ledstatus.ucL2 == 1) {
                    STC_LED2.Text = "L2:SLED_BLINK1";
                } else if (ledstatus.ucL2 == 2) {
                    STC_LED2.Text = "L2:SLED_BLINK2";
                } else {
                    STC_LED2.Text = "L2:---";
                }

                STC_RETURN.Text = "Function : MT_GetLEDStatus - TRUE";
            } else {
                // Unlike the other getters, a failed read clears all three LED labels to "---" so
                // stale states are not left on screen.
                STC_SLED.Text = "SLED:---";
                STC_LED1.Text = "L1:---";
                STC_LED2.Text = "L2:---";

                m_ErrCode = Marshal.GetLastWin32Error();
                STC_RETURN.Text = "Function : MT_GetLEDStatus - FALSE" + string.Format(" Err code {0:X8}", m_ErrCode);
            }

        }
    }
    /// <summary>
    /// The chosen code is written to SLED, L1 and L2 alike; for example, "SLED_GREEN" sends 3 to
    /// all three fields. The text is compared to exact item strings, so text that matches none of
    /// them leaves the struct as newly constructed and it is still sent.
    /// </summary>
    private void BTN_SET_LED_Click(object sender, EventArgs e) {
        LEDSTATUS ledstatus = new LEDSTATUS();
        if (m_hMT != 0) {
            if (COMBO_LED.Text == "SLED_OFF") {
                ledstatus.ucSLED = 0;
                ledstatus.ucL1 = 0;
                ledstatus.ucL2 = 0;
            } else if (COMBO_LED.Text == "SLED_ON") {
                ledstatus.ucSLED = 0xFF;
                ledstatus.ucL1 = 0xFF;
                ledstatus.ucL2 = 0xFF;
            } else if (COMBO_LED.Text == "SLED_BLINK1") {
                ledstatus.ucSLED = 1;
                ledstatus.ucL1 = 1;
                ledstatus.ucL2 = 1;
            } else if (COMBO_LED.Text == "SLED_BLINK2") {
                ledstatus.ucSLED = 2;
                ledstatus.ucL1 = 2;
                ledstatus.ucL2 = 2;
            } else if (COMBO_LED.Text == "SLED_GREEN") {
                ledstatus.ucSLED = 3;
                ledstatus.ucL1 = 3;
                ledstatus.ucL2 = 3;
            } else if (COMBO_LED.Text == "SLED_RED") {
                ledstatus.ucSLED = 4;
                ledstatus.ucL1 = 4;
                ledstatus.ucL2 = 4;
            }

            if (mtdll_lib.Led_Set(m_hMT, ref ledstatus) == true) {
                STC_RETURN.Text = "Function : MT_SetLEDStatus - TRUE";
            } else {
                m_ErrCode = Marshal.GetLastWin32Error();
                STC_RETURN.Text = "Function : MT_SetLEDStatus - FALSE" + String.Format(" Err code {0:X8}", m_ErrCode);
            }
        }
    }
    private void BTN_GET_FAN_Click(object sender, EventArgs e) {
        // Fan readings are shown as plain integers; on failure the labels keep their previous
        // values.
        FANSPEED fanspeed = new FANSPEED();

        if (m_hMT != 0) {
            if (mtdll_lib.FanSpeed_Get(m_hMT, ref fanspeed) == true) {
                STC_FAN1.Text = Convert.ToString(fanspeed.usFan1);
                STC_FAN2.Text = Convert.ToString(fanspeed.usFan2);
                STC_RETURN.Text = "Function : MT_GetFanSpeed - TRUE";
            } else {
                m_ErrCode = Marshal.GetLastWin32Error();
                STC_RETURN.Text = "Function : MT_GetFanSpeed - FALSE" + string.Format(" Err code {0:X8}", m_ErrCode);
            }
        }
    }

    /// <summary>
    /// Every field is parsed from text before the library is called, so non-numeric or out-of-range
    /// text makes Convert throw and nothing is sent. Temperature thresholds must fit a byte (0-255)
    /// and fan thresholds a UInt16 (0-65535).
    /// </summary>
    private void BTN_MONSTART_Click(object sender, EventArgs e) {
        MONITORPARAM MonitorParam = new MONITORPARAM();

        if (m_hMT != 0) {
            // The box is labelled in seconds and the value is multiplied by 1000; the default "2"
            // becomes 2000.
            MonitorParam.lScanIntervalHWM = Convert.ToUInt32(EDIT_HMSCAN.Text) * 1000;
            MonitorParam.ucCPUth1 = Convert.ToByte(EDIT_CPUTH1.Text);
            MonitorParam.ucCPUth2 = Convert.ToByte(EDIT_CPUTH2.Text);
            MonitorParam.ucMBth1 = Convert.ToByte(EDIT_MBTH1.Text);
            MonitorParam.ucMBth2 = Convert.ToByte(EDIT_MBTH2.Text);
            MonitorParam.usFan1th = Convert.ToUInt16(EDIT_FAN1TH.Text);
            MonitorParam.usFan2th = Convert.ToUInt16(EDIT_FAN2TH.Text);
            // Passed unscaled, unlike the hardware interval above; the box is labelled in hours
            // and defaults to "0".
            MonitorParam.lScanIntervalSMART = Convert.ToUInt32(EDIT_SMTSCAN.Text);
            // Depends on the form's title being exactly "MTSample", as set in InitializeComponent;
            // changing that title changes which window, if any, receives the monitoring messages.
            MonitorParam.hWnd = FindWindow(null,"MTSample");
            // When unchecked, 0 is passed instead of the alarm message number.
            if (CHK_MSGDLG.Checked == true) {
                MonitorParam.uiMess = WM_AGENT_MSG;
            } else {
                MonitorParam.uiMess = 0;
            }
            // Only the checkbox state is forwarded; nothing in this form reads the log.
            if (CHK_LOG.Checked == true) {
                MonitorParam.bEventLog = true;
            } else {
                MonitorParam.bEventLog = false;
            }

            if (CHK_STATUS_MSG.Checked == true) {
                // If this is unchecked, 0 is passed and the live CPU, MB and fan labels are not
                // updated by messages.
                MonitorParam.uiMessStatus = WM_AGENT_TEMP_FANSPEED;
            } else {
                MonitorParam.uiMessStatus = 0;
            }

            if (mtdll_lib.MonitorEx_Start(m_hMT, ref MonitorParam) == true) {
                STC_RETURN.Text = "Function : MT_StartMonitoringEx - TRUE";
            } else {
                m_ErrCode = Marshal.GetLastWin32Error();
                STC_RETURN.Text = "Function : MT_StartMonitoringEx - FALSE" + string.Format(" Err code {0:X8}", m_ErrCode);
            }
        }
    }
    private void BTN_MONSTOP_Click(object sender, EventArgs e) {
        if (m_hMT != 0) {
            if (mtdll_lib.Monitor_Stop(m_hMT) == true) {
                STC_RETURN.Text = "Function : MT_StopMonitoring - TRUE";
            } else {
                m_ErrCode = Marshal.GetLastWin32Error();
                STC_RETURN.Text = "Function : MT_StopMonitoring - FALSE" + string.Format(" Err code {0:X8}", m_ErrCode);
            }
        }
    }
    /// <summary>
    /// Both custom messages are decoded here, and every message, custom or not, still reaches
    /// base.WndProc afterwards so normal form processing continues.
    /// </summary>
    protected override void WndProc(ref Message m) {
        switch (m.Msg) {
            case (WM_AGENT_TEMP_FANSPEED):
                int iCPUTemp = m.WParam.ToInt32() & 0xFF;
                // CPU temperature is in the low byte of WParam and the board temperature in the
                // next byte. For example, 0x3C2D gives CPU 45 and MB 60. Higher bits are ignored.
                // Fan 1 is in the low word of LParam and fan 2 in the high word.
                int iMBTemp = (m.WParam.ToInt32() & 0xFF00) >> 0x08;
                STC_MON_CPU.Text = iCPUTemp.ToString();
                STC_MON_MB.Text = iMBTemp.ToString();
                // For example, LParam 0x044C03E8 gives fan 1 = 1000 and fan 2 = 1100. The high
                // word is masked after the shift as well.
                STC_MON_FAN1.Text = (m.LParam.ToInt32() & 0xFFFF).ToString();
                STC_MON_FAN2.Text = ((m.LParam.ToInt32() >> 16) & 0xFFFF).ToString();
                break;
            case (WM_AGENT_MSG):
                // Each test requires all bits of the flag to be set. The else-if chain shows at
                // most one of the CPU, MB or fan dialogs per message, in this order of priority;
                // for example, a WParam with both CPU_TH1 and FAN1_TH set shows only the CPU th1
                // alarm. Each dialog is modal, so this handler waits until it is dismissed.
                if ((m.WParam.ToInt32() & Define.CPU_TH1) == Define.CPU_TH1) {
                    MessageBox.Show("CPU temp is over th1.\n", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                } else if ((m.WParam.ToInt32() & Define.CPU_TH2) == Define.CPU_TH2) {
                    MessageBox.Show("CPU temp is over th2.\n", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                } else if ((m.WParam.ToInt32() & Define.MB_TH1) == Define.MB_TH1) {
                    MessageBox.Show("MB temp is over th1.\n", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                } else if ((m.WParam.ToInt32() & Define.MB_TH2) == Define.MB_TH2) {
                    MessageBox.Show("MB temp is over th2.\n", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                } else if ((m.WParam.ToInt32() & Define.FAN1_TH) == Define.FAN1_TH) {
                    MessageBox.Show("Fan1 speed is under th.\n", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                } else if ((m.WParam.ToInt32() & Define.FAN2_TH) == Define.FAN2_TH) {
                    MessageBox.Show("Fan2 speed is under th.\n", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                } else if ((m.WParam.ToInt32() & Define.SMART_TH) == Define.SMART_TH) {
                    // The SMART branch is reached only when no earlier flag matched. Inside it
                    // each attribute bit is tested on its own, so one message can raise several
                    // dialogs in a row.
                    if ((m.WParam.ToInt32() & Define.RAW_READ_ERROR_RATE) == Define.RAW_READ_ERROR_RATE) {
                        MessageBox.Show("SMART undr threshold. attribute name: Raw Read Error Rate.\n", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                    }
                    if ((m.WParam.ToInt32() & Define.THROUGHPUT_PERFORMANCE) == Define.THROUGHPUT_PERFORMANCE) {
                        MessageBox.Show("SMART undr threshold.attribute name: Throughput Performance.\n", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                    }
                    if ((m.WParam.ToInt32() & Define.SPIN_UP_TIME) == Define.SPIN_UP_TIME) {
                        MessageBox.Show("SMART undr threshold.attribute name: Spin uo time.\n", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                    }
                    if ((m.WParam.ToInt32() & Define.REALLOCATED_SECTOR_COUNT) == Define.REALLOCATED_SECTOR_COUNT) {
                        MessageBox.Show("SMART undr threshold.attribute name: Rellocated sector count.\n", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                    }
                    if ((m.WParam.ToInt32() & Define.SEEK_ERROR_RATE) == Define.SEEK_ERROR_RATE) {
                        MessageBox.Show("SMART undr threshold.attribute name: Seek error rate.\n", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                    }
                    if ((m.WParam.ToInt32() & Define.SEEK_TIME_PERFORMANCE) == Define.SEEK_TIME_PERFORMANCE) {
                        MessageBox.Show("SMART undr threshold.attribute name: Seek time performance.\n", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                    }
                    if ((m.WParam.ToInt32() & Define.SPIN_RETRY_COUNT) == Define.SPIN_RETRY_COUNT) {
                        MessageBox.Show("SMART undr threshold.attribute name: Spin retry count.\n", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                    }
                }
                break;
            default:
                break;
        }
        // Called after the switch so the custom messages are also handed on, not swallowed.
        base.WndProc(ref m);
    }
    /// <summary>
    /// Releases the component container when disposing is true, then lets the base form dispose its
    /// controls.
    /// </summary>
    protected override void Dispose(bool disposing) {
        if (disposing && (components != null)) {
            components.Dispose();
        }
        base.Dispose(disposing);
    }
    private System.ComponentModel.IContainer components;

    private System.Windows.Forms.GroupBox groupBox1;
    private System.Windows.Forms.GroupBox groupBox2;
    private System.Windows.Forms.GroupBox groupBox4;
    private System.Windows.Forms.TextBox EDIT_FAN2TH;
    private System.Windows.Forms.TextBox EDIT_FAN1TH;
    private System.Windows.Forms.Label label12;
    private System.Windows.Forms.Label label11;
    private System.Windows.Forms.Label label10;
    private System.Windows.Forms.Label label9;
    private System.Windows.Forms.GroupBox groupBox3;
    private System.Windows.Forms.TextBox EDIT_MBTH2;
    private System.Windows.Forms.TextBox EDIT_CPUTH2;
    private System.Windows.Forms.Label label7;
    private System.Windows.Forms.Label label8;
    private System.Windows.Forms.TextBox EDIT_MBTH1;
    private System.Windows.Forms.TextBox EDIT_CPUTH1;
    private System.Windows.Forms.Label label6;
    private System.Windows.Forms.Label label5;
    private System.Windows.Forms.Label label4;
    private System.Windows.Forms.Label label3;
    private System.Windows.Forms.Label label2;
    private System.Windows.Forms.TextBox EDIT_HMSCAN;
    private System.Windows.Forms.Label label1;
    private System.Windows.Forms.GroupBox groupBox5;
    private System.Windows.Forms.Label label14;
    private System.Windows.Forms.TextBox EDIT_SMTSCAN;
    private System.Windows.Forms.Label label13;
    private System.Windows.Forms.GroupBox groupBox8;
    private System.Windows.Forms.Button BTN_MONSTOP;
    private System.Windows.Forms.Button BTN_MONSTART;
    private System.Windows.Forms.GroupBox groupBox7;
    private System.Windows.Forms.Label label22;
    private System.Windows.Forms.Label label21;
    private System.Windows.Forms.Label label20;
    private System.Windows.Forms.Label label19;
    /// <summary>
    /// The four live monitoring labels are written only by WndProc, never by a button.
    /// </summary>
    public System.Windows.Forms.Label STC_MON_FAN2;
    public System.Windows.Forms.Label STC_MON_FAN1;
    public System.Windows.Forms.Label STC_MON_MB;
    public System.Windows.Forms.Label STC_MON_CPU;
    private System.Windows.Forms.Label label17;
    private System.Windows.Forms.Label label18;
    private System.Windows.Forms.Label label15;
    private System.Windows.Forms.Label label16;
    private System.Windows.Forms.GroupBox groupBox6;
    private System.Windows.Forms.CheckBox CHK_LOG;
    private System.Windows.Forms.CheckBox CHK_MSGDLG;
    private System.Windows.Forms.GroupBox groupBox9;
    private System.Windows.Forms.GroupBox groupBox13;
    private System.Windows.Forms.ComboBox COMBO_LED;
    private System.Windows.Forms.Button BTN_SET_LED;
    private System.Windows.Forms.Label STC_LED2;
    private System.Windows.Forms.Button BTN_GET_LED;
    private System.Windows.Forms.Label STC_LED1;
    private System.Windows.Forms.Label STC_SLED;
    private System.Windows.Forms.GroupBox groupBox12;
    public System.Windows.Forms.Label STC_V15;
    private System.Windows.Forms.Label label36;
    public System.Windows.Forms.Label STC_V5SB;
    private System.Windows.Forms.Label label34;
    public System.Windows.Forms.Label STC_V12;
    private System.Windows.Forms.Label label32;
    private System.Windows.Forms.Button BTN_GET_VLT;
    public System.Windows.Forms.Label STC_V5;
    public System.Windows.Forms.Label STC_V33;
    private System.Windows.Forms.Label label29;
    private System.Windows.Forms.Label label30;
    private System.Windows.Forms.GroupBox groupBox11;
    private System.Windows.Forms.Button BTN_GET_FAN;
    public System.Windows.Forms.Label STC_FAN2;
    public System.Windows.Forms.Label STC_FAN1;
    private System.Windows.Forms.Label label27;
    private System.Windows.Forms.Label label28;
    private System.Windows.Forms.GroupBox groupBox10;
    private System.Windows.Forms.Button BTN_GET_TMP;
    public System.Windows.Forms.Label STC_MBTEMP;
    public System.Windows.Forms.Label STC_CPUTEMP;
    private System.Windows.Forms.Label label25;
    private System.Windows.Forms.Label label26;
    private System.Windows.Forms.GroupBox groupBox15;
    /// <summary>
    /// Shows the result of whichever library call ran last, with an eight-digit hex error code when
    /// it failed.
    /// </summary>
    public System.Windows.Forms.Label STC_RETURN;
    private System.Windows.Forms.GroupBox groupBox22;
    private System.Windows.Forms.Button BTN_CLOSE;
    private System.Windows.Forms.Button BTN_OPEN;
    /// <summary>
    /// Decides whether the status message number or 0 is sent at monitoring start.
    /// </summary>
    private System.Windows.Forms.CheckBox CHK_STATUS_MSG;

    /// <summary>
    /// Creates every control, nests them in group boxes, wires each button's Click handler and sets
    /// the default texts that the handlers later parse: scan intervals "2" and "0", temperature
    /// thresholds 60 and 65, fan thresholds 1000 and 1100, and LED choice "SLED_OFF". Layout is
    /// suspended while this runs and resumed at the end. It also sets the form title that
    /// FindWindow looks up.
    /// </summary>
    private void InitializeComponent() {
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.groupBox8 = new System.Windows.Forms.GroupBox();
            this.BTN_MONSTOP = new System.Windows.Forms.Button();
            this.BTN_MONSTART = new System.Windows.Forms.Button();
            this.groupBox7 = new System.Windows.Forms.GroupBox();
            this.label22 = new System.Windows.Forms.Label();
            this.label21 = new System.Windows.Forms.Label();
            this.label20 = new System.Windows.Forms.Label();
            this.label19 = new System.Windows.Forms.Label();
            this.STC_MON_FAN2 = new System.Windows.Forms.Label();
            this.STC_MON_FAN1 = new System.Windows.Forms.Label();
            this.STC_MON_MB = new System.Windows.Forms.Label();
            this.STC_MON_CPU = new System.Windows.Forms.Label();
            this.label17 = new System.Windows.Forms.Label();
            this.label18 = new System.Windows.Forms.Label();
            this.label15 = new System.Windows.Forms.Label();
            this.label16 = new System.Windows.Forms.Label();
            this.groupBox6 = new System.Windows.Forms.GroupBox();
            this.CHK_LOG = new System.Windows.Forms.CheckBox();
            this.CHK_MSGDLG = new System.Windows.Forms.CheckBox();
            this.groupBox5 = new System.Windows.Forms.GroupBox();
            this.label14 = new System.Windows.Forms.Label();
            this.EDIT_SMTSCAN = new System.Windows.Forms.TextBox();
            this.label13 = new System.Windows.Forms.Label();
            this.groupBox2 = new System.Windows.Forms.GroupBox();
            this.groupBox4 = new System.Windows.Forms.GroupBox();
            this.EDIT_FAN2TH = new System.Windows.Forms.TextBox();
            this.EDIT_FAN1TH = new System.Windows.Forms.TextBox();
            this.label12 = new System.Windows.Forms.Label();
            this.label11 = new System.Windows.Forms.Label();
            this.label10 = new System.Windows.Forms.Label();
            this.label9 = new System.Windows.Forms.Label();
            this.groupBox3 = new System.Windows.Forms.GroupBox();
            this.EDIT_MBTH2 = new System.Windows.Forms.TextBox();
            this.EDIT_CPUTH2 = new System.Windows.Forms.TextBox();
            this.label7 = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.EDIT_MBTH1 = new System.Windows.Forms.TextBox();
            this.EDIT_CPUTH1 = new System.Windows.Forms.TextBox();
            this.label6 = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.label4 = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.EDIT_HMSCAN = new System.Windows.Forms.TextBox();
            this.label1 = new System.Windows.Forms.Label();
            this.groupBox9 = new System.Windows.Forms.GroupBox();
            this.groupBox13 = new System.Windows.Forms.GroupBox();
            this.COMBO_LED = new System.Windows.Forms.ComboBox();
            this.BTN_SET_LED = new System.Windows.Forms.Button();
            this.STC_LED2 = new System.Windows.Forms.Label();
            this.BTN_GET_LED = new System.Windows.Forms.Button();
            this.STC_LED1 = new System.Windows.Forms.Label();
            this.STC_SLED = new System.Windows.Forms.Label();
            this.groupBox12 = new System.Windows.Forms.GroupBox();
            this.STC_V15 = new System.Windows.Forms.Label();
            this.label36 = new System.Windows.Forms.Label();
            this.STC_V5SB = new System.Windows.Forms.Label();
            this.label34 = new System.Windows.Forms.Label();
            this.STC_V12 = new System.Windows.Forms.Label();
            this.label32 = new System.Windows.Forms.Label();
            this.BTN_GET_VLT = new System.Windows.Forms.Button();
            this.STC_V5 = new System.Windows.Forms.Label();
            this.STC_V33 = new System.Windows.Forms.Label();
            this.label29 = new System.Windows.Forms.Label();
            this.label30 = new System.Windows.Forms.Label();
            this.groupBox11 = new System.Windows.Forms.GroupBox();
            this.BTN_GET_FAN = new System.Windows.Forms.Button();
            this.STC_FAN2 = new System.Windows.Forms.Label();
            this.STC_FAN1 = new System.Windows.Forms.Label();
            this.label27 = new System.Windows.Forms.Label();
            this.label28 = new System.Windows.Forms.Label();
            this.groupBox10 = new System.Windows.Forms.GroupBox();
            this.BTN_GET_TMP = new System.Windows.Forms.Button();
            this.STC_MBTEMP = new System.Windows.Forms.Label();
            this.STC_CPUTEMP = new System.Windows.Forms.Label();
            this.label25 = new System.Windows.Forms.Label();
            this.label26 = new System.Windows.Forms.Label();
            this.groupBox15 = new System.Windows.Forms.GroupBox();
            this.STC_RETURN = new System.Windows.Forms.Label();
            this.groupBox22 = new System.Windows.Forms.GroupBox();
            this.BTN_CLOSE = new System.Windows.Forms.Button();
            this.BTN_OPEN = new System.Windows.Forms.Button();
            this.CHK_STATUS_MSG = new System.Windows.Forms.CheckBox();
            this.groupBox1.SuspendLayout();
            this.groupBox8.SuspendLayout();
            this.groupBox7.SuspendLayout();
            this.groupBox6.SuspendLayout();
            this.groupBox5.SuspendLayout();
            this.groupBox2.SuspendLayout();
            this.groupBox4.SuspendLayout();
            this.groupBox3.SuspendLayout();
            this.groupBox9.SuspendLayout();
            this.groupBox13.SuspendLayout();
            this.groupBox12.SuspendLayout();
            this.groupBox11.SuspendLayout();
            this.groupBox10.SuspendLayout();
            this.groupBox15.SuspendLayout();
            this.groupBox22.SuspendLayout();
            this.SuspendLayout();
            // 
            // groupBox1
            // 
            this.groupBox1.Controls.Add(this.groupBox8);
            this.groupBox1.Controls.Add(this.groupBox7);
            this.groupBox1.Controls.Add(this.groupBox6);
            this.groupBox1.Controls.Add(this.groupBox5);
            this.groupBox1.Controls.Add(this.groupBox2);
            this.groupBox1.Location = new System.Drawing.Point(15, 15);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.Size = new System.Drawing.Size(399, 280);
            this.groupBox1.TabIndex = 0;
            this.groupBox1.TabStop = false;
            this.groupBox1.Text = "Monitoring Function";
            // 
            // groupBox8
            // 
            this.groupBox8.Controls.Add(this.BTN_MONSTOP);
            this.groupBox8.Controls.Add(this.BTN_MONSTART);
            this.groupBox8.Location = new System.Drawing.Point(220, 230);
            this.groupBox8.Name = "groupBox8";
            this.groupBox8.Size = new System.Drawing.Size(167, 41);
            this.groupBox8.TabIndex = 4;
            this.groupBox8.TabStop = false;
            this.groupBox8.Text = "Monitoring";
            // 
            // BTN_MONSTOP
            // 
            this.BTN_MONSTOP.Location = new System.Drawing.Point(84, 14);
            this.BTN_MONSTOP.Name = "BTN_MONSTOP";
            this.BTN_MONSTOP.Size = new System.Drawing.Size(61, 21);
            this.BTN_MONSTOP.TabIndex = 1;
            this.BTN_MONSTOP.Text = "Stop";
            this.BTN_MONSTOP.UseVisualStyleBackColor = true;
            this.BTN_MONSTOP.Click += new System.EventHandler(this.BTN_MONSTOP_Click);
            // 
            // BTN_MONSTART
            // 
            this.BTN_MONSTART.Location = new System.Drawing.Point(12, 14);
            this.BTN_MONSTART.Name = "BTN_MONSTART";
            this.BTN_MONSTART.Size = new System.Drawing.Size(61, 21);
            this.BTN_MONSTART.TabIndex = 0;
            this.BTN_MONSTART.Text = "Start";
            this.BTN_MONSTART.UseVisualStyleBackColor = true;
            this.BTN_MONSTART.Click += new System.EventHandler(this.BTN_MONSTART_Click);
            // 
            // groupBox7
            // 
            this.groupBox7.Controls.Add(this.CHK_STATUS_MSG);
            this.groupBox7.Controls.Add(this.label22);
            this.groupBox7.Controls.Add(this.label21);
            this.groupBox7.Controls.Add(this.label20);
            this.groupBox7.Controls.Add(this.label19);
            this.groupBox7.Controls.Add(this.STC_MON_FAN2);
            this.groupBox7.Controls.Add(this.STC_MON_FAN1);
            this.groupBox7.Controls.Add(this.STC_MON_MB);
            this.groupBox7.Controls.Add(this.STC_MON_CPU);
            this.groupBox7.Controls.Add(this.label17);
            this.groupBox7.Controls.Add(this.label18);
            this.groupBox7.Controls.Add(this.label15);
            this.groupBox7.Controls.Add(this.label16);
            this.groupBox7.Location = new System.Drawing.Point(220, 100);
            this.groupBox7.Name = "groupBox7";
            this.groupBox7.Size = new System.Drawing.Size(167, 124);
            this.groupBox7.TabIndex = 3;
            this.groupBox7.TabStop = false;
            this.groupBox7.Text = "Monitoring Status";
            // 
            // label22
            // 
            this.label22.AutoSize = true;
            this.label22.Location = new System.Drawing.Point(102, 100);
            this.label22.Name = "label22";
            this.label22.Size = new System.Drawing.Size(32, 12);
            this.label22.TabIndex = 14;
            this.label22.Text = "(rpm)";
            // 
            // label21
            // 
            this.label21.AutoSize = true;
            this.label21.Location = new System.Drawing.Point(102, 80);
            this.label21.Name = "label21";
            this.label21.Size = new System.Drawing.Size(32, 12);
            this.label21.TabIndex = 13;
            this.label21.Text = "(rpm)";
            // 
            // label20
            // 
            this.label20.AutoSize = true;
            this.label20.Location = new System.Drawing.Point(102, 60);
            this.label20.Name = "label20";
            this.label20.Size = new System.Drawing.Size(43, 12);
            this.label20.TabIndex = 12;
            this.label20.Text = "(deg C)";
            // 
            // label19
            // 
            this.label19.AutoSize = true;
            this.label19.Location = new System.Drawing.Point(102, 40);
            this.label19.Name = "label19";
            this.label19.Size = new System.Drawing.Size(43, 12);
            this.label19.TabIndex = 11;
            this.label19.Text = "(deg C)";
            // 
            // STC_MON_FAN2
            // 
            this.STC_MON_FAN2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_MON_FAN2.Location = new System.Drawing.Point(59, 100);
            this.STC_MON_FAN2.Name = "STC_MON_FAN2";
            this.STC_MON_FAN2.Size = new System.Drawing.Size(37, 12);
            this.STC_MON_FAN2.TabIndex = 10;
            this.STC_MON_FAN2.Text = "N/A";
            // 
            // STC_MON_FAN1
            // 
            this.STC_MON_FAN1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_MON_FAN1.Location = new System.Drawing.Point(59, 80);
            this.STC_MON_FAN1.Name = "STC_MON_FAN1";
            this.STC_MON_FAN1.Size = new System.Drawing.Size(37, 12);
            this.STC_MON_FAN1.TabIndex = 9;
            this.STC_MON_FAN1.Text = "N/A";
            // 
            // STC_MON_MB
            // 
            this.STC_MON_MB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_MON_MB.Location = new System.Drawing.Point(59, 60);
            this.STC_MON_MB.Name = "STC_MON_MB";
            this.STC_MON_MB.Size = new System.Drawing.Size(37, 12);
            this.STC_MON_MB.TabIndex = 8;
            this.STC_MON_MB.Text = "N/A";
            // 
            // STC_MON_CPU
            // 
            this.STC_MON_CPU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_MON_CPU.Location = new System.Drawing.Point(59, 40);
            this.STC_MON_CPU.Name = "STC_MON_CPU";
            this.STC_MON_CPU.Size = new System.Drawing.Size(37, 12);
            this.STC_MON_CPU.TabIndex = 7;
            this.STC_MON_CPU.Text = "N/A";
            // 
            // label17
            // 
            this.label17.AutoSize = true;
            this.label17.Location = new System.Drawing.Point(10, 100);
            this.label17.Name = "label17";
            this.label17.Size = new System.Drawing.Size(30, 12);
            this.label17.TabIndex = 6;
            this.label17.Text = "Fan2";
            // 
            // label18
            // 
            this.label18.AutoSize = true;
            this.label18.Location = new System.Drawing.Point(10, 80);
            this.label18.Name = "label18";
            this.label18.Size = new System.Drawing.Size(30, 12);
            this.label18.TabIndex = 5;
            this.label18.Text = "Fan1";
            // 
            // label15
            // 
            this.label15.AutoSize = true;
            this.label15.Location = new System.Drawing.Point(10, 60);
            this.label15.Name = "label15";
            this.label15.Size = new System.Drawing.Size(22, 12);
            this.label15.TabIndex = 4;
            this.label15.Text = "MB";
            // 
            // label16
            // 
            this.label16.AutoSize = true;
            this.label16.Location = new System.Drawing.Point(10, 40);
            this.label16.Name = "label16";
            this.label16.Size = new System.Drawing.Size(28, 12);
            this.label16.TabIndex = 3;
            this.label16.Text = "CPU";
            // 
            // groupBox6
            // 
            this.groupBox6.Controls.Add(this.CHK_LOG);
            this.groupBox6.Controls.Add(this.CHK_MSGDLG);
            this.groupBox6.Location = new System.Drawing.Point(220, 22);
            this.groupBox6.Name = "groupBox6";
            this.groupBox6.Size = new System.Drawing.Size(167, 78);
            this.groupBox6.TabIndex = 2;
            this.groupBox6.TabStop = false;
            this.groupBox6.Text = "Event(alarm)";
            // 
            // CHK_LOG
            // 
            this.CHK_LOG.AutoSize = true;
            this.CHK_LOG.Location = new System.Drawing.Point(12, 40);
            this.CHK_LOG.Name = "CHK_LOG";
            this.CHK_LOG.Size = new System.Drawing.Size(42, 16);
            this.CHK_LOG.TabIndex = 1;
            this.CHK_LOG.Text = "Log";
            this.CHK_LOG.UseVisualStyleBackColor = true;
            // 
            // CHK_MSGDLG
            // 
            this.CHK_MSGDLG.AutoSize = true;
            this.CHK_MSGDLG.Location = new System.Drawing.Point(12, 19);
            this.CHK_MSGDLG.Name = "CHK_MSGDLG";
            this.CHK_MSGDLG.Size = new System.Drawing.Size(99, 16);
            this.CHK_MSGDLG.TabIndex = 0;
            this.CHK_MSGDLG.Text = "Messge Dialog";
            this.CHK_MSGDLG.UseVisualStyleBackColor = true;
            // 
            // groupBox5
            // 
            this.groupBox5.Controls.Add(this.label14);
            this.groupBox5.Controls.Add(this.EDIT_SMTSCAN);
            this.groupBox5.Controls.Add(this.label13);
            this.groupBox5.Location = new System.Drawing.Point(12, 230);
            this.groupBox5.Name = "groupBox5";
            this.groupBox5.Size = new System.Drawing.Size(202, 41);
            this.groupBox5.TabIndex = 1;
            this.groupBox5.TabStop = false;
            this.groupBox5.Text = "SMART";
            // 
            // label14
            // 
            this.label14.AutoSize = true;
            this.label14.Location = new System.Drawing.Point(160, 21);
            this.label14.Name = "label14";
            this.label14.Size = new System.Drawing.Size(35, 12);
            this.label14.TabIndex = 9;
            this.label14.Text = "(hour)";
            // 
            // EDIT_SMTSCAN
            // 
            this.EDIT_SMTSCAN.Location = new System.Drawing.Point(105, 14);
            this.EDIT_SMTSCAN.Name = "EDIT_SMTSCAN";
            this.EDIT_SMTSCAN.Size = new System.Drawing.Size(49, 19);
            this.EDIT_SMTSCAN.TabIndex = 8;
            this.EDIT_SMTSCAN.Text = "0";
            // 
            // label13
            // 
            this.label13.AutoSize = true;
            this.label13.Location = new System.Drawing.Point(6, 21);
            this.label13.Name = "label13";
            this.label13.Size = new System.Drawing.Size(93, 12);
            this.label13.TabIndex = 3;
            this.label13.Text = "Scanning Interval";
            // 
            // groupBox2
            // 
            this.groupBox2.Controls.Add(this.groupBox4);
            this.groupBox2.Controls.Add(this.groupBox3);
            this.groupBox2.Controls.Add(this.label2);
            this.groupBox2.Controls.Add(this.EDIT_HMSCAN);
            this.groupBox2.Controls.Add(this.label1);
            this.groupBox2.Location = new System.Drawing.Point(12, 22);
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.Size = new System.Drawing.Size(202, 202);
            this.groupBox2.TabIndex = 0;
            this.groupBox2.TabStop = false;
            this.groupBox2.Text = "Hardware Monitor";
            // 
            // groupBox4
            // 
            this.groupBox4.Controls.Add(this.EDIT_FAN2TH);
            this.groupBox4.Controls.Add(this.EDIT_FAN1TH);
            this.groupBox4.Controls.Add(this.label12);
            this.groupBox4.Controls.Add(this.label11);
            this.groupBox4.Controls.Add(this.label10);
            this.groupBox4.Controls.Add(this.label9);
            this.groupBox4.Location = new System.Drawing.Point(8, 127);
            this.groupBox4.Name = "groupBox4";
            this.groupBox4.Size = new System.Drawing.Size(183, 69);
            this.groupBox4.TabIndex = 1;
            this.groupBox4.TabStop = false;
            this.groupBox4.Text = "Fan Speed Threshold(rpm)";
            // 
            // EDIT_FAN2TH
            // 
            this.EDIT_FAN2TH.Location = new System.Drawing.Point(74, 41);
            this.EDIT_FAN2TH.Name = "EDIT_FAN2TH";
            this.EDIT_FAN2TH.Size = new System.Drawing.Size(49, 19);
            this.EDIT_FAN2TH.TabIndex = 7;
            this.EDIT_FAN2TH.Text = "1100";
            // 
            // EDIT_FAN1TH
            // 
            this.EDIT_FAN1TH.Location = new System.Drawing.Point(74, 18);
            this.EDIT_FAN1TH.Name = "EDIT_FAN1TH";
            this.EDIT_FAN1TH.Size = new System.Drawing.Size(49, 19);
            this.EDIT_FAN1TH.TabIndex = 6;
            this.EDIT_FAN1TH.Text = "1000";
            // 
            // label12
            // 
            this.label12.AutoSize = true;
            this.label12.Location = new System.Drawing.Point(46, 48);
            this.label12.Name = "label12";
            this.label12.Size = new System.Drawing.Size(15, 12);
            this.label12.TabIndex = 5;
            this.label12.Text = "th";
            // 
            // label11
            // 
            this.label11.AutoSize = true;
            this.label11.Location = new System.Drawing.Point(47, 25);
            this.label11.Name = "label11";
            this.label11.Size = new System.Drawing.Size(15, 12);
            this.label11.TabIndex = 4;
            this.label11.Text = "th";
            // 
            // label10
            // 
            this.label10.AutoSize = true;
            this.label10.Location = new System.Drawing.Point(10, 48);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(30, 12);
            this.label10.TabIndex = 3;
            this.label10.Text = "Fan2";
            // 
            // label9
            // 
            this.label9.AutoSize = true;
            this.label9.Location = new System.Drawing.Point(10, 25);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(30, 12);
            this.label9.TabIndex = 2;
            this.label9.Text = "Fan1";
            // 
            // groupBox3
            // 
            this.groupBox3.Controls.Add(this.EDIT_MBTH2);
            this.groupBox3.Controls.Add(this.EDIT_CPUTH2);
            this.groupBox3.Controls.Add(this.label7);
            this.groupBox3.Controls.Add(this.label8);
            this.groupBox3.Controls.Add(this.EDIT_MBTH1);
            this.groupBox3.Controls.Add(this.EDIT_CPUTH1);
            this.groupBox3.Controls.Add(this.label6);
            this.groupBox3.Controls.Add(this.label5);
            this.groupBox3.Controls.Add(this.label4);
            this.groupBox3.Controls.Add(this.label3);
            this.groupBox3.Location = new System.Drawing.Point(8, 55);
            this.groupBox3.Name = "groupBox3";
            this.groupBox3.Size = new System.Drawing.Size(183, 66);
            this.groupBox3.TabIndex = 1;
            this.groupBox3.TabStop = false;
            this.groupBox3.Text = "Temperature Threshold(deg C)";
            // 
            // EDIT_MBTH2
            // 
            this.EDIT_MBTH2.Location = new System.Drawing.Point(137, 38);
            this.EDIT_MBTH2.Name = "EDIT_MBTH2";
            this.EDIT_MBTH2.Size = new System.Drawing.Size(30, 19);
            this.EDIT_MBTH2.TabIndex = 10;
            this.EDIT_MBTH2.Text = "65";
            // 
            // EDIT_CPUTH2
            // 
            this.EDIT_CPUTH2.Location = new System.Drawing.Point(137, 16);
            this.EDIT_CPUTH2.Name = "EDIT_CPUTH2";
            this.EDIT_CPUTH2.Size = new System.Drawing.Size(30, 19);
            this.EDIT_CPUTH2.TabIndex = 9;
            this.EDIT_CPUTH2.Text = "65";
            // 
            // label7
            // 
            this.label7.AutoSize = true;
            this.label7.Location = new System.Drawing.Point(110, 45);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(21, 12);
            this.label7.TabIndex = 8;
            this.label7.Text = "th2";
            // 
            // label8
            // 
            this.label8.AutoSize = true;
            this.label8.Location = new System.Drawing.Point(110, 23);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(21, 12);
            this.label8.TabIndex = 7;
            this.label8.Text = "th2";
            // 
            // EDIT_MBTH1
            // 
            this.EDIT_MBTH1.Location = new System.Drawing.Point(74, 38);
            this.EDIT_MBTH1.Name = "EDIT_MBTH1";
            this.EDIT_MBTH1.Size = new System.Drawing.Size(30, 19);
            this.EDIT_MBTH1.TabIndex = 6;
            this.EDIT_MBTH1.Text = "60";
            // 
            // EDIT_CPUTH1
            // 
            this.EDIT_CPUTH1.Location = new System.Drawing.Point(74, 16);
            this.EDIT_CPUTH1.Name = "EDIT_CPUTH1";
            this.EDIT_CPUTH1.Size = new System.Drawing.Size(30, 19);
            this.EDIT_CPUTH1.TabIndex = 5;
            this.EDIT_CPUTH1.Text = "60";
            // 
            // label6
            // 
            this.label6.AutoSize = true;
            this.label6.Location = new System.Drawing.Point(47, 45);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(21, 12);
            this.label6.TabIndex = 4;
            this.label6.Text = "th1";
            // 
            // label5
            // 
            this.label5.AutoSize = true;
            this.label5.Location = new System.Drawing.Point(47, 23);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(21, 12);
            this.label5.TabIndex = 3;
            this.label5.Text = "th1";
            // 
            // label4
            // 
            this.label4.AutoSize = true;
            this.label4.Location = new System.Drawing.Point(10, 45);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(22, 12);
            this.label4.TabIndex = 2;
            this.label4.Text = "MB";
            // 
            // label3
            // 
            this.label3.AutoSize = true;
            this.label3.Location = new System.Drawing.Point(10, 23);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(28, 12);
            this.label3.TabIndex = 1;
            this.label3.Text = "CPU";
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.Location = new System.Drawing.Point(160, 26);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(31, 12);
            this.label2.TabIndex = 2;
            this.label2.Text = "(sec)";
            // 
            // EDIT_HMSCAN
            // 
            this.EDIT_HMSCAN.Location = new System.Drawing.Point(105, 19);
            this.EDIT_HMSCAN.Name = "EDIT_HMSCAN";
            this.EDIT_HMSCAN.Size = new System.Drawing.Size(49, 19);
            this.EDIT_HMSCAN.TabIndex = 1;
            this.EDIT_HMSCAN.Text = "2";
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Location = new System.Drawing.Point(6, 26);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(93, 12);
            this.label1.TabIndex = 1;
            this.label1.Text = "Scanning Interval";
            // 
            // groupBox9
            // 
            this.groupBox9.Controls.Add(this.groupBox13);
            this.groupBox9.Controls.Add(this.groupBox12);
            this.groupBox9.Controls.Add(this.groupBox11);
            this.groupBox9.Controls.Add(this.groupBox10);
            this.groupBox9.Location = new System.Drawing.Point(15, 301);
            this.groupBox9.Name = "groupBox9";
            this.groupBox9.Size = new System.Drawing.Size(398, 182);
            this.groupBox9.TabIndex = 1;
            this.groupBox9.TabStop = false;
            this.groupBox9.Text = "System Information";
            // 
            // groupBox13
            // 
            this.groupBox13.Controls.Add(this.COMBO_LED);
            this.groupBox13.Controls.Add(this.BTN_SET_LED);
            this.groupBox13.Controls.Add(this.STC_LED2);
            this.groupBox13.Controls.Add(this.BTN_GET_LED);
            this.groupBox13.Controls.Add(this.STC_LED1);
            this.groupBox13.Controls.Add(this.STC_SLED);
            this.groupBox13.Location = new System.Drawing.Point(282, 18);
            this.groupBox13.Name = "groupBox13";
            this.groupBox13.Size = new System.Drawing.Size(105, 158);
            this.groupBox13.TabIndex = 3;
            this.groupBox13.TabStop = false;
            this.groupBox13.Text = "LED Status";
            // 
            // COMBO_LED
            // 
            this.COMBO_LED.FormattingEnabled = true;
            this.COMBO_LED.Items.AddRange(new object[] {
            "SLED_OFF",
            "SLED_ON",
            "SLED_BLINK1",
            "SLED_BLINK2",
            "SLED_GREEN",
            "SLED_RED"});
            this.COMBO_LED.Location = new System.Drawing.Point(10, 130);
            this.COMBO_LED.Name = "COMBO_LED";
            this.COMBO_LED.Size = new System.Drawing.Size(85, 20);
            this.COMBO_LED.TabIndex = 16;
            this.COMBO_LED.Text = "SLED_OFF";
            // 
            // BTN_SET_LED
            // 
            this.BTN_SET_LED.Location = new System.Drawing.Point(50, 107);
            this.BTN_SET_LED.Name = "BTN_SET_LED";
            this.BTN_SET_LED.Size = new System.Drawing.Size(45, 18);
            this.BTN_SET_LED.TabIndex = 15;
            this.BTN_SET_LED.Text = "Set";
            this.BTN_SET_LED.UseVisualStyleBackColor = true;
            this.BTN_SET_LED.Click += new System.EventHandler(this.BTN_SET_LED_Click);
            // 
            // STC_LED2
            // 
            this.STC_LED2.AutoSize = true;
            this.STC_LED2.Location = new System.Drawing.Point(12, 90);
            this.STC_LED2.Name = "STC_LED2";
            this.STC_LED2.Size = new System.Drawing.Size(19, 12);
            this.STC_LED2.TabIndex = 14;
            this.STC_LED2.Text = "L2:";
            // 
            // BTN_GET_LED
            // 
            this.BTN_GET_LED.Location = new System.Drawing.Point(50, 16);
            this.BTN_GET_LED.Name = "BTN_GET_LED";
            this.BTN_GET_LED.Size = new System.Drawing.Size(45, 18);
            this.BTN_GET_LED.TabIndex = 13;
            this.BTN_GET_LED.Text = "Get";
            this.BTN_GET_LED.UseVisualStyleBackColor = true;
            this.BTN_GET_LED.Click += new System.EventHandler(this.BTN_GET_LED_Click);
            // 
            // STC_LED1
            // 
            this.STC_LED1.AutoSize = true;
            this.STC_LED1.Location = new System.Drawing.Point(12, 67);
            this.STC_LED1.Name = "STC_LED1";
            this.STC_LED1.Size = new System.Drawing.Size(19, 12);
            this.STC_LED1.TabIndex = 10;
            this.STC_LED1.Text = "L1:";
            // 
            // STC_SLED
            // 
            this.STC_SLED.AutoSize = true;
            this.STC_SLED.Location = new System.Drawing.Point(12, 44);
            this.STC_SLED.Name = "STC_SLED";
            this.STC_SLED.Size = new System.Drawing.Size(35, 12);
            this.STC_SLED.TabIndex = 9;
            this.STC_SLED.Text = "SLED:";
            // 
            // groupBox12
            // 
            this.groupBox12.Controls.Add(this.STC_V15);
            this.groupBox12.Controls.Add(this.label36);
            this.groupBox12.Controls.Add(this.STC_V5SB);
            this.groupBox12.Controls.Add(this.label34);
            this.groupBox12.Controls.Add(this.STC_V12);
            this.groupBox12.Controls.Add(this.label32);
            this.groupBox12.Controls.Add(this.BTN_GET_VLT);
            this.groupBox12.Controls.Add(this.STC_V5);
            this.groupBox12.Controls.Add(this.STC_V33);
            this.groupBox12.Controls.Add(this.label29);
            this.groupBox12.Controls.Add(this.label30);
            this.groupBox12.Location = new System.Drawing.Point(172, 18);
            this.groupBox12.Name = "groupBox12";
            this.groupBox12.Size = new System.Drawing.Size(105, 158);
            this.groupBox12.TabIndex = 2;
            this.groupBox12.TabStop = false;
            this.groupBox12.Text = "Voltage (V)";
            // 
            // STC_V15
            // 
            this.STC_V15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_V15.Location = new System.Drawing.Point(50, 136);
            this.STC_V15.Name = "STC_V15";
            this.STC_V15.Size = new System.Drawing.Size(37, 12);
            this.STC_V15.TabIndex = 19;
            this.STC_V15.Text = "N/A";
            // 
            // label36
            // 
            this.label36.AutoSize = true;
            this.label36.Location = new System.Drawing.Point(12, 136);
            this.label36.Name = "label36";
            this.label36.Size = new System.Drawing.Size(27, 12);
            this.label36.TabIndex = 18;
            this.label36.Text = "1.5V";
            // 
            // STC_V5SB
            // 
            this.STC_V5SB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_V5SB.Location = new System.Drawing.Point(50, 113);
            this.STC_V5SB.Name = "STC_V5SB";
            this.STC_V5SB.Size = new System.Drawing.Size(37, 12);
            this.STC_V5SB.TabIndex = 17;
            this.STC_V5SB.Text = "N/A";
            // 
            // label34
            // 
            this.label34.AutoSize = true;
            this.label34.Location = new System.Drawing.Point(12, 113);
            this.label34.Name = "label34";
            this.label34.Size = new System.Drawing.Size(34, 12);
            this.label34.TabIndex = 16;
            this.label34.Text = "5VSB";
            // 
            // STC_V12
            // 
            this.STC_V12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_V12.Location = new System.Drawing.Point(50, 90);
            this.STC_V12.Name = "STC_V12";
            this.STC_V12.Size = new System.Drawing.Size(37, 12);
            this.STC_V12.TabIndex = 15;
            this.STC_V12.Text = "N/A";
            // 
            // label32
            // 
            this.label32.AutoSize = true;
            this.label32.Location = new System.Drawing.Point(12, 90);
            this.label32.Name = "label32";
            this.label32.Size = new System.Drawing.Size(25, 12);
            this.label32.TabIndex = 14;
            this.label32.Text = "12V";
            // 
            // BTN_GET_VLT
            // 
            this.BTN_GET_VLT.Location = new System.Drawing.Point(50, 16);
            this.BTN_GET_VLT.Name = "BTN_GET_VLT";
            this.BTN_GET_VLT.Size = new System.Drawing.Size(45, 18);
            this.BTN_GET_VLT.TabIndex = 13;
            this.BTN_GET_VLT.Text = "Get";
            this.BTN_GET_VLT.UseVisualStyleBackColor = true;
            this.BTN_GET_VLT.Click += new System.EventHandler(this.BTN_GET_VLT_Click);
            // 
            // STC_V5
            // 
            this.STC_V5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_V5.Location = new System.Drawing.Point(50, 67);
            this.STC_V5.Name = "STC_V5";
            this.STC_V5.Size = new System.Drawing.Size(37, 12);
            this.STC_V5.TabIndex = 12;
            this.STC_V5.Text = "N/A";
            // 
            // STC_V33
            // 
            this.STC_V33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_V33.Location = new System.Drawing.Point(50, 44);
            this.STC_V33.Name = "STC_V33";
            this.STC_V33.Size = new System.Drawing.Size(37, 12);
            this.STC_V33.TabIndex = 11;
            this.STC_V33.Text = "N/A";
            // 
            // label29
            // 
            this.label29.AutoSize = true;
            this.label29.Location = new System.Drawing.Point(12, 67);
            this.label29.Name = "label29";
            this.label29.Size = new System.Drawing.Size(19, 12);
            this.label29.TabIndex = 10;
            this.label29.Text = "5V";
            // 
            // label30
            // 
            this.label30.AutoSize = true;
            this.label30.Location = new System.Drawing.Point(12, 44);
            this.label30.Name = "label30";
            this.label30.Size = new System.Drawing.Size(27, 12);
            this.label30.TabIndex = 9;
            this.label30.Text = "3.3V";
            // 
            // groupBox11
            // 
            this.groupBox11.Controls.Add(this.BTN_GET_FAN);
            this.groupBox11.Controls.Add(this.STC_FAN2);
            this.groupBox11.Controls.Add(this.STC_FAN1);
            this.groupBox11.Controls.Add(this.label27);
            this.groupBox11.Controls.Add(this.label28);
            this.groupBox11.Location = new System.Drawing.Point(12, 100);
            this.groupBox11.Name = "groupBox11";
            this.groupBox11.Size = new System.Drawing.Size(155, 76);
            this.groupBox11.TabIndex = 1;
            this.groupBox11.TabStop = false;
            this.groupBox11.Text = "Fan Speed (rpm)";
            // 
            // BTN_GET_FAN
            // 
            this.BTN_GET_FAN.Location = new System.Drawing.Point(98, 18);
            this.BTN_GET_FAN.Name = "BTN_GET_FAN";
            this.BTN_GET_FAN.Size = new System.Drawing.Size(45, 18);
            this.BTN_GET_FAN.TabIndex = 13;
            this.BTN_GET_FAN.Text = "Get";
            this.BTN_GET_FAN.UseVisualStyleBackColor = true;
            this.BTN_GET_FAN.Click += new System.EventHandler(this.BTN_GET_FAN_Click);
            // 
            // STC_FAN2
            // 
            this.STC_FAN2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_FAN2.Location = new System.Drawing.Point(50, 51);
            this.STC_FAN2.Name = "STC_FAN2";
            this.STC_FAN2.Size = new System.Drawing.Size(37, 12);
            this.STC_FAN2.TabIndex = 12;
            this.STC_FAN2.Text = "N/A";
            // 
            // STC_FAN1
            // 
            this.STC_FAN1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_FAN1.Location = new System.Drawing.Point(50, 24);
            this.STC_FAN1.Name = "STC_FAN1";
            this.STC_FAN1.Size = new System.Drawing.Size(37, 12);
            this.STC_FAN1.TabIndex = 11;
            this.STC_FAN1.Text = "N/A";
            // 
            // label27
            // 
            this.label27.AutoSize = true;
            this.label27.Location = new System.Drawing.Point(12, 51);
            this.label27.Name = "label27";
            this.label27.Size = new System.Drawing.Size(34, 12);
            this.label27.TabIndex = 10;
            this.label27.Text = "FAN2";
            // 
            // label28
            // 
            this.label28.AutoSize = true;
            this.label28.Location = new System.Drawing.Point(12, 24);
            this.label28.Name = "label28";
            this.label28.Size = new System.Drawing.Size(34, 12);
            this.label28.TabIndex = 9;
            this.label28.Text = "FAN1";
            // 
            // groupBox10
            // 
            this.groupBox10.Controls.Add(this.BTN_GET_TMP);
            this.groupBox10.Controls.Add(this.STC_MBTEMP);
            this.groupBox10.Controls.Add(this.STC_CPUTEMP);
            this.groupBox10.Controls.Add(this.label25);
            this.groupBox10.Controls.Add(this.label26);
            this.groupBox10.Location = new System.Drawing.Point(12, 18);
            this.groupBox10.Name = "groupBox10";
            this.groupBox10.Size = new System.Drawing.Size(155, 76);
            this.groupBox10.TabIndex = 0;
            this.groupBox10.TabStop = false;
            this.groupBox10.Text = "Temperature (deg C)";
            // 
            // BTN_GET_TMP
            // 
            this.BTN_GET_TMP.Location = new System.Drawing.Point(98, 18);
            this.BTN_GET_TMP.Name = "BTN_GET_TMP";
            this.BTN_GET_TMP.Size = new System.Drawing.Size(45, 18);
            this.BTN_GET_TMP.TabIndex = 13;
            this.BTN_GET_TMP.Text = "Get";
            this.BTN_GET_TMP.UseVisualStyleBackColor = true;
            this.BTN_GET_TMP.Click += new System.EventHandler(this.BTN_GET_TMP_Click);
            // 
            // STC_MBTEMP
            // 
            this.STC_MBTEMP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_MBTEMP.Location = new System.Drawing.Point(50, 51);
            this.STC_MBTEMP.Name = "STC_MBTEMP";
            this.STC_MBTEMP.Size = new System.Drawing.Size(37, 12);
            this.STC_MBTEMP.TabIndex = 12;
            this.STC_MBTEMP.Text = "N/A";
            // 
            // STC_CPUTEMP
            // 
            this.STC_CPUTEMP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_CPUTEMP.Location = new System.Drawing.Point(50, 24);
            this.STC_CPUTEMP.Name = "STC_CPUTEMP";
            this.STC_CPUTEMP.Size = new System.Drawing.Size(37, 12);
            this.STC_CPUTEMP.TabIndex = 11;
            this.STC_CPUTEMP.Text = "N/A";
            // 
            // label25
            // 
            this.label25.AutoSize = true;
            this.label25.Location = new System.Drawing.Point(12, 51);
            this.label25.Name = "label25";
            this.label25.Size = new System.Drawing.Size(22, 12);
            this.label25.TabIndex = 10;
            this.label25.Text = "MB";
            // 
            // label26
            // 
            this.label26.AutoSize = true;
            this.label26.Location = new System.Drawing.Point(12, 24);
            this.label26.Name = "label26";
            this.label26.Size = new System.Drawing.Size(28, 12);
            this.label26.TabIndex = 9;
            this.label26.Text = "CPU";
            // 
            // groupBox15
            // 
            this.groupBox15.Controls.Add(this.STC_RETURN);
            this.groupBox15.Location = new System.Drawing.Point(15, 480);
            this.groupBox15.Name = "groupBox15";
            this.groupBox15.Size = new System.Drawing.Size(398, 50);
            this.groupBox15.TabIndex = 3;
            this.groupBox15.TabStop = false;
            this.groupBox15.Text = "Retrun Value";
            // 
            // STC_RETURN
            // 
            this.STC_RETURN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.STC_RETURN.Location = new System.Drawing.Point(12, 16);
            this.STC_RETURN.Name = "STC_RETURN";
            this.STC_RETURN.Size = new System.Drawing.Size(365, 29);
            this.STC_RETURN.TabIndex = 11;
            this.STC_RETURN.Text = "N/A";
            // 
            // groupBox22
            // 
            this.groupBox22.Controls.Add(this.BTN_CLOSE);
            this.groupBox22.Controls.Add(this.BTN_OPEN);
            this.groupBox22.Location = new System.Drawing.Point(120, 540);
            this.groupBox22.Name = "groupBox22";
            this.groupBox22.Size = new System.Drawing.Size(290, 50);
            this.groupBox22.TabIndex = 6;
            this.groupBox22.TabStop = false;
            this.groupBox22.Text = "Control";
            // 
            // BTN_CLOSE
            // 
            this.BTN_CLOSE.Location = new System.Drawing.Point(223, 18);
            this.BTN_CLOSE.Name = "BTN_CLOSE";
            this.BTN_CLOSE.Size = new System.Drawing.Size(61, 21);
            this.BTN_CLOSE.TabIndex = 3;
            this.BTN_CLOSE.Text = "Close";
            this.BTN_CLOSE.UseVisualStyleBackColor = true;
            this.BTN_CLOSE.Click += new System.EventHandler(this.BTN_CLOSE_Click);
            // 
            // BTN_OPEN
            // 
            this.BTN_OPEN.Location = new System.Drawing.Point(151, 18);
            this.BTN_OPEN.Name = "BTN_OPEN";
            this.BTN_OPEN.Size = new System.Drawing.Size(61, 21);
            this.BTN_OPEN.TabIndex = 2;
            this.BTN_OPEN.Text = "Open";
            this.BTN_OPEN.UseVisualStyleBackColor = true;
            this.BTN_OPEN.Click += new System.EventHandler(this.BTN_OPEN_Click);
            // 
            // CHK_STATUS_MSG
            // 
            this.CHK_STATUS_MSG.AutoSize = true;
            this.CHK_STATUS_MSG.Location = new System.Drawing.Point(12, 20);
            this.CHK_STATUS_MSG.Name = "CHK_STATUS_MSG";
            this.CHK_STATUS_MSG.Size = new System.Drawing.Size(121, 16);
            this.CHK_STATUS_MSG.TabIndex = 15;
            this.CHK_STATUS_MSG.Text = "status by message";
            this.CHK_STATUS_MSG.UseVisualStyleBackColor = true;
            // 
            // MTSample
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(421, 594);
            this.Controls.Add(this.groupBox22);
            this.Controls.Add(this.groupBox15);
            this.Controls.Add(this.groupBox9);
            this.Controls.Add(this.groupBox1);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "MTSample";
            this.Text = "MTSample";
            this.groupBox1.ResumeLayout(false);
            this.groupBox8.ResumeLayout(false);
            this.groupBox7.ResumeLayout(false);
            this.groupBox7.PerformLayout();
            this.groupBox6.ResumeLayout(false);
            this.groupBox6.PerformLayout();
            this.groupBox5.ResumeLayout(false);
            this.groupBox5.PerformLayout();
            this.groupBox2.ResumeLayout(false);
            this.groupBox2.PerformLayout();
            this.groupBox4.ResumeLayout(false);
            this.groupBox4.PerformLayout();
            this.groupBox3.ResumeLayout(false);
            this.groupBox3.PerformLayout();
            this.groupBox9.ResumeLayout(false);
            this.groupBox13.ResumeLayout(false);
            this.groupBox13.PerformLayout();
            this.groupBox12.ResumeLayout(false);
            this.groupBox12.PerformLayout();
            this.groupBox11.ResumeLayout(false);
            this.groupBox11.PerformLayout();
            this.groupBox10.ResumeLayout(false);
            this.groupBox10.PerformLayout();
            this.groupBox15.ResumeLayout(false);
            this.groupBox22.ResumeLayout(false);
            this.ResumeLayout(false);

    }
}

}
