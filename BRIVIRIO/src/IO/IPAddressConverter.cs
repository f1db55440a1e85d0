/*
 * Converts between dotted IPv4 text and a numeric value, so address ranges can be walked with a
 * plain counter. It also checks text for IPv4 form and for matching first three parts.
 * HostNameToValue and ValueToHostName are inverses for values 0 to 4294967295. GetHostNames
 * enumerates a range by converting each counter value back. IsSameSegment relies on IsIPv4 to
 * reject bad input before it splits the text.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// IPAddressの変換を行うクラスです。
    /// </summary>
    public static class IPAddressConverter
    {
        /// <summary>
        /// ホスト名からlong型の値に変換します。
        /// </summary>
        /// <param name="hostName">ホスト名</param>
        /// <returns>long型の値</returns>
        public static long HostNameToValue(string hostName)
        {
            var bytes = System.Net.IPAddress.Parse(hostName).GetAddressBytes().AsEnumerable().Reverse().ToArray();
            var longBytes = new byte[8];
            // An IPv6 address parses to 16 bytes, which do not fit the 8-byte buffer, so
            // Array.Copy throws.
            Array.Copy(bytes, longBytes, bytes.Length);
            return BitConverter.ToInt64(longBytes, 0);
        }

        /// <summary>
        /// long型の値からホスト名に変換します。
        /// </summary>
        /// <param name="value">long型の値</param>
        /// <returns>ホスト名</returns>
        public static string ValueToHostName(long value)
        {
            // 第一オクテットの取得
            int firstOctet = Convert.ToInt32(Math.Floor(value / (Math.Pow(256, 3))));

            // 第一オクッテットをvalueから減算し、第二オクテットを取得
            var secoundOctet_OctetBorder = value - (firstOctet * (Math.Pow(256, 3)));
            // Each step divides in double arithmetic by the next lower power of 256 and floors the
            // result. It then subtracts that part, leaving the remainder for the next octet.
            var secoundOctet = Convert.ToInt32(Math.Floor(secoundOctet_OctetBorder / (Math.Pow(256, 2))));

            // 第二オクテットをvalueから減算し、第三オクテットを取得
            var thirdOctet_OctetBorder = secoundOctet_OctetBorder - (secoundOctet * (Math.Pow(256, 2)));
            // The remainder 66314 gives a third octet of 1 and leaves 10 for the fourth octet.
            var thirdOctet = Convert.ToInt32(Math.Floor(thirdOctet_OctetBorder / (Math.Pow(256, 1))));

            // 第三オクテットをvalueから減算し、第四オクテットを取得
            int fourthOctet = Convert.ToInt32(Math.Floor(thirdOctet_OctetBorder - Math.Pow(256, 1) * thirdOctet));

            return firstOctet.ToString() + "." + secoundOctet.ToString() + "." + thirdOctet.ToString() + "." + fourthOctet.ToString();
        }

        /// <summary>
        /// ホスト名のリストを取得します。
        /// </summary>
        /// <param name="startHostName">指定範囲の最初のホスト名</param>
        /// <param name="lastHostName">指定範囲の最後のホスト名</param>
        /// <returns>指定範囲のリスト</returns>
        public static List<string> GetHostNames(string startHostName, string lastHostName)
        {
            var startValue = HostNameToValue(startHostName); // 指定した範囲の最初の値
            var lastValue = HostNameToValue(lastHostName); // 指定した範囲の最後の値
            var list = new List<string>();
            // The range is inclusive, and a last value below start yields an empty list rather
            // than an exception.
            for (var i = startValue; i <= lastValue; i++)
            {
                var hostName = ValueToHostName(i);
                list.Add(hostName);
            }

            return list;
        }

        /// <summary>
        /// ホスト名の妥当性をチェックします。
        /// </summary>
        public static bool IsIPv4(string hostName)
        {
            // 引数の妥当性をチェック
            var octets = hostName.Split('.');
            // Exactly four dot-separated parts are required, so "1.2.3" and "1.2.3.4." both fail.
            if (octets.Length != 4) { return false; }
            var values = new int[4];
            for (int i = 0; i <= octets.Length - 1; i++)
            {
                // Leading zeros parse, so "010" counts as 10.
                if (!int.TryParse(octets[i], out values[i])) { return false; }
                if (values[i] < 0 || 255 < values[i]) { return false; }
            }
            // The all-zero address is refused; any other four parts within 0 to 255 pass.
            if (values[0] == 0 && values[1] == 0 && values[2] == 0 && values[3] == 0) { return false; }

            return true;
        }

        /// <summary>
        /// 同じネットワークかを判定します。
        /// </summary>
        /// <param name="firstHostName"></param>
        /// <param name="secoundHostName"></param>
        public static bool IsSameSegment(string firstHostName, string secoundHostName)
        {
            // Both inputs must pass IsIPv4, otherwise ArgumentException is thrown.
            if (!IsIPv4(firstHostName)) { throw new ArgumentException(); }
            if (!IsIPv4(secoundHostName)) { throw new ArgumentException(); }
            var firstOctets = firstHostName.Split('.');
            var secoundOctets = secoundHostName.Split('.');

            if (firstOctets[0] != secoundOctets[0]) { return false; }
            if (firstOctets[1] != secoundOctets[1]) { return false; }
            if (firstOctets[2] != secoundOctets[2]) { return false; }
            return true;
        }
    }
}
