/*
 * Builds "@SED,value" to select EDID data, reading the value from EDID entry 1 when given a unit,
 * plus the "@GED" query; value 3 gives "@SED,3".
 */
namespace BRIVIRIO.IO
{
    // EDID Data
    public static class EDIDDataCommand
    {
        // Pathからテキストを生成
        public static string Create(ProductModelUnit unit)
        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, EDIDMenu.EDIDData, 1);
            var value = (int)unit.GetValue(path);
            return "@SED,"
                   + value.ToString();
        }

        public static string CreateSendCommand(int value)
        {
            return "@SED,"
                    + value.ToString();
        }

        // 指定してコマンドを生成
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GED";
        }
    }
}
