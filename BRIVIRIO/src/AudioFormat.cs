namespace BRIVIRIO {
    /// <summary>
    /// The EDID audio formats, one setting each, in the order the @SAF command numbers them 0 to 6.
    /// </summary>
    public class AudioFormat {
        public int LinearPCM { get; private set; }
        public int DolbyDigital { get; private set; }
        public int AAC { get; private set; }
        public int DolbyDigitalPlus { get; private set; }
        public int DTS { get; private set; }
        public int DTSHD { get; private set; }
        public int DolbyTrueHD { get; private set; }

        public AudioFormat(int linearPCM, int dolbyDigital, int aac, int dolbyDigitalPlus, int dts, int dtsHD, int dolbyTrueHD) {
            LinearPCM = linearPCM;
            DolbyDigital = dolbyDigital;
            AAC = aac;
            DolbyDigitalPlus = dolbyDigitalPlus;
            DTS = dts;
            DTSHD = dtsHD;
            DolbyTrueHD = dolbyTrueHD;
        }
    }
}
