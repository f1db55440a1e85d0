namespace BRIVIRIO {
    /// <summary>
    /// The COM port settings as the unit numbers them.
    /// </summary>
    public class RS232CParameter {
        public int Bps { get; private set; }
        public int DataBit { get; private set; }
        public int ParityBit { get; private set; }
        public int StopBit { get; private set; }

        public RS232CParameter(int bps, int dataBit, int parityBit, int stopBit) {
            Bps = bps;
            DataBit = dataBit;
            ParityBit = parityBit;
            StopBit = stopBit;
        }
    }
}
