/*
 * Holds a transport type with LAN and serial settings, fixed after construction. Both connection
 * classes apply all three at once through ChangConnectionSetting, which reads fields of both
 * settings objects.
 */
namespace BRIVIRIO.IO
{
    public class ConnectionSettings
    {
        public ConnectionType ConnectionType { get; private set; }
        public LANConnectionSettings LANConnectionSettings { get; private set; }
        public RSConnectionSettings RSConnectionSettings { get; private set; }

        public ConnectionSettings(ConnectionType connectionType,
            LANConnectionSettings lANConnectionSettings,
            RSConnectionSettings rSConnectionSettings
            )
        {
            this.ConnectionType = connectionType;
            this.LANConnectionSettings = lANConnectionSettings;
            this.RSConnectionSettings = rSConnectionSettings;
        }
    }
}
