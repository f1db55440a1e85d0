/*
 * Collects the bytes of one incoming socket message across asynchronous receives. Each completed
 * receive is appended to a stream; if more bytes are already waiting, another receive is started
 * on the shared buffer and the message is not finished yet, otherwise the whole stream is decoded
 * and reset for the next message.
 */
using System;
using System.IO;
using System.Net.Sockets;
using System.Text;

namespace BRIVIRIO.IO
{
    public class ServerSocketStateObject
    {
        public const int BUFFER_SIZE = 1024;

        /// <summary>
        /// Reused for every receive, so its bytes are copied into the stream before the next
        /// BeginReceive overwrites it.
        /// </summary>
        public byte[] Buffer = new byte[BUFFER_SIZE];

        public Socket ServerSocket { get; set; }

        public bool IsSendSequenceEnd { get; set; }

        private MemoryStream ReceiveDataStream { get; set; } = new MemoryStream();

        public bool TryGetReceiveMessage(out string message, Action<IAsyncResult> readCallback, IAsyncResult asyncResult)
        {
            message = string.Empty;

            int readSize = ServerSocket.EndReceive(asyncResult);
            // Zero bytes from EndReceive means the peer closed the connection or nothing was read;
            // any partial data stays in the stream.
            if (readSize <= 0)
            {
                return false;
            }

            WriteReceiveDataToStream(readSize);

            // When this starts another receive, the method returns false and the same readCallback
            // runs again later with this object as state, and that call completes the message.
            if (IfNeededBeginReceive(readCallback))
            {
                return false;
            }

            // Decodes all bytes received for this message as UTF-8.
            message = Encoding.UTF8.GetString(ReceiveDataStream.ToArray());
            InitReceiveDataStream();
            return true;
        }

        private void InitReceiveDataStream()
        {
            ReceiveDataStream = new MemoryStream();
        }

        private void WriteReceiveDataToStream(int readSize)
        {
            // Appends the latest chunk to the data received so far for the current message.
            ReceiveDataStream.Write(Buffer, 0, readSize);
        }

        private bool IfNeededBeginReceive(Action<IAsyncResult> readCallback)
        {
            // A message ends when no bytes are waiting at this moment, so data arriving later
            // begins a new message.
            if (ServerSocket.Available == 0)
            {
                return false;
            }
            ServerSocket.BeginReceive(Buffer, 0, BUFFER_SIZE, SocketFlags.None, new AsyncCallback(readCallback.Invoke), this);
            return true;
        }
    }
}
