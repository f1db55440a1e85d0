/*
 * Builds "@SGW" text that carries the gateway address as four separate comma-separated parts, plus
 * the "@GGW" query; both set builders give the same layout.
 */
namespace BRIVIRIO.IO
{
    // LAN Gateway Address
    public static class GatewayAddressCommand
    {
        // Pathからテキストを生成
        public static string Create(ProductModelUnit unit)
        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, LANMenu.GatewayAddress);
            var gatewayAddress = (GatewayAddressValueObject)unit.GetValue(path);
            // Parts 192, 168, 0 and 1 give "@SGW,192,168,0,1"; each DotAddress part is inserted as
            // it is, with no conversion or check.
            return "@SGW,"
                    + gatewayAddress.DotAddress1 + ","
                    + gatewayAddress.DotAddress2 + ","
                    + gatewayAddress.DotAddress3 + ","
                    + gatewayAddress.DotAddress4;
        }

        public static string CreateSendCommand(GatewayAddressValueObject value)
        {
            return string.Join(",", new string[] { "@SGW", value.DotAddress1, value.DotAddress2, value.DotAddress3, value.DotAddress4 });
        }

        // 指定してコマンドを生成
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GGW";
        }
    }
}
