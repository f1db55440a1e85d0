/*
 * Keeps one TCP connection to a host and port, sends a command line over it, and can wait for a
 * reply line that a ReceiveMessageDetectRuleset accepts. Open connects lazily and reuses the
 * client while it exists. Close drops both stream and client, so the next Open reconnects.
 * SendMessage opens, writes the text with CRLF, then either returns at once or calls
 * WaitReceiveMessage. Any handled failure closes the connection and yields a failed MessageResult
 * carrying the host and port.
 */
using System;
using System.IO;
using System.Net.Sockets;
using System.Text;

namespace BRIVIRIO.IO
{
    public class LANConnection2
    {
        /// <summary>
        /// Null until Open succeeds and again after Close; Open treats any non-null client as
        /// connected.
        /// </summary>
        private TcpClient TcpClient { get; set; }
        private NetworkStream stream { get; set; }
        /// <summary>
        /// 接続先ホスト名。
        /// </summary>
        public string HostName { get; private set; } = "192.168.1.199";

        /// <summary>
        /// 接続先ポート番号。
        /// </summary>
        public int PortNumber { get; private set; } = 1100;


        /// <summary>
        /// LAN通信クラスのコンストラクタ。
        /// </summary>
        public LANConnection2(
            string hostName = "192.168.1.199",
            int portNumber = 1100
            )
        {
            HostName = hostName;
            PortNumber = portNumber;
        }

        /// <summary>
        ///  TCP接続を開く。
        /// </summary>
        public bool Open()
        {
            try
            {
                // An existing client is reused without checking the peer; a dropped link shows up
                // as a read or write exception in SendMessage, which then closes it.
                if (TcpClient != null)
                {
                    return true;
                }

                // False when the ping fails. A SocketException from connecting is not an
                // IOException, so it passes this handler and reaches SendMessage's handler.
                if (!TryInitClient())
                {
                    return false;
                }

                //クライアントからネットワークストリームを取得
                stream = TcpClient.GetStream();
                Console.WriteLine("GetStream");
                // These timeouts hold only until WaitReceiveMessage sets ReadTimeout from its own
                // argument.
                if (stream.CanTimeout)
                {
                    //サーバーにデータを送信のタイムアウト指示(ms)
                    stream.WriteTimeout = 655350000;
                    //サーバーからデータを受信のタイムアウト指示(ms)
                    stream.ReadTimeout = 655350000;
                }


                return true;


            }
            catch (IOException ex)
            {
                Console.WriteLine("mTCPOpen " + ex.Message);
                return false;

            }
        }

        /// <summary>
        ///  TCP接続を閉じる。
        /// </summary>
        public bool Close()
        {
            // Stream before client; afterwards both are null, so the next Open makes a new
            // connection.
            try
            {
                if (!DisposeStream())
                {
                    return false;
                }
                if (!DisposeClient())
                {
                    return false;
                }

            }
            catch (Exception ex)
            {
                // Close errors of these three kinds are logged and Close still returns true; any
                // other exception is rethrown.
                if (ex is IOException)
                {
                    Console.WriteLine("mCloseTCP Error !!! " + ex.Message);
                }
                else if (ex is SocketException)
                {
                    Console.WriteLine("mCloseTCP Error !!! " + ex.Message);
                }
                else if (ex is ObjectDisposedException)
                {
                    Console.WriteLine("mCloseTCP Error !!! " + ex.Message);
                }
                else
                {
                    throw;
                }
            }

            return true;
        }

        /// <summary>
        /// メッセージを送信し、必要に応じて応答を待つ。
        /// </summary>
        public MessageResult SendMessage(string message, bool isReceiveWait, int timeoutSecound, ReceiveMessageDetectRuleset ruleset)
        {
            try
            {
                // When Open returns false, for example after a failed ping, a failed send result
                // comes back and nothing is written.
                if (!Open())
                {
                    Console.WriteLine("Open_Error!!!");
                    return MessageResult.CreateSendMessageResult(message, false, new LANConnectionSettings(HostName, PortNumber));
                }
                // 送信
                WriteMessage(message);

                Console.WriteLine("SendMessage!!! :" + message);

                // Without waiting, success only means the bytes were written to the stream.
                if (!isReceiveWait)
                {
                    return MessageResult.CreateSendMessageResult(message, true, new LANConnectionSettings(HostName, PortNumber));
                }

                return WaitReceiveMessage(message, timeoutSecound, ruleset);
            }
            catch (Exception ex)
            {
                // Closes before classifying the error, so even a rethrown exception leaves the
                // connection reset for the next call.
                Close();
                if (ex is IOException)
                {
                    Console.WriteLine("SendMessageTCP Error !!! " + ex.Message);
                    return MessageResult.CreateSendMessageResult(message, false, new LANConnectionSettings(HostName, PortNumber));
                }
                else if (ex is SocketException)
                {
                    Console.WriteLine("SendMessageTCP Error !!! " + ex.Message);
                    return MessageResult.CreateSendMessageResult(message, false, new LANConnectionSettings(HostName, PortNumber));
                }
                else if (ex is ObjectDisposedException)
                {
                    Console.WriteLine("SendMessageTCP Error !!! " + ex.Message);
                    return MessageResult.CreateSendMessageResult(message, false, new LANConnectionSettings(HostName, PortNumber));
                }
                else
                {
                    throw;
                }
            }
        }

