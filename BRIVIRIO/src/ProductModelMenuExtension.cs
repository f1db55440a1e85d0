/*
 * Maps each ProductModelMenu value to a fixed identifier string through the ToID extension method.
 * A single switch assigns the string, and every listed case yields a literal spelled the same as
 * its enum member name. Any value that no case lists, such as an integer cast to the enum, falls
 * through and yields the empty string.
 */
namespace BRIVIRIO
{
    /// <summary>
    /// 型式メニューの拡張クラスです．
    /// </summary>
    public static class ProductModelMenuExtension
    {
        /// <summary>
        /// 指定した型式メニューを文言に変換します．
        /// </summary>
        /// <param name="menu">型式メニュー</param>
        /// <returns>指定した型式メニューの文言</returns>
        public static string ToID(this ProductModelMenu menu)
        {
            // The variable starts empty, so an unmatched menu value returns string.Empty rather
            // than null.
            var returnStr = string.Empty;

            // Unlike menu.ToString(), which gives the number for an undefined value, this switch
            // returns an empty string for any value that no case lists.
            switch (menu)
            {

                case ProductModelMenu.OutputTiming:
                    returnStr = "OutputTiming";
                    break;

                case ProductModelMenu.ImageEffect:
                    returnStr = "ImageEffect";
                    break;

                case ProductModelMenu.InputSetting:
                    returnStr = "InputSetting";
                    break;

                case ProductModelMenu.InputTiming:
                    returnStr = "InputTiming";
                    break;

                case ProductModelMenu.OutputSetting:
                    returnStr = "OutputSetting";
                    break;

                case ProductModelMenu.Audio:
                    returnStr = "Audio";
                    break;

                case ProductModelMenu.EDID:
                    returnStr = "EDID";
                    break;

                case ProductModelMenu.COMPort:
                    returnStr = "COMPort";
                    break;

                case ProductModelMenu.LAN:
                    returnStr = "LAN";
                    break;

                case ProductModelMenu.PresetCommand:
                    returnStr = "PresetCommand";
                    break;

                case ProductModelMenu.PresetMemory:
                    returnStr = "PresetMemory";
                    break;

                case ProductModelMenu.Bitmap:
                    returnStr = "Bitmap";
                    break;

                case ProductModelMenu.PowerOnSetting:
                    returnStr = "PowerOnSetting";
                    break;

                case ProductModelMenu.Others:
                    returnStr = "Others";
                    break;

                case ProductModelMenu.VideoFunction:
                    returnStr = "VideoFunction";
                    break;

                case ProductModelMenu.VideoWall:
                    returnStr = "VideoWall";
                    break;
            }

            // This is the only return point, so every path, matched or not, ends here.
            return returnStr;
        }

    }
}
