/*
 * An immutable width and height. Empty returns a new zero size on every read.
 */
namespace BRIVIRIO {
    public class VideoSize {
        public static VideoSize Empty => new VideoSize(0, 0);

        public int Width { get; private set; }
        public int Height { get; private set; }

        public VideoSize(int width, int height) {
            Width = width;
            Height = height;
        }
    }
}
