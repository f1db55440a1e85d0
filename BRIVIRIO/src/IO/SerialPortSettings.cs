/*
 * Holds the baud rate, data bits, parity and stop bits for a serial line. The values are not
 * checked here, and RSConnection.Open copies them onto the port before opening it.
 */
using System.IO.Ports;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// シリアルポートの通信設定です。
    /// </summary>
    public class SerialPortSettings
    {
        public int BaudRate { get; private set; }
        public int DataBits { get; private set; }
        public Parity Parity { get; private set; }
        public StopBits StopBits { get; private set; }

        public SerialPortSettings(int baudRate, int dataBits, Parity parity, StopBits stopBits)
        {
            BaudRate = baudRate;
            DataBits = dataBits;
            Parity = parity;
            StopBits = stopBits;
        }
    }
}
