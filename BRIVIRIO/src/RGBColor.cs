/*
 * Holds red, green and blue as ints with no range check. ProductModelUnitFactory starts each
 * INPUT_CONTRAST and OUTPUT_CONTRAST leaf at CreateDefault's value.
 */
namespace BRIVIRIO {
    public class RGBColor {
        public int Red { get; private set; }
        public int Green { get; private set; }
        public int Blue { get; private set; }

        public RGBColor(int red, int green, int blue) {
            Red = red;
            Green = green;
            Blue = blue;
        }

        /// <summary>
        /// Black.
        /// </summary>
        public static RGBColor CreateDefault() {
            return new RGBColor(0, 0, 0);
        }
    }
}
