/*
 * Finds which addresses in an inclusive IPv4 range answer a ping. The string overload turns both
 * ends into numbers with IPAddressConverter and passes them to the numeric overload. On a pool
 * thread, the numeric overload walks every value from start to last, turns each back into dotted
 * text and pings it through PingSearcher. Responding addresses come back in ascending order.
 */
using System;
using System.Collections.Generic;
using System.Threading.Tasks;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// ホストの検索要求を送信するクラスです。
    /// </summary>
    public static class DeviceSearcher
    {
        /// <summary>
        /// ネットワーク全体からホストを検索します。
        /// </summary>
        /// <param name="startHostName">検索する範囲の最初のホスト名</param>
        /// <param name="lastHostName">検索する範囲の最後のホスト名</param>
        /// <returns>存在したホスト名のリスト</returns>
        public async static Task<List<string>> Search(string startHostName, string lastHostName)
        {
            var startValue = IPAddressConverter.HostNameToValue(startHostName);
            var lastValue = IPAddressConverter.HostNameToValue(lastHostName);
            return await Search(startValue, lastValue);
        }

        /// <summary>
        /// ネットワーク全体からホストを検索します。
        /// </summary>
        /// <param name="startValue">検索する範囲の最初のホスト名(long)</param>
        /// <param name="lastValue">検索する範囲の最後のホスト名(long)</param>
        /// <returns>存在したホスト名のリスト(long)</returns>
        public static Task<List<string>> Search(long startValue, long lastValue)
        {
            // A reversed range throws straight from this call, before any task exists. An equal
            // start and last is allowed and pings one address.
            if (lastValue < startValue) { throw new ArgumentException(); }

            return Task.Run(()=> {
                var existDeviceHostNames = new List<string>();
                Console.WriteLine("Start:"+ IPAddressConverter.ValueToHostName(startValue));
                Console.WriteLine("Last:" + IPAddressConverter.ValueToHostName(lastValue));
                // 指定した範囲の中で有効なホストをリストに格納する
                for (var i = startValue; i <= lastValue; i++)
                {
                    var hostName = IPAddressConverter.ValueToHostName(i);
                    // Pings run one after another and each waits up to 500 ms, so 254 silent
                    // addresses take roughly two minutes.
                    if (PingSearcher.SendPing(hostName))
                    {
                        existDeviceHostNames.Add(hostName);
                    }
                }
                return existDeviceHostNames;
            });

          
        }
    }
}
