/*
 * Stores a LAN host and port, and converts them to and from the comma-separated text
 * "[LAN],host,port". MessageResult keeps that text as its Connection value.
 */
namespace BRIVIRIO.IO
{
    /// <summary>
    /// LAN接続の設定です。文字列形式は "[LAN],host,port" です。
    /// </summary>
    public class LANConnectionSettings
    {
        public string HostName { get; private set; }
        public int PortNumber { get; private set; }

        public LANConnectionSettings(string hostName, int portNumber)
        {
            HostName = hostName;
            PortNumber = portNumber;
        }

        /// <summary>
        /// The tag in field 0 is not checked. For example, "[LAN],devhost,1100" gives host
        /// "devhost" and port 1100. Text with fewer than three fields throws
        /// IndexOutOfRangeException.
        /// </summary>
        public static LANConnectionSettings Parse(string text)
        {
            var split = text.Split(',');
            return new LANConnectionSettings(split[1], int.Parse(split[2]));
        }

        public override string ToString()
        {
            return "[LAN]," + HostName + "," + PortNumber;
        }
    }
}