        private bool TryInitClient()
        {
            // When PingSearcher.SendPing returns false, no TCP connection is tried.
            if (!PingSearcher.SendPing(HostName))
            {
                return false;
            }
            // This constructor connects at once and throws SocketException if it cannot.
            TcpClient = new System.Net.Sockets.TcpClient(HostName, PortNumber);

            return true;

        }

        private void WriteMessage(string message)
        {
            // If the stream cannot write, nothing is sent and no error is raised.
            if (stream.CanWrite)
            {


                byte[] bNet;
                // Encoding.Default is the platform's default encoding; replies are decoded with
                // the same encoding.
                bNet = System.Text.Encoding.Default.GetBytes(message + "\r\n");
                stream.Write(bNet, 0, bNet.Length);
            }
        }

        private MessageResult WaitReceiveMessage(string message, int timeoutSecound, ReceiveMessageDetectRuleset ruleset)
        {
            var receiveMesseage = "";
            var receiveLine = "";
            //受信タイムアウト
            stream.ReadTimeout = timeoutSecound * 1000;
            DateTime dt = DateTime.Now.AddSeconds(timeoutSecound);
            Console.WriteLine("Wait:" + dt.ToString());
            DateTime now;
            ReceiveMessageDetectRulesetDto ruleSetDto = null;
            do
            {
                now = DateTime.Now;
                Console.WriteLine("Now:" + now.ToString());
                // The deadline is checked only between reads, so a wait can last up to the
                // deadline plus one read timeout.
                if (dt < now)
                {
                    Console.WriteLine("TimeOut--ReceiveData:" + receiveMesseage);
                    this.Close();
                    return MessageResult.CreateReceiveMessageResult(receiveMesseage, false, new LANConnectionSettings(HostName, PortNumber));
                }

                if (stream.CanRead)
                {


                    byte[] bNet = new byte[1024];
                    var indexOfAtmark = receiveMesseage.IndexOf("@");
                    // A full line still held from an earlier read is parsed before reading again.
                    if (indexOfAtmark < 0 || receiveMesseage.IndexOf("\r\n", indexOfAtmark) < 0)
                    {
                        //応答を受信する準備をする
                        Int32 bytes = stream.Read(bNet, 0, bNet.Length);
                        // A Read returning 0 adds nothing, so the loop keeps repeating until the
                        // deadline.
                        receiveMesseage += System.Text.Encoding.Default.GetString(bNet, 0, bytes);
                        indexOfAtmark = receiveMesseage.IndexOf("@");
                    }
                    if (indexOfAtmark >= 0)
                    {
                        var indexOfCRLF =
                            receiveMesseage.Substring(indexOfAtmark).IndexOf("\r\n");

                        // The substring starts at "@", so a CRLF that is found always sits at
                        // index 1 or more.
                        if (indexOfCRLF > 0)
                        {
                            // For example, "xx@GOT,1\r\n" becomes "@GOT,1". Text after the line is
                            // kept for the next lines.
                            receiveLine = receiveMesseage.Substring(indexOfAtmark, indexOfCRLF);
                            receiveMesseage = receiveMesseage.Substring(indexOfAtmark + indexOfCRLF + 2);
                            // Built only when a full line is extracted; until then Validate gets
                            // null, and a rejected line stays in ruleSetDto until the next line
                            // replaces it.
                            ruleSetDto = new ReceiveMessageDetectRulesetDto(message, receiveLine);
                            
                            
                        }
                    }



                }
            } while (!ruleset.Validate(ruleSetDto));


            Console.WriteLine("ReceiveMessage!!! :" + receiveLine);
            // Returns the line that ended the loop, without the text before its "@" or its CRLF.
            return MessageResult.CreateReceiveMessageResult(receiveLine, true, new LANConnectionSettings(HostName, PortNumber));
        }

        private bool DisposeStream()
        {
            if (stream != null)
            {
                stream.Close();
                stream = null;
            }
            return true;
        }

        private bool DisposeClient()
        {
            if (TcpClient != null)
            {
                TcpClient.Close();
                TcpClient = null;
            }
            return true;
        }

        /// <summary>
        /// 接続先ホスト名を文字列化して返却する。
        /// </summary>
        public override string ToString()
        {
            return "[LAN],"
                + HostName + ","
                + PortNumber;
        }


    }
}
