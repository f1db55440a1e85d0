/*
 * Offers only the "@GMC" query for reading the MAC address.
 */
namespace BRIVIRIO.IO
{
    // MAC Address
    public static class MACAddressCommand
    {
        // 指定してコマンドを生成
        public static string CreateGetCommand()
        {
            return "@GMC";
        }
    }
}
