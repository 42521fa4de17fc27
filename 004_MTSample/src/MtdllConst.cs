using System;

    /// <summary>
    /// Groups reuse values: SLED_OFF and WDT_RESET are both 0, SLED_BLINK1 equals CPU_TH1, WDT_POL
    /// equals FAN1_TH and WDT_POH equals FAN2_TH. Compare only within one group. ToString may print
    /// a name from another group.
    /// </summary>
    public enum MtdllConst
    {                          /* Over Limit Bit = 1    */
                               /* CPU:Over Limit Bit = 1    */
        CPU_TH1 = 0x00000001,
        CPU_TH2 = 0x00000002,
        MB_TH1 = 0x00000004,    /* MB:Over Limit Bit = 1    */
        MB_TH2 = 0x00000008,
        FAN1_TH = 0x00000010,    /* Fan_1:Over Limit Bit = 1    */
        FAN2_TH = 0x00000020,    /* Fan_2:Over Limit Bit = 1    */
        SMART_TH = 0x00000040,    /* S.M.A.R.T Attribute Value not equal Threshold Value */
                                  /* Big Endian:1-2-3-4  Little Endian:4-3-2-1 */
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
        SLED_ON = 0xFF,
        SLED_OFF = 0x00,
        SLED_BLINK1 = 0x01,
        SLED_BLINK2 = 0x02,
        SLED_GREEN = 0x03,
        SLED_RED = 0x04,
        SLED_NOTSUPPORT = 0xFE,

        WDT_RESET = 0x00,
        WDT_POL = 0x10,
        WDT_POH = 0x20,
        WDT_SCI = 0x30,
        WDT_NONE = 0xFF,
    }
