using System;
using System.Runtime.InteropServices;

/// <summary>
/// 監視システムライブラリのC#対応 引数定義ファイルです
/// 版数 : 02.09.02
/// </summary>
#pragma warning disable 1591

namespace MTSample
{
    /// <summary>
    /// These codes duplicate the MtdllConst values with the same names, so a change here must be
    /// made there too. Each threshold and S.M.A.R.T. value is a single bit, so several can be
    /// OR-combined into one status word.
    /// </summary>
    public static class Define
    {
        /// <summary>
        /// 完走メッセージ通知コード定義
        /// </summary>
        public const int WM_RECV_STAT = 1034;   // 1034 (0x40A) 完走データ受信

        /// <summary>
        /// エラーイベントメッセージ通知コード定義
        /// </summary>
        public const int WM_RECV_ERR = 1035;   // 1035 (0x40B) エラーデータ受信

        /// <summary>
        /// 定期通知付きイベントメッセージ通知コード定義
        /// </summary>
        public const int WM_RECV_EVT = 1036;   // 1036 (0x40C) 定期通知付きイベントデータ受信

        /// <summary>
        /// ユーザー設定閾値オーバー定義
        /// </summary>
        public const int CPU_TH1 = 0x00000001;   // 01 00 00 00 CPU温度閾値1
        /// <summary>
        /// Each threshold flag owns a distinct bit, so test one with (status &amp; CPU_TH2) != 0
        /// rather than equality. The byte column shows the little-endian order in memory.
        /// </summary>
        public const int CPU_TH2 = 0x00000002;   // 02 00 00 00 CPU温度閾値2
        public const int MB_TH1 = 0x00000004;   // 04 00 00 00 MB温度閾値1
        public const int MB_TH2 = 0x00000008;   // 08 00 00 00 MB温度閾値2
        public const int FAN1_TH = 0x00000010;   // 10 00 00 00 FAN-1回転閾値
        public const int FAN2_TH = 0x00000020;   // 20 00 00 00 FAN-2回転閾値

        /// <summary>
        /// HDD/SSD-S.M.A.R.T定義
        /// </summary>
        public const int SMART_TH = 0x00000040;    // 40 00 00 00 HDD/SSD-S.M.A.R.T閾値

        /// <summary>
        /// The per-attribute S.M.A.R.T. bits continue upward after SMART_TH. For example, 0x100 is
        /// stored as bytes 00 01 00 00.
        /// </summary>
        public const int RAW_READ_ERROR_RATE = 0x00000080;    // 80 00 00 00 HDD/SSD-S.M.A.R.T No.01 Raw Read Error Rate（生読み込みエラー率）
        public const int THROUGHPUT_PERFORMANCE = 0x00000100;    // 00 01 00 00 HDD/SSD-S.M.A.R.T No.02 Throughput Performance（スループット性能）
        public const int SPIN_UP_TIME = 0x00000200;    // 00 02 00 00 HDD-S.M.A.R.T No.03 Spin-Up Time（スピンアップ時間）
        public const int REALLOCATED_SECTOR_COUNT = 0x00000400;    // 00 04 00 00 HDD-S.M.A.R.T No.05 Reallocated Sector Count（再配置セクタ数）
        public const int SEEK_ERROR_RATE = 0x00000800;    // 00 08 00 00 HDD-S.M.A.R.T No.07 Seek Error Rate（シークエラー率）
        public const int SEEK_TIME_PERFORMANCE = 0x00001000;    // 00 10 00 00 HDD-S.M.A.R.T No.08 Seek Time Performance（シーク性能）
        public const int SPIN_RETRY_COUNT = 0x00002000;    // 00 20 00 00 HDD-S.M.A.R.T No.0A Spin Retry Count（スピンドルリトライ）
    }
}

#region 構造体クラス
/// <summary>
/// 温度情報構造体
/// </summary>
[StructLayout(LayoutKind.Sequential)]
public struct TEMPVAL
{
    /// <summary>
    /// Sequential layout means field order must match the native struct exactly. This struct is two
    /// one-byte fields, 2 bytes in all.
    /// </summary>
    [MarshalAs(UnmanagedType.U1)] public byte ucCPU;		// CPU温度
    [MarshalAs(UnmanagedType.U1)] public byte ucMB;			// MB温度
}

/// <summary>
/// 電圧情報構造体
/// </summary>
[StructLayout(LayoutKind.Sequential)]
public struct VOLTAGE
{
    /// <summary>
    /// Values are in hundredths of a volt. For example, 330 means 3.30 V, and lVM12 of -1200 means
    /// -12.00 V.
    /// </summary>
    [MarshalAs(UnmanagedType.I4)] public int lVCore;		// VCORE		*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lV33;			// V3.3			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lV5;			// V5			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lV12;			// V12			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lVM12;			// V-12			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lVM5;			// V-5			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lV5SB;			// 5VSB			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lVBat;			// VBat			*0.01V
}

