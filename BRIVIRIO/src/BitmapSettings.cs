using System.Collections.Generic;

namespace BRIVIRIO {
    /// <summary>
    /// The aspects of an output's bitmap slots, in slot order.
    /// </summary>
    public class BitmapAspect {
        public List<int> Values { get; private set; }

        public BitmapAspect(List<int> values) {
            Values = values;
        }
    }

    /// <summary>
    /// The positions of an output's bitmap slots, in slot order.
    /// </summary>
    public class BitmapPosition {
        public List<int> Values { get; private set; }

        public BitmapPosition(List<int> values) {
            Values = values;
        }
    }

    /// <summary>
    /// The background colours of an output's bitmap slots, in slot order.
    /// </summary>
    public class BitmapBackgroundColor {
        public List<RGBColor> Colors { get; private set; }

        public BitmapBackgroundColor(List<RGBColor> colors) {
            Colors = colors;
        }
    }
}
