/*
 * Holds the retry limit and the wait in milliseconds between attempts; a RetryCount of N allows N
 * + 1 attempts.
 */
namespace BRIVIRIO.IO
{
    public class RetryPolicy
    {
        public int RetryCount { get; private set; }

        public int WaitTime { get; private set; }

        public RetryPolicy(int retryCount, int waitTime)
        {
            RetryCount = retryCount;
            WaitTime = waitTime;
        }
    }
}