/// <summary>
/// 電圧情報拡張構造体
/// </summary>
[StructLayout(LayoutKind.Sequential)]
public struct VOLTAGEEX
{
    /// <summary>
    /// The first eight fields keep the same order as VOLTAGE, so both layouts share the same first
    /// 32 bytes.
    /// </summary>
    [MarshalAs(UnmanagedType.I4)] public int lVCore;		// VCORE		*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lV33;			// V3.3			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lV5;			// V5			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lV12;			// V12			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lVM12;			// V-12			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lVM5;			// V-5			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lV5SB;			// 5VSB			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lVBat;			// VBat			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lV1_5;			// 1.5V			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lV1_8;			// 1.8V			*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lV1_05;		// 1.05V		*0.01V
    [MarshalAs(UnmanagedType.I4)] public int lV3VSB;		// 3VSB			*0.01V
    /// <summary>
    /// Fifteen ints are stored inline. The array must be allocated with 15 elements before the
    /// struct is passed. The total size is 12*4 + 15*4 = 108 bytes.
    /// </summary>
    [MarshalAs(UnmanagedType.ByValArray, SizeConst = 15)] public int[] lVExt;       // 予約			*0.01V
}

/// <summary>
/// スイッチ状態構造体
/// </summary>
[StructLayout(LayoutKind.Sequential)]
public struct SwitchStatus
{
    /// <summary>
    /// One switch word plus 15 reserved words gives 64 bytes. The reserved array needs 15 elements
    /// before marshaling.
    /// </summary>
    [MarshalAs(UnmanagedType.U4)] public UInt32 dwSW;						// スイッチ状態
    [MarshalAs(UnmanagedType.ByValArray, SizeConst = 15)] public UInt32[] dwReserved;	// 予約
}

/// <summary>
/// サーマル異常時の情報
/// </summary>
[StructLayout(LayoutKind.Sequential)]
public struct THERMTEMPVAL
{
    public Int16 nTherm1;				// ThermalIN1温度
    public Int16 nTherm2;				// ThermalIN2温度
    public Int16 nTherm3;				// ThermalIN3温度
    public Int16 nErrCode;				// エラーコード
}

/// <summary>
/// FAN回転数構造体
/// </summary>
[StructLayout(LayoutKind.Sequential)]
public struct FANSPEED
{
    [MarshalAs(UnmanagedType.U2)] public UInt16 usFan1;					// FAN-1
    [MarshalAs(UnmanagedType.U2)] public UInt16 usFan2;					//FAN-2
}

/// <summary>
/// LED状態構造体
/// </summary>
[StructLayout(LayoutKind.Sequential)]
public struct LEDSTATUS
{
    [MarshalAs(UnmanagedType.U1)] public Byte ucSLED;					// STATUS-LED
    [MarshalAs(UnmanagedType.U1)] public Byte ucL1;						// L1(6A11A4LED)
    [MarshalAs(UnmanagedType.U1)] public Byte ucL2;						// L2(FAN1-LED)
    /// <summary>
    /// Three LED bytes plus 13 reserved gives 16 bytes. The reserved array needs 13 elements.
    /// </summary>
    [MarshalAs(UnmanagedType.ByValArray, SizeConst = 13)] public Byte[] ucReserved;     // 予約
}

/// <summary>
/// WDT設定構造体
/// </summary>
[StructLayout(LayoutKind.Sequential)]
public struct WDTVAL
{
    /// <summary>
    /// Both values are in seconds.
    /// </summary>
    public int dwTimeOut;						// WDTタイムアウト値(秒)
    public int dwTickOut;						// WDTティック値(秒)
}

/// <summary>
/// イベント設定構造体
/// </summary>
[StructLayout(LayoutKind.Sequential)]
public struct EVTPARAM
{
    /// <summary>
    /// A bool field here marshals as a 4-byte Win32 BOOL by default, not as one byte, which affects
    /// every following offset.
    /// </summary>
    public bool bThermEnable;                       // サーマルイベント通知
    public bool bDcinEnable;                        // DCIN異常通知
    public char cUThThrem1;                         // ThermalIN1上限閾値(℃)
    public char cUThThrem2;                         // ThermalIN2上限閾値(℃)
    public char cUThThrem3;                         // ThermalIN3上限閾値(℃)
    public char cLThThrem1;                         // ThermalIN1下限閾値(℃)
    public char cLThThrem2;                         // ThermalIN2下限閾値(℃)
    public char cLThThrem3;                         // ThermalIN3下限閾値(℃)
    public short nUThVlt;                           // 電圧上限閾値(DCIN)
    public short nLThVlt;                           // 電圧下限閾値(DCIN)
    public Int32 hWnd;                  // 通知先ウィンドウハンドル
    public UInt32 uiEvtMsg;                 // イベント時のウィンドウメッセージ
    public bool bEventLog;                          // ログ出力有効フラグ
    public Int32 hEvt;                      // イベントハンドル
    [MarshalAs(UnmanagedType.ByValArray, SizeConst = 15)] public UInt32[] nReserve;
}

