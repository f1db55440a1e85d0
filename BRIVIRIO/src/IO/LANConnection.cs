/*
 * Sends one text line over TCP to a fixed host and port and, if asked, waits for a reply line that
 * runs from "@" to CRLF. Open creates the TcpClient and NetworkStream lazily, and only after the
 * host answers a ping. Later calls reuse them until Close disposes both and sets them to null.
 * SendMessage opens, writes and optionally reads. It turns IO, socket and disposed-object failures
 * into an unsuccessful MessageResult after closing. SocketPool keeps one instance per host and
 * port.
 */
using System;
using System.IO;
using System.Net.Sockets;
using System.Text;
using BRIVIRIO.IO;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// LAN通信を行うクラスです。
    /// </summary>
    public class LANConnection
    {
        /// <summary>
        /// TCP通信クラスです。
        /// </summary>
        private TcpClient TcpClient { get; set; }

        /// <summary>
        /// ネットワークストリームです。
        /// </summary>
        private NetworkStream stream { get; set; }

        /// <summary>
        /// ホスト名です。
        /// </summary>
        public string HostName { get; private set; } = "192.168.1.199";

        /// <summary>
        /// ポート番号です。
        /// </summary>
        public int PortNumber { get; private set; } = 1100;

        /// <summary>
        /// LANConnectionを初期化します。
        /// </summary>
        /// <param name="hostName">HostName</param>
        /// <param name="portNumber">PortNumber</param>
        public LANConnection(string hostName = "192.168.1.199", int portNumber = 1100)
        {
            // Both setters are private, so host and port never change after construction;
            // SocketPool looks connections up by these two values.
            HostName = hostName;
            PortNumber = portNumber;
        }

        /// <summary>
        /// ネットワーク接続を開きます。
        /// </summary>
        /// <returns>成功なら true、 それ以外は false</returns>
        public bool Open()
        {
            try
            {
                // Returns false without an exception when the host does not answer the ping. A
                // SocketException from the TcpClient constructor is not caught here and reaches
                // SendMessage, which does catch it.
                if (!TryInitStream()) { return false; }
                return true;
            }
            catch (IOException err)
            {
                Console.WriteLine("mTCPOpen " + err.Message);
                return false;
            }
        }

        /// <summary>
        /// ネットワーク接続を閉じます。
        /// </summary>
        /// <returns>成功なら true、 それ以外は false</returns>
        public bool Close()
        {
            try
            {
                // The stream is disposed before the client, and both become null, so the next Open
                // connects again from scratch.
                if (!DisposeStream()) { return false; }
                if (!DisposeClient()) { return false; }
            }
            catch (Exception err)
            {
                // IO, socket and disposed-object errors are only logged, so Close still returns
                // true; any other exception is rethrown.
                if (err is IOException)
                {
                    Console.WriteLine("mCloseTCP Error !!! " + err.Message);
                }
                else if (err is SocketException)
                {
                    Console.WriteLine("mCloseTCP Error !!! " + err.Message);
                }
                else if (err is ObjectDisposedException)
                {
                    Console.WriteLine("mCloseTCP Error !!! " + err.Message);
                }
                else { throw; }
            }

            return true;
        }

        #region メッセージを送信するメソッド
        /// <summary>
        /// メッセージを送信し、メッセージ受信を待ちます。
        /// </summary>
        /// <param name="message">メッセージ</param>
        /// <param name="pWaitFlag">送信後に受信を待つ場合 true を設定</param>
        /// <param name="timeoutSecound">受信待ちの最大時間</param>
        /// <param name="pChkFlag">送信メッセージの反射メッセージを判定するか</param>
        /// <returns>送信結果</returns>
        public MessageResult SendMessage(string message, bool pWaitFlag, int timeoutSecound, bool pChkFlag)
        {
            try
            {
                // Open reuses an existing client, so only the first send after construction or
                // Close pings and connects.
                if (!Open())
                {
                    Console.WriteLine("Open_Error!!!");
                    return MessageResult.CreateSendMessageResultLAN(message, false, this.HostName, this.PortNumber);
                }
                // WriteMessage appends CRLF and writes nothing if the stream reports it cannot
                // write, yet the send carries on as done.
                WriteMessage(message);
                Console.WriteLine("SendMessage!!! :" + message);
                // Without a wait, the result is successful as soon as the write returns, and the
                // connection stays open for reuse.
                if (!pWaitFlag)
                {
                    return MessageResult.CreateSendMessageResultLAN(message, true, this.HostName, this.PortNumber);
                }
                // A completed reply leaves the connection open; a missed deadline closes it inside
                // WaitReceiveMessage.
                return WaitReceiveMessage(message, pWaitFlag, timeoutSecound, pChkFlag);
            }
            catch (Exception err)
            {
                // Closing first discards the client and stream so the next send reconnects. It
                // also runs before any exception other than the three listed below is rethrown.
                this.Close();
                if (err is IOException)
                {
                    Console.WriteLine("SendMessageTCP Error !!! " + err.Message);
                    return MessageResult.CreateSendMessageResultLAN(message, false, this.HostName, this.PortNumber);
                }
                else if (err is SocketException)
                {
                    Console.WriteLine("SendMessageTCP Error !!! " + err.Message);
                    return MessageResult.CreateSendMessageResultLAN(message, false, this.HostName, this.PortNumber);
                }
                else if (err is ObjectDisposedException)
                {
                    Console.WriteLine("SendMessageTCP Error !!! " + err.Message);
                    return MessageResult.CreateSendMessageResultLAN(message, false, this.HostName, this.PortNumber);
                }
                else { throw; }
            }
        }
        #endregion

        #region プライベートメソッド
        /// <summary>
        /// TcpClientを初期化します。
        /// </summary>
        /// <returns></returns>
        private bool TryInitClient()
        {
            // A host that does not answer ping is never connected to, even if its TCP port would
            // accept.
            if (!PingSearcher.SendPing(this.HostName))
            {
                return false;
            }

            // This constructor connects synchronously, blocking until connected or throwing
            // SocketException.
            this.TcpClient = new TcpClient(HostName, PortNumber);
            return true;
        }

        /// <summary>
        /// ネットワークストリームを初期化します。
        /// </summary>
        /// <returns>成功なら true、 それ以外は false</returns>
        private bool TryInitStream()
        {
            // An existing client is reused as is, with no check that it is still connected.
            if (this.TcpClient == null)
            {
                if (!TryInitClient())
                {
                    return false;
                }
                this.stream = this.TcpClient.GetStream();
                Console.WriteLine("GetStream");
                if (this.stream.CanTimeout)
                {
                    // These values are milliseconds, so writes may block a very long time;
                    // WaitReceiveMessage replaces ReadTimeout with the caller's limit.
                    stream.WriteTimeout = 655350000;
                    stream.ReadTimeout = 655350000;
                }
            }

            return true;
        }

        /// <summary>
        /// メッセージを送信します。
        /// </summary>
        /// <param name="message">メッセージ</param>
        private void WriteMessage(string message)
        {
            if (this.stream.CanWrite)
            {
                // Encoding.Default depends on the runtime and system settings, so non-ASCII text
                // may be encoded differently on different machines.
                var pData = Encoding.Default.GetBytes(message + "\r\n");
                this.stream.Write(pData, 0, pData.Length);
            }
        }

        /// <summary>
        /// メッセージ受信を待ちます。
        /// </summary>
        /// <param name="message">メッセージ</param>
        /// <param name="pWaitFlag">送信後に受信を待つ場合 true を設定</param>
        /// <param name="timeoutSecound">受信待ちの最大時間</param>
        /// <param name="pChkFlag">送信電文のエコーバック受信待ちを行う場合 true を設定</param>
        /// <returns>送信結果</returns>
        private MessageResult WaitReceiveMessage(string message, bool pWaitFlag, int timeoutSecound, bool pChkFlag)
        {
            string MsgIn = "";
            // Seconds become milliseconds for each blocking Read. A Read that times out throws
            // IOException, which SendMessage catches, closes on and reports as a failure.
            stream.ReadTimeout = timeoutSecound * 1000;
            Console.WriteLine("ReadTimeout:" + stream.ReadTimeout);
            // The deadline is checked only between reads, so a blocked Read can run past it by up
            // to the ReadTimeout.
            var Wait = DateTime.Now.AddSeconds(timeoutSecound);
            Console.WriteLine("Wait:" + Wait.ToString());
            DateTime Now;
            do
            {
                Now = DateTime.Now;
                Console.WriteLine("Now:" + Now.ToString());
                // On the deadline, the partial text received so far goes back in a failed result
                // and the connection is closed.
                if (Wait < Now)
                {
                    Console.WriteLine("TimeOut--ReceiveData:" + MsgIn);
                    this.Close();
                    return MessageResult.CreateReceiveMessageResultLAN(MsgIn, false, this.HostName, this.PortNumber);
                }
                if (stream.CanRead)
                {
                    Byte[] pData = new Byte[1024];
                    // A zero-byte read adds nothing, so the loop repeats until the deadline
                    // passes.
                    Int32 pSize = stream.Read(pData, 0, pData.Length);
                    MsgIn = MsgIn + Encoding.Default.GetString(pData, 0, pSize);
                    // Anything before the first "@" is dropped. For example, "xx@ABC\r\n" gives
                    // pStt 2, pEnd 4 and the reply "@ABC".
                    Int32 pStt = MsgIn.IndexOf("@");
                    if (pStt >= 0)
                    {
                        // pEnd is counted from pStt and used as a length below.
                        Int32 pEnd = MsgIn.Substring(pStt).IndexOf("\r\n");
                        // pEnd cannot be 0 because the text at pStt starts with "@", and -1 means
                        // the line is incomplete, so more data is read. Text after the first CRLF
                        // is discarded.
                        if (pEnd > 0)
                        {
                            // A set's reply is its exact echo and a get's reply begins with the
                            // sent text, so the first complete line is the reply.
                            MsgIn = MsgIn.Substring(pStt, pEnd);
                            break;
                        }
                    }
                }
            } while (true);
            Console.WriteLine("ReceiveMessage!!! :" + MsgIn);
            // The loop ends here only once a complete reply line has been taken.
            return MessageResult.CreateReceiveMessageResult(MsgIn, true, new LANConnectionSettings(this.HostName, this.PortNumber));
        }

        /// <summary>
        /// ネットワークストリームを閉じます。
        /// </summary>
        /// <returns>成功なら true、 それ以外は false</returns>
        private bool DisposeStream()
        {
            if (stream != null)
            {
                stream.Close();
                stream = null;
            }

            return true;
        }

        /// <summary>
        /// TcpClientを閉じます。
        /// </summary>
        /// <returns>成功なら true、 それ以外は false</returns>
        private bool DisposeClient()
        {
            if (this.TcpClient != null)
            {
                this.TcpClient.Close();
                this.TcpClient = null;
            }
            return true;
        }
        #endregion

        /// <summary>
        /// 表示用文字列を返却します。
        /// </summary>
        /// <returns>表示用文字列</returns>
        public override string ToString()
        {
            return "[LAN]," + this.HostName + "," + this.PortNumber;
        }
    }
}
