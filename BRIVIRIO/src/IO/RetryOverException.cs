/*
 * Thrown when a retried result never passes its check; Result holds the last result.
 */
using System;

namespace BRIVIRIO.IO
{
    public class RetryOverException : Exception
    {
        public object Result { get; private set; }

        public RetryOverException(object result)
        {
            Result = result;
        }
    }
}
