namespace BRIVIRIO {
    /// <summary>
    /// The screens of an output's video wall, across and down.
    /// </summary>
    public class VideoWallType {
        public int Horizontal { get; private set; }
        public int Vertical { get; private set; }

        public VideoWallType(int horizontal, int vertical) {
            Horizontal = horizontal;
            Vertical = vertical;
        }
    }

    /// <summary>
    /// The output's screen in its video wall, across and down.
    /// </summary>
    public class VideoWallPosition {
        public int Horizontal { get; private set; }
        public int Vertical { get; private set; }

        public VideoWallPosition(int horizontal, int vertical) {
            Horizontal = horizontal;
            Vertical = vertical;
        }
    }
}
