/*
 * Sends one ICMP echo to a host with a 500 ms timeout and reports whether it answered. Results go
 * to Trace and ping failures to the console.
 */
using System;
using System.Diagnostics;
using System.Net.NetworkInformation;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// Pingを送信する静的クラスです。
    /// </summary>
    public static class PingSearcher
    {
        /// <summary>
        /// ホスト名に対してPingを送信し、結果を取得します。
        /// </summary>
        /// <param name="hostName">ホスト名</param>
        /// <returns>送信結果</returns>
        public static bool SendPing(string hostName)
        {
            try
            {
                // The PingException handler does not catch this ArgumentNullException, so a null
                // name reaches the caller.
                if (hostName == null) { throw new ArgumentNullException(); }

                //　Ping を実行
                using var p = new Ping();
                // The timeout is in milliseconds. Any status other than Success, such as a
                // timed-out reply, makes the method return false.
                var reply = p.Send(hostName, 500);

                //　結果出力
                if (reply.Status == IPStatus.Success)
                {
                    Trace.WriteLine(hostName + ":○");
                    return true;
                }
                else
                {
                    Trace.WriteLine(hostName + ":×");
                    Trace.WriteLine(reply.Status.ToString());
                    return false;
                }
            }
            catch (PingException err)
            {
                // A PingException, such as one for a name that cannot be resolved, is logged and
                // reported as no answer.
                Console.WriteLine(hostName + ":" +err.Message);
                return false;
            }
        }
    }
}
