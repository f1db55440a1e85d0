/*
 * Builds the "@SHF" text that sets an HDMI resolution and the bare "@GHF" query; Create reads the
 * int stored at the given path and passes it on with the number.
 */
namespace BRIVIRIO.IO
{
    // AV HDMI Resolution
    public static class AVResolutionCommand
    {
        // Path指定してコマンドを生成
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (int)unit.GetValue(path);
            return CreateSendCommand(number, value);
        }

        public static string CreateSendCommand(int number, int value)
        {
            // The number comes before the value, so number 2 and value 5 give "@SHF,2,5".
            return "@SHF"
                    + "," + number
                    + "," + value;
        }

        // 指定してコマンドを生成
        public static string CreateGetCommand()
        {
            return "@GHF";
        }
    }
}
