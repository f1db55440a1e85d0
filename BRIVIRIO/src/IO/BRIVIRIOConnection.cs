/*
 * Sends command text to a unit over either a serial port or a LAN socket, both taken from shared
 * pools, and turns its connection settings into text and back. The serial and LAN properties ask
 * their pools on every access with whatever settings are current at that moment. Changing settings
 * therefore takes effect on the next send and closes nothing. SendToUnit and SendToUnitNoWait pick
 * the transport from CurrentConnection, ToString writes the settings out, and Parse reads that
 * same layout back in.
 */
using System;
using System.Linq;
using System.IO.Ports;
using System.Net.Sockets;

namespace BRIVIRIO.IO
{
    public class BRIVIRIOConnection : IDisposable
    {
        /// <summary>
        /// Fetched from the pool on each access using the current port number and serial settings,
        /// so it follows any later ChangeRSSetting.
        /// </summary>
        private RSConnection RSConnection
        {
            get
            {
                return SerialPortPool.GetSerialPort(RSConnectionSettings.ComPort, RSConnectionSettings.Settings);
            }
        }

        private LANConnection LANConnection
        {
            get
            {
                return SocketPool
                    .GetSocket(LANConnectionSettings.HostName, LANConnectionSettings.PortNumber);
            }
        }
        public ConnectionType CurrentConnection { get; set; }
        public RSConnectionSettings RSConnectionSettings { get; set; }
        public LANConnectionSettings LANConnectionSettings { get; set; }
        private SocketPool SocketPool { get; set; }
        private SerialPortPool SerialPortPool { get; set; }

        /// <summary>
        /// Starts with a fixed default LAN host and port and with serial defaults of port number 1,
        /// 9600 baud, 8 data bits, no parity and one stop bit.
        /// </summary>
        internal BRIVIRIOConnection(
            SocketPool socketPool,
            SerialPortPool serialPortPool
            )
        {

            this.SocketPool = socketPool;
            this.SerialPortPool = serialPortPool;
            LANConnectionSettings = new LANConnectionSettings("192.168.1.199", 1100);
            RSConnectionSettings = new RSConnectionSettings(1,
                new SerialPortSettings(9600,
                8,
                Parity.None,
                StopBits.One));
        }




        /// <summary>
        /// Sets the transport first, then replaces the LAN and serial settings; a null LAN or
        /// serial part throws when its fields are read.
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
        }

        public void ChangeRSSetting(int comPortNo, SerialPortSettings settings)
        {
            RSConnectionSettings = new RSConnectionSettings(comPortNo, settings);
        }

        public MessageResult SendToUnit(string brivirioCommand)
        {
            MessageResult messageResult = null;
            // Any transport other than RS goes to the LAN branch.
            if (CurrentConnection == ConnectionType.RS)
            {
                messageResult = RSConnection.SendMessage(brivirioCommand, true, 3, true);
            }
            else
            {
                messageResult = LANConnection.SendMessage(brivirioCommand, true, 3, true);
            }
            return messageResult;
        }

        public MessageResult SendToUnitNoWait(string brivirioCommand)
        {
            MessageResult messageResult = null;
            if (CurrentConnection == ConnectionType.RS)
            {
                // The no-wait form passes false for the two flags that SendToUnit sets to true.
                messageResult = RSConnection.SendMessage(brivirioCommand, false, 3, false);
            }
            else
            {
                messageResult = LANConnection.SendMessage(brivirioCommand, false, 3, false);
            }
            return messageResult;
        }


        // 接続設定をテキスト化して文字列を返却する
        public override string ToString()
        {
            // Gives "[Current Connection]", the transport name, the serial text and the LAN text;
            // Parse relies on the serial text filling exactly six comma-separated fields.
            return "[Current Connection],"
                + Enum.GetName(typeof(ConnectionType), CurrentConnection)
                + "," + RSConnection.ToString()
                + "," + LANConnection.ToString();
        }

        public static BRIVIRIOConnection Parse(string text,
            SocketPool socketPool,
            SerialPortPool serialPortPool)
        {
            // Field 0 is the label, field 1 the transport name, fields 2 to 7 the serial settings
            // and fields 8 onward the LAN settings; Enum.Parse throws if field 1 is not a
            // ConnectionType name.
            var split = text.Split(',');

            return new BRIVIRIOConnection(socketPool,
                serialPortPool)
            {
                CurrentConnection = (ConnectionType)Enum.Parse(typeof(ConnectionType), split[1]),
                RSConnectionSettings = RSConnectionSettings.Parse(string.Join(",", split.Skip(2).Take(6).ToArray())),
                LANConnectionSettings = LANConnectionSettings.Parse(string.Join(",", split.Skip(8).ToArray()))
            };
        }

        /// <summary>
        /// Closes the connections the pools return for the current settings; connections used under
        /// earlier settings are not closed here.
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
