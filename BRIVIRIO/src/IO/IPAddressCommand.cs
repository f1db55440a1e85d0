/*
 * Builds "@SIP" text with the IP address in four comma-separated parts, plus the "@GIP" query;
 * Create reads the address stored for the unit under the LAN IP address path.
 */
namespace BRIVIRIO.IO
{
    // LAN IP Address
    public static class IPAddressCommand
    {
        // Pathからテキストを生成
        public static string Create(ProductModelUnit unit)
        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, LANMenu.IPAddress);
            var ipAddress = (IPAddressValueObject)unit.GetValue(path);
            // Parts 10, 0, 0 and 5 give "@SIP,10,0,0,5"; parts are placed as given, with no check.
            return "@SIP,"
                    + ipAddress.DotAddress1 + ","
                    + ipAddress.DotAddress2 + ","
                    + ipAddress.DotAddress3 + ","
                    + ipAddress.DotAddress4;
        }

        public static string CreateSendCommand(IPAddressValueObject value)
        {
            return string.Join(",", new string[] { "@SIP", value.DotAddress1, value.DotAddress2, value.DotAddress3, value.DotAddress4 });
        }

        // 指定してコマンドを生成
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GIP";
        }
    }
}
