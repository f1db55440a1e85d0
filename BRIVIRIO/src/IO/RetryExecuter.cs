/*
 * Runs a function repeatedly under a RetryPolicy until its result passes a predicate. A failing
 * result is turned into a RetryOverException so it takes the same path as a thrown exception:
 * before the last attempt the thread sleeps WaitTime milliseconds and tries again, and on the last
 * attempt the exception is rethrown. The async forms only run the synchronous loop on the thread
 * pool.
 */
using System;
using System.Diagnostics;
using System.Threading;
using System.Threading.Tasks;

namespace BRIVIRIO.IO
{
    public class RetryExecuter
    {
        private RetryPolicy Policy { get; set; }

        public RetryExecuter(RetryPolicy policy)
        {
            Policy = policy;
        }

        public T Execute<T>(Func<T> function, Predicate<T> predicate, Action<T> errorAction, Func<T> compleateAction = null)
        {
            // RetryCount 2 and WaitTime 500 allow attempts at i 0, 1 and 2, so up to three calls
            // and 1000 ms of sleep before the last exception is rethrown.
            for (int i = 0; i <= Policy.RetryCount; i++)
            {
                try
                {
                    var result = function();
                    if (predicate(result))
                    {
                        return result;
                    }
                    // Carries the failing result so callers such as SendToUnitRetry can still
                    // return it after the final attempt.
                    throw new RetryOverException(result);
                }
                catch (Exception)
                {
                    if (Policy.RetryCount <= i)
                    {
                        throw;
                    }
                    // Thread.Sleep blocks the calling thread for the whole wait.
                    Thread.Sleep(Policy.WaitTime);
                }
            }

            // Reached only when RetryCount is negative and the loop never runs.
            return (compleateAction != null) ? compleateAction() : default(T);
        }

        public async Task<T> ExecuteAsync<T>(Func<T> function, Predicate<T> predicate, Action<T> errorAction, Func<T> compleateAction = null)
        {
            return await Task.Run(() =>
            {
                return Execute(function, predicate, errorAction, compleateAction);
            });
        }

        public T Execute<T>(Func<T> function, Predicate<T> predicate, Func<T> compleateAction = null)
        {
            for (int i = 0; i <= Policy.RetryCount; i++)
            {
                try
                {
                    var result = function();
                    if (predicate(result))
                    {
                        return result;
                    }
                    throw new RetryOverException(result);
                }
                catch (Exception)
                {
                    if (Policy.RetryCount <= i)
                    {
                        throw;
                    }
                    Thread.Sleep(Policy.WaitTime);
                }

                // Logged only after a failed attempt that will be retried, so the first failure
                // prints "RetryCount:1".
                Trace.WriteLine("RetryCount:" + (i + 1).ToString());
            }

            return (compleateAction != null) ? compleateAction() : default(T);
        }

        public async Task<T> ExecuteAsync<T>(Func<T> function, Predicate<T> predicate, Func<T> compleateAction = null)
        {
            return await Task.Run(() =>
            {
                return Execute(function, predicate, null);
            });
        }
    }
}
