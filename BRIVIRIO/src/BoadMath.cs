namespace BRIVIRIO {
    public static class BoadMath {
        /// <summary>
        /// One board carries four channels: channels 1 to 4 are board 1, 5 to 8 board 2.
        /// </summary>
        public static int GetBoardNumber(int channel) {
            return (channel - 1) / 4 + 1;
        }
    }
}