/// <summary>
/// 日付/時刻構造体
/// </summary>
[StructLayout(LayoutKind.Sequential)]
public struct RTCTIME
{
    public byte ucSec;      // 秒
    public byte ucMinute;       // 分
    public byte ucHour;     // 時
    public byte ucDay;      // 曜日
    public byte ucDate;     // 日付
    public byte ucMonth;        // 月
    public byte usYear;     // 年
}

/// <summary>
/// Eight UInt16 fields in the Win32 SYSTEMTIME order; reordering breaks the native layout.
/// </summary>
public struct SYSTEMTIME
{
    public UInt16 wYear;
    public UInt16 wMonth;
    public UInt16 wDayOfWeek;
    public UInt16 wDay;
    public UInt16 wHour;
    public UInt16 wMinute;
    public UInt16 wSecond;
    public UInt16 wMilliseconds;
}

/// <summary>
/// 監視状態取得構造体
/// </summary>
[StructLayout(LayoutKind.Sequential)]
public struct MTSTATUS
{
    /// <summary>
    /// Field order is part of the native layout, including the non-public members. Do not reorder
    /// or remove them.
    /// </summary>
    public bool bSmart;								// CheckSmart同時実行有効フラグ
    TEMPVAL temp;									// 温度情報
    FANSPEED fan;									// FAN回転数
    public int dwStatus;							// ステータス情報
    SYSTEMTIME systime;								// 現在の時刻情報
    public int hMonitorThread;                      // 監視スレッドハンドル
    public int dwScanCount;                         // 監視周回数
    public bool bRTCInit;                           // RTC初期化フラグ
    public int hEV;                                 // 監視スレッド終了イベント
}

/// <summary>
/// 動作時間構造体
/// (※現状、64bit積算計算は、実装しない)
/// </summary>
[StructLayout(LayoutKind.Sequential)]
public struct RUNTIME
{
    /// <summary>
    /// Run time is split into parts. For example, 3725 seconds is held as ucHour 1, ucMinute 2,
    /// ucSec 5.
    /// </summary>
    public int ucSec;                               // 秒
    public int ucMinute;                            // 分
    public int ucHour;                              // 時
}

/// <summary>
/// 監視パラメータ設定構造体
/// </summary>
[StructLayout(LayoutKind.Sequential)]
public struct MONITORPARAM
{
    /// <summary>
    /// Temperature thresholds in degrees Celsius, one byte each, so the range is 0 to 255.
    /// </summary>
    [MarshalAs(UnmanagedType.U1)] public byte ucCPUth1;                                  // CPU温度1異常閾値(℃)
    [MarshalAs(UnmanagedType.U1)] public byte ucCPUth2;                                  // CPU温度2異常閾値(℃)
    [MarshalAs(UnmanagedType.U1)] public byte ucMBth1;                                       // MB温度1異常閾値(℃)
    [MarshalAs(UnmanagedType.U1)] public byte ucMBth2;                                       // MB温度2異常閾値(℃)
    [MarshalAs(UnmanagedType.U2)] public UInt16 usFan1th;                                // FAN1異常閾値(%)
    [MarshalAs(UnmanagedType.U2)] public UInt16 usFan2th;                                // FAN2異常閾値(%)

    /// <summary>
    /// IntPtr is 4 or 8 bytes depending on process bitness, so offsets after it shift between
    /// 32-bit and 64-bit builds. hWnd is fixed at 8 bytes.
    /// </summary>
    public IntPtr hEvent;                                        // 終了イベント用イベントハンドル
    [MarshalAs(UnmanagedType.I8)] public Int64 hWnd;                                     // 通知ウインドウハンドル

    [MarshalAs(UnmanagedType.U4)] public uint uiMess;                                    // 通知ウインドウ通知コード
    [MarshalAs(UnmanagedType.U4)] public uint uiMessStatus;                              // 完走通知ウインドウ通知コード
    /// <summary>
    /// lScanIntervalHWM is in milliseconds. lScanIntervalSMART is in 10-second units, so 6 means a
    /// 60-second period.
    /// </summary>
    [MarshalAs(UnmanagedType.I4)] public uint lScanIntervalHWM;                          // ハードウェア監視（DLLコール）周期（単位msec） 
    [MarshalAs(UnmanagedType.I4)] public uint lScanIntervalSMART;                        // S.M.A.R.T監視周期（ハードウェア監視ループ）周期（単位10sec） 
    public IntPtr hMonitorStop;                                  // 監視スレッド停止用イベントハンドル（Windows⇒SDKへの通知用）
    [MarshalAs(UnmanagedType.I4)] public int lSIOMutexWait;                                // スーパーIOアクセスMutex待ち遅延時間(msec)
    public bool bEventLog;                               // ログ出力有効フラグ
};
#endregion
#pragma warning restore
