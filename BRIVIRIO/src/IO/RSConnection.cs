/*
 * Sends text commands over a serial port and can read back one reply line. SendMessage opens the
 * port when needed, writes the command followed by CRLF, and then either returns at once or calls
 * WaitReceiveMessage. The listed I/O and timeout errors close the port and become a failed send
 * result.
 */
using System;
using System.IO;
using System.IO.Ports;
using System.Text;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// RS232C通信を行うクラスです (LANConnection のシリアル版)。
    /// </summary>
    public class RSConnection
    {
        private SerialPort SerialPort { get; set; }

        public int ComPortNo { get; private set; }

        public SerialPortSettings Settings { get; private set; }

        public RSConnection(int comPortNo, SerialPortSettings settings)
        {
            ComPortNo = comPortNo;
            Settings = settings;
        }

        public bool Open()
        {
            // The port instance is fetched once and kept. Close does not clear it, so a later Open
            // reuses the same instance.
            if (SerialPort == null)
            {
                SerialPort = new SerialPortInstancePool().GetInstance(ComPortNo);
            }
            // The line settings are copied onto the port only when it is not already open. A port
            // that is already open is used as it is.
            if (!SerialPort.IsOpen)
            {
                SerialPort.BaudRate = Settings.BaudRate;
                SerialPort.DataBits = Settings.DataBits;
                SerialPort.Parity = Settings.Parity;
                SerialPort.StopBits = Settings.StopBits;
                SerialPort.RtsEnable = true;
                SerialPort.Open();
            }
            return true;
        }

        public bool Close()
        {
            if (SerialPort != null && SerialPort.IsOpen)
            {
                SerialPort.Close();
            }
            return true;
        }

        /// <summary>
        /// メッセージを送信し、必要なら "@" から CRLF までの応答を待ちます。
        /// pChkFlag は LANConnection と同じ引数で、LANConnection 同様に最初の応答行で待ちを終えます。
        /// </summary>
        public MessageResult SendMessage(string message, bool pWaitFlag, int timeoutSecound, bool pChkFlag)
        {
            var settings = new RSConnectionSettings(ComPortNo, Settings);
            try
            {
                Open();
                var pData = Encoding.Default.GetBytes(message + "\r\n");
                SerialPort.Write(pData, 0, pData.Length);
                Console.WriteLine("SendMessage!!! :" + message);
                if (!pWaitFlag)
                {
                    return MessageResult.CreateSendMessageResult(message, true, settings);
                }
                return MessageResult.CreateReceiveMessageResult(WaitReceiveMessage(timeoutSecound), true, settings);
            }
            catch (Exception err) when (err is IOException || err is TimeoutException || err is UnauthorizedAccessException || err is InvalidOperationException)
            {
                Console.WriteLine("SendMessageRS Error !!! " + err.Message);
                Close();
                return MessageResult.CreateSendMessageResult(message, false, settings);
            }
        }

        private string WaitReceiveMessage(int timeoutSecound)
        {
            string MsgIn = "";
            // SerialPort.Read throws TimeoutException if no byte arrives within ReadTimeout. The
            // deadline below is checked only between reads, so the wait can exceed timeoutSecound
            // by up to one ReadTimeout.
            SerialPort.ReadTimeout = timeoutSecound * 1000;
            var Wait = DateTime.Now.AddSeconds(timeoutSecound);
            while (true)
            {
                if (Wait < DateTime.Now) { throw new TimeoutException(); }
                var pData = new byte[1024];
                int pSize = SerialPort.Read(pData, 0, pData.Length);
                MsgIn += Encoding.Default.GetString(pData, 0, pSize);
                // Bytes build up across reads until a '@' is followed by CRLF. For example,
                // "xx@GOT,1\r\nyy" gives "@GOT,1", and the text before and after the line is
                // dropped.
                int pStt = MsgIn.IndexOf("@");
                int pEnd = pStt < 0 ? -1 : MsgIn.IndexOf("\r\n", pStt);
                if (pEnd > 0)
                {
                    return MsgIn.Substring(pStt, pEnd - pStt);
                }
            }
        }

        public override string ToString()
        {
            return new RSConnectionSettings(ComPortNo, Settings).ToString();
        }
    }
}
