/*
 * Records the outcome of one send or receive on either a LAN link or a serial link, with the peer
 * described as settings text. Every factory calls the private constructor, which stores the
 * connection as a string, so results from both link types have the same shape.
 */
namespace BRIVIRIO.IO
{
    /// <summary>
    /// 送受信の種類
    /// </summary>
    public enum MessageType
    {
        Send,
        Receive
    }

    /// <summary>
    /// 1回の送信または受信の結果です。受信した"@ERR"応答は失敗として扱います。
    /// </summary>
    public class MessageResult
    {
        public MessageType Type { get; private set; }
        public bool IsSuccess { get; private set; }
        public string Message { get; private set; }

        /// <summary>
        /// 接続先の表示用文字列 ("[LAN],host,port" など)
        /// </summary>
        public string Connection { get; private set; }

        private MessageResult(MessageType type, string message, bool isSuccess, string connection)
        {
            Type = type;
            Message = message;
            // A receive reply that begins with "@ERR" turns success off even when the caller
            // passed true; for example, "@ERR,1" gives false. Send results keep the caller's flag.
            // The type is checked first, so a null message throws only for receive results.
            IsSuccess = isSuccess && !(type == MessageType.Receive && message.StartsWith("@ERR"));
            Connection = connection;
        }

        /// <summary>
        /// The LAN overloads build settings from the host and port and then call the settings-based
        /// factories.
        /// </summary>
        public static MessageResult CreateSendMessageResultLAN(string message, bool isSuccess, string hostName, int portNumber)
        {
            return CreateSendMessageResult(message, isSuccess, new LANConnectionSettings(hostName, portNumber));
        }

        public static MessageResult CreateReceiveMessageResultLAN(string message, bool isSuccess, string hostName, int portNumber)
        {
            return CreateReceiveMessageResult(message, isSuccess, new LANConnectionSettings(hostName, portNumber));
        }

        public static MessageResult CreateSendMessageResult(string message, bool isSuccess, LANConnectionSettings settings)
        {
            return new MessageResult(MessageType.Send, message, isSuccess, settings.ToString());
        }

        public static MessageResult CreateReceiveMessageResult(string message, bool isSuccess, LANConnectionSettings settings)
        {
            return new MessageResult(MessageType.Receive, message, isSuccess, settings.ToString());
        }

        public static MessageResult CreateSendMessageResult(string message, bool isSuccess, RSConnectionSettings settings)
        {
            return new MessageResult(MessageType.Send, message, isSuccess, settings.ToString());
        }

        public static MessageResult CreateReceiveMessageResult(string message, bool isSuccess, RSConnectionSettings settings)
        {
            return new MessageResult(MessageType.Receive, message, isSuccess, settings.ToString());
        }
    }
}
