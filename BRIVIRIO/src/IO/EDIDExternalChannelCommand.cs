/*
 * Builds "@SEC,number,value" from a given value or from the int stored at a path, plus the "@GEC"
 * query; number 1 and value 0 give "@SEC,1,0".
 */
namespace BRIVIRIO.IO
{
    // EDID External Channel
    public static class EDIDExternalChannelCommand
    {
        // PATHから指定してコマンドを生成
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (int)unit.GetValue(path);
            return CreateSendCommand(number, value);
        }

        public static string CreateSendCommand(int number, int value)
        {
            return "@SEC"
                    + "," + number
                    + "," + value;
        }
        // 指定してコマンドを生成
        public static string CreateGetCommand()
        {
            return "@GEC";
        }
    }
}
