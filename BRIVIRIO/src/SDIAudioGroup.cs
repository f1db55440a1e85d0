namespace BRIVIRIO {
    /// <summary>
    /// The two audio groups an SDI output embeds.
    /// </summary>
    public class SDIAudioGroup {
        public int PrimaryAudio { get; private set; }
        public int SecoundaryAudio { get; private set; }

        public SDIAudioGroup(int primary, int secoundary) {
            PrimaryAudio = primary;
            SecoundaryAudio = secoundary;
        }
    }
}
