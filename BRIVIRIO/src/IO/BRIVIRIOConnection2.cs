/*
 * Sends commands to a unit over a pooled serial port or over its own LANConnection2, and turns the
 * settings into text and back. The constructor builds the LAN object from default settings but
 * does not open it. It connects only on the first LAN send. Every LAN settings change closes the
 * current LAN object and builds a new one, so the next send reconnects. LAN sends take a
 * ReceiveMessageDetectRuleset that decides which reply line ends the wait.
 */
using System;
using System.Linq;
using System.IO.Ports;
using System.Net.Sockets;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// Like BRIVIRIOConnection, but it owns one LANConnection2 instead of using a socket pool.
    /// Serial connections still come from the pool.
    /// </summary>
    public class BRIVIRIOConnection2 : IDisposable
    {
        private RSConnection RSConnection
        {
            get
            {
                return SerialPortPool.GetSerialPort(RSConnectionSettings.ComPort, RSConnectionSettings.Settings);
            }
        }


        /// <summary>
        /// Replaced, never updated in place, by ChangeLANSetting; it is never null after the
        /// constructor.
        /// </summary>
        private LANConnection2 LANConnection { get; set; }

        public ConnectionType CurrentConnection { get; set; }
        public RSConnectionSettings RSConnectionSettings { get; set; }
        public LANConnectionSettings LANConnectionSettings { get; set; }
        private SerialPortPool SerialPortPool { get; set; }

        internal BRIVIRIOConnection2(
            SerialPortPool serialPortPool
            )
        {

            this.SerialPortPool = serialPortPool;
            LANConnectionSettings = new LANConnectionSettings("192.168.1.199", 1100);
            RSConnectionSettings = new RSConnectionSettings(1,
                new SerialPortSettings(9600,
                8,
                Parity.None,
                StopBits.One));
            // Built from the default settings; no connection is made until the first send.
            LANConnection = new LANConnection2(LANConnectionSettings.HostName, LANConnectionSettings.PortNumber);

        }




        /// <summary>
        /// Because ChangeLANSetting always closes and rebuilds the LAN object, this drops an open
        /// LAN connection even when host and port are unchanged.
        /// </summary>
        public void ChangConnectionSetting(ConnectionSettings connectionSettings)
        {

            var lanc = connectionSettings.LANConnectionSettings;
            var rsc = connectionSettings.RSConnectionSettings;
            CurrentConnection = connectionSettings.ConnectionType;
            ChangeLANSetting(lanc);
            ChangeRSSetting(rsc);
        }

        public void ChangeLANSetting(LANConnectionSettings lanConnectionSettings)
        {
            ChangeLANSetting(lanConnectionSettings.HostName, lanConnectionSettings.PortNumber);
        }

        public void ChangeRSSetting(RSConnectionSettings rsConnectionSettings)
        {
            ChangeRSSetting(rsConnectionSettings.ComPort, rsConnectionSettings.Settings);
        }

        public void ChangeLANSetting(string hostName, int portNumber)
        {
            LANConnectionSettings = new LANConnectionSettings(hostName, portNumber);
            // Closes first so the old socket is released before the new object replaces it; the
            // new one opens on the next send.
            LANConnection.Close();
            LANConnection = new LANConnection2(hostName, portNumber);
        }

        public void ChangeRSSetting(int comPortNo, SerialPortSettings settings)
        {
            RSConnectionSettings = new RSConnectionSettings(comPortNo, settings);
        }

        /// <summary>
        /// The ruleset is used only on the LAN branch; the serial call does not receive it.
        /// </summary>
        public MessageResult SendToUnit(string brivirioCommand, ReceiveMessageDetectRuleset ruleset)
        {
            MessageResult messageResult = null;
            if (CurrentConnection == ConnectionType.RS)
            {
                messageResult = RSConnection.SendMessage(brivirioCommand, true, 3, true);
            }
            else
            {
                messageResult = LANConnection.SendMessage(brivirioCommand, true, 3, ruleset);
            }
            return messageResult;
        }

        public MessageResult SendToUnitNoWait(string brivirioCommand)
        {
            MessageResult messageResult = null;
            if (CurrentConnection == ConnectionType.RS)
            {
                messageResult = RSConnection.SendMessage(brivirioCommand, false, 3, false);
            }
            else
            {
                // The null ruleset is never read, because with isReceiveWait false
                // LANConnection2.SendMessage returns right after writing.
                messageResult = LANConnection.SendMessage(brivirioCommand, false, 3, null);
            }
            return messageResult;
        }


        // 接続設定をテキスト化して文字列を返却する
        public override string ToString()
        {
            // Same layout as BRIVIRIOConnection, but the LAN part comes from
            // LANConnection2.ToString.
            return "[Current Connection],"
                + Enum.GetName(typeof(ConnectionType), CurrentConnection)
                + "," + RSConnection.ToString()
                + "," + LANConnection.ToString();
        }

        public static BRIVIRIOConnection2 Parse(string text,
            SocketPool socketPool,
            SerialPortPool serialPortPool)
        {
            // Splits the fields the same way as BRIVIRIOConnection.Parse: the type, then six
            // serial fields, then the LAN fields, which rebuild the owned LAN connection.
            var split = text.Split(',');

            var connection = new BRIVIRIOConnection2(serialPortPool)
            {
                CurrentConnection = (ConnectionType)Enum.Parse(typeof(ConnectionType), split[1]),
                RSConnectionSettings = RSConnectionSettings.Parse(string.Join(",", split.Skip(2).Take(6).ToArray()))
            };
            // Runs after the initializer, so the default LAN object from the constructor, never
            // opened, is closed and replaced by one built from fields 8 onward.
            connection.ChangeLANSetting(LANConnectionSettings.Parse(string.Join(",", split.Skip(8).ToArray())));
            return connection;
        }

        /// <summary>
        /// Closes the owned LAN connection and the pooled serial port for the current serial
        /// settings.
        /// </summary>
        public void Dispose()
        {
            if (LANConnection != null)
            {
                LANConnection.Close();
            }

            if (RSConnection != null)
            {
                RSConnection.Close();
            }
        }
    }
}
