/*
 * Builds "@SVF,number,value" from a given value or from the int stored at a path, plus the "@GVF"
 * query; number 2 and value 4 give "@SVF,2,4".
 */
namespace BRIVIRIO.IO
{
    // EDID Resolution
    public static class EDIDResolutionCommand
    {
        // PATHから指定してコマンドを生成
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (int)unit.GetValue(path);
            return CreateSendCommand(number, value);
        }

        public static string CreateSendCommand(int number, int value)
        {
            return "@SVF"
                    + "," + number
                    + "," + value;
        }
        // 指定してコマンドを生成
        public static string CreateGetCommand()
        {
            return "@GVF";
        }
    }
}
