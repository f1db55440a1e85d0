/*
 * Builds "@SLP,number,portNumber" with the port taken from a path when asked, plus the "@GLP"
 * query; it shares the "@SLP" prefix with ControlPortCommand but puts the number before the port.
 */
namespace BRIVIRIO.IO
{
    // LAN TCP Port
    public static class TCPPortCommand
    {
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var portNumber = (int)unit.GetValue(path);
            return CreateSendCommand(number, portNumber);
        }

        public static string CreateSendCommand(int number, int portNumber)
        {
            return "@SLP" + "," + number + "," + portNumber;
        }

        // 指定してコマンドを生成
        public static string CreateGetCommand()
        {
            return "@GLP";
        }
    }
}
