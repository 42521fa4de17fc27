namespace MTSample
{
    public static class Define
    {
        /// <summary>
        /// 1034 is WM_USER (0x0400 = 1024) plus 10, with the next two at +11 and +12. This keeps
        /// them clear of system message numbers.
        /// </summary>
        public const int WM_RECV_STAT = 1034;
        public const int WM_RECV_ERR = 1035;
        public const int WM_RECV_EVT = 1036;
        /// <summary>
        /// Same bit values as MtdllConst, so change both together. Each condition owns one bit, so
        /// several can be set at once and are tested with &amp;.
        /// </summary>
        public const int CPU_TH1 = 0x0001;       /* CPU:Over Limit Bit = 1    */
		public const int CPU_TH2 = 0x0002;
		public const int MB_TH1 = 0x0004;
		public const int MB_TH2 = 0x0008;
		public const int FAN1_TH = 0x0010;
		public const int FAN2_TH = 0x0020;
		public const int SMART_TH = 0x0040;
		public const int RAW_READ_ERROR_RATE = 0x0080;
		public const int THROUGHPUT_PERFORMANCE = 0x0100;
		public const int SPIN_UP_TIME = 0x0200;
		public const int REALLOCATED_SECTOR_COUNT = 0x0400;
		public const int SEEK_ERROR_RATE = 0x0800;
		public const int SEEK_TIME_PERFORMANCE = 0x1000;
		public const int SPIN_RETRY_COUNT = 0x2000;
	}
}
