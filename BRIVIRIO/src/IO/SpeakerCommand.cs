/*
 * Builds the "@SSP" text that sets the EDID speaker setting and the "@GSP" query. Unnumbered forms
 * give "@SSP,value", reading EDID entry 1 when given a unit; numbered forms put the number first,
 * so number 1 and value 3 give "@SSP,1,3".
 */
namespace BRIVIRIO.IO
{
    // EDID Speaker
    public static class SpeakerCommand
    {
        // Pathからテキストを生成
        public static string Create(ProductModelUnit unit)
        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, EDIDMenu.Speaker, 1);
            var value = (int)unit.GetValue(path);
            return "@SSP,"
                   + value.ToString();
        }

        // パスから指定してコマンドを生成
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (int)unit.GetValue(path);
            return CreateSendCommand(number, value);
        }

        public static string CreateSendCommand(int value)
        {
            return "@SSP,"
                    + value.ToString();
        }

        public static string CreateSendCommand(int number, int value)
        {
            return "@SSP"
                    + "," + number
                    + "," + value;
        }

        // 指定してコマンドを生成
        public static string CreateGetCommand(ProductModel model)
        {
            // The model does not change the text.
            return "@GSP";
        }
    }
}
