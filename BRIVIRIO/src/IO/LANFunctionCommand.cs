/*
 * Builds "@SLF,number,mode" for the LAN function, taking the mode from the int at a path when
 * asked, plus the "@GLF" query; number 1 and mode 0 give "@SLF,1,0".
 */
namespace BRIVIRIO.IO
{
    // LAN Function
    public static class LANFunctionCommand
    {
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var lanFunctionIsHTTP = (int)unit.GetValue(path);
            return CreateSendCommand(number, lanFunctionIsHTTP);
        }

        public static string CreateSendCommand(int number, int mode)
        {
            return "@SLF" + "," + number + "," + mode;
        }

        // 指定してコマンドを生成
        public static string CreateGetCommand()
        {
            return "@GLF";
        }
    }
}
