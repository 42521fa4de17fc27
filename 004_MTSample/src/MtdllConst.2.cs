/// <summary>
/// 監視システムソフトウェアライブラリC#対応 定数定義ファイル
/// 版数 : 02.09.02
/// </summary>
#pragma warning disable 1591

public enum MtdllConst : int
{
    /// <summary>
    /// Bit flags with the same values as the Define constants.
    /// </summary>
    CPU_TH1 = 0x00000001,
    CPU_TH2 = 0x00000002,
    MB_TH1 = 0x00000004,
    MB_TH2 = 0x00000008,
    FAN1_TH = 0x00000010,
    FAN2_TH = 0x00000020,
    SMART_TH = 0x00000040,
    RAW_READ_ERROR_RATE = 0x00000080,
    THROUGHPUT_PERFORMANCE = 0x00000100,
    SPIN_UP_TIME = 0x00000200,
    REALLOCATED_SECTOR_COUNT = 0x00000400,
    SEEK_ERROR_RATE = 0x00000800,
    SEEK_TIME_PERFORMANCE = 0x00001000,
    SPIN_RETRY_COUNT = 0x00002000,
    /// <summary>
    /// The SLED values are display modes, not bit flags, so compare them for equality and do not OR
    /// them.
    /// </summary>
    SLED_ON = 0xff,   // Disttlay LED On
    SLED_OFF = 0x00,  // Disttlay LED Off
    SLED_BLINK1 = 0x01,   // Disttlay LED 通電0.5秒 消灯0.5秒
    SLED_BLINK2 = 0x02,   // Disttlay LED 通電1.0秒 消灯1.0秒
    SLED_GREEN = 0x03,
    SLED_RED = 0x04,
    SLED_NOTSUPPORT = 0xfe,   // Disttlay Not Support
    /// <summary>
    /// The WDT action codes reuse values from other groups, such as 0x00 for both WDT_RESET and
    /// SLED_OFF. Compare them only within their own group.
    /// </summary>
    WDT_RESET = 0x00,
    WDT_POL = 0x10,
    WDT_POH = 0x20,
    WDT_SCI = 0x30,
    WDT_NONE = 0xff,
}
#pragma warning restore
