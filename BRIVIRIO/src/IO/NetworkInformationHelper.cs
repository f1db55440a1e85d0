/*
 * Finds the IP settings of the first network interface that is up and is neither loopback nor
 * tunnel.
 */
using System.Net.NetworkInformation;

namespace BRIVIRIO.IO
{
    // ネットワーク情報を取得するHelper
    public class NetworkInformationHelper
    {
        // 物理的に存在するすべてのネットワークインターフェース
        public static IPInterfaceProperties GetConnectingIPInterfacePropertiesFirst()
        {
            IPInterfaceProperties ipInterfaceProperties = null;

            // Interfaces are checked in the order GetAllNetworkInterfaces returns them, so with
            // several usable adapters that order decides which one is picked; when none qualifies
            // the method returns null and callers must handle it.
            foreach (NetworkInterface networkInterface in NetworkInterface.GetAllNetworkInterfaces())
            {
                // ネットワークインターフェースが有効か調査する
                if (networkInterface.OperationalStatus != OperationalStatus.Up)
                {
                    continue;
                }

                // ネットワークインターフェースがループバックインターフェースの場合は対象から外す
                if (networkInterface.NetworkInterfaceType == System.Net.NetworkInformation.NetworkInterfaceType.Loopback)
                {
                    continue;
                }

                // ネットワークインターフェースがトンネルインターフェースの場合は対象から外す
                if (networkInterface.NetworkInterfaceType == System.Net.NetworkInformation.NetworkInterfaceType.Tunnel)
                {
                    continue;
                }

                ipInterfaceProperties = networkInterface.GetIPProperties();
                break;
            }

            return ipInterfaceProperties;
        }
    }
}
