/*
 * Exception that carries the MessageResult of a send, set once in the constructor.
 */
using System;

namespace BRIVIRIO.IO
{
    public class SendMessageException : Exception
    {
        public MessageResult Result { get; private set; }

        public SendMessageException(MessageResult result)
        {
            Result = result;
        }
    }
}
