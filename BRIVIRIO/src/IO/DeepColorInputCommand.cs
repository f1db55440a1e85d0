/*
 * Builds the "@SDI" text that sets EDID input deep color and the "@GDI" query. Unnumbered forms
 * give "@SDI,value"; numbered forms put the number first, so number 1 and value 2 give "@SDI,1,2".
 */
namespace BRIVIRIO.IO
{
    // EDID Deepcolor
    public static class DeepColorInputCommand
    {
        // InputNumberからPath指定してコマンドを生成
        public static string Create(ProductModelUnit unit)
        {
            // Reads the int stored for EDID entry 1 of this unit.
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, EDIDMenu.DeepColorInput, 1);
            var value = (int)unit.GetValue(path);
            return "@SDI,"
                    + value.ToString();
        }

        // PATHから指定してコマンドを生成
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (int)unit.GetValue(path);
            return CreateSendCommand(number, value);
        }

        // 指定してコマンドを生成
        public static string CreateSendCommand(int value)
        {
            return "@SDI,"
                    + value.ToString();
        }

        // 指定してコマンドを生成
        public static string CreateSendCommand(int number, int value)
        {
            return "@SDI"
                    + "," + number
                    + "," + value;
        }

        public static string CreateGetCommand(ProductModel model)
        {
            // The model does not change the text.
            return "@GDI";
        }
    }
}
