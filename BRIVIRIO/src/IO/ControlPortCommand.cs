/*
 * Builds the "@SLP" text that sets the LAN control port and the "@GLP" query. All three set
 * builders produce the same form: port number, then a flag that is 1 when EightConnection is true
 * and 0 otherwise.
 */
namespace BRIVIRIO.IO
{
    // TCPPort
    public static class ControlPortCommand
    {
        // Pathからテキストを生成
        public static string Create(ProductModelUnit unit)
        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, LANMenu.ControlPort);
            var controlPort = (ControlPort)unit.GetValue(path);
            int eightConnectionNumber = controlPort.EightConnection ? 1 : 0;
            // Port 10001 with EightConnection true gives "@SLP,10001,1".
            return "@SLP,"
                   + controlPort.PortNumber.ToString() + ","
                   + eightConnectionNumber.ToString();
        }

        // Pathから指定してコマンドを生成
        public static string Create(string path, ProductModelUnit unit)
        {
            var controlPort = (ControlPort)unit.GetValue(path);
            int eightConnectionNumber = controlPort.EightConnection ? 1 : 0;
            return "@SLP,"
                   + controlPort.PortNumber.ToString() + ","
                   + eightConnectionNumber.ToString();
        }

        public static string CreateSetCommand(ControlPort controlPort)
        {
            int eightConnectionNumber = controlPort.EightConnection ? 1 : 0;
            // string.Join gives the same text as the concatenation above, so every path yields
            // identical commands.
            return string.Join(",", new object[] { "@SLP", controlPort.PortNumber, eightConnectionNumber });
        }

        // 指定してコマンドを生成
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GLP";
        }
    }
}
