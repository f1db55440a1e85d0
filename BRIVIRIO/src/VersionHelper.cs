using System.Globalization;
using System.Text;

namespace BRIVIRIO {
    public static class VersionHelper {
        /// <summary>
        /// Firmware text to number, as the program's GetVersionValue: digits and the first '.' are
        /// kept, 'x' counts as 3, leading zeros and anything else are dropped ("1.07.01" gives
        /// 1.0701).
        /// </summary>
        public static double ConvertValue(string version) {
            var text = new StringBuilder();
            bool point = false;
            foreach (char c in version) {
                if (c == '0' && text.Length == 0) {
                    continue;
                }
                if ('0' <= c && c <= '9') {
                    text.Append(c);
                }
                else if (c == 'x') {
                    text.Append('3');
                }
                else if (c == '.' && point == false) {
                    text.Append(c);
                    point = true;
                }
            }
            return double.Parse(text.ToString(), CultureInfo.InvariantCulture);
        }
    }
}
