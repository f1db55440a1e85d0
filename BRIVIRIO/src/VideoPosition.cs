/*
 * An immutable horizontal and vertical pair. Empty builds a new zero position on every read.
 */
namespace BRIVIRIO {
    public class VideoPosition {
        public static VideoPosition Empty => new VideoPosition(0, 0);

        public int Horizontal { get; private set; }
        public int Vertical { get; private set; }

        public VideoPosition(int horizontal, int vertical) {
            Horizontal = horizontal;
            Vertical = vertical;
        }
    }
}
