/*
 * Pairs a COM port number with its line settings and converts them to and from six comma-separated
 * fields. This lets a serial peer be recorded as text in MessageResult.
 */
using System;
using System.IO.Ports;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// RS232C接続の設定です。文字列形式は "[RS232C],com,baud,data,parity,stop" (6項目) です。
    /// </summary>
    public class RSConnectionSettings
    {
        public int ComPort { get; private set; }
        public SerialPortSettings Settings { get; private set; }

        public RSConnectionSettings(int comPort, SerialPortSettings settings)
        {
            ComPort = comPort;
            Settings = settings;
        }

        /// <summary>
        /// Field 0 is not checked. For example, "[RS232C],3,9600,8,None,One" gives COM 3, 9600
        /// baud, 8 data bits, Parity.None and StopBits.One, which are the same names ToString
        /// writes.
        /// </summary>
        public static RSConnectionSettings Parse(string text)
        {
            var split = text.Split(',');
            return new RSConnectionSettings(int.Parse(split[1]),
                new SerialPortSettings(int.Parse(split[2]),
                int.Parse(split[3]),
                (Parity)Enum.Parse(typeof(Parity), split[4]),
                (StopBits)Enum.Parse(typeof(StopBits), split[5])));
        }

        public override string ToString()
        {
            return string.Join(",", "[RS232C]", ComPort, Settings.BaudRate, Settings.DataBits, Settings.Parity, Settings.StopBits);
        }
    }
}
