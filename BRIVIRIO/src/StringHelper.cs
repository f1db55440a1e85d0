/*
 * Builds the uppercase letters A to Z as one-character strings.
 */
using System;
using System.Linq;

namespace BRIVIRIO
{
    public static class StringHelper
    {
        /// <summary>
        /// 文字列の配列でアルファベットを返します。
        /// </summary>
        /// <returns></returns>
        public static string[] GetAlphabetArray()
        {
            // The count is 'Z' - 'A' + 1 = 26, and each character code is cast back to char.
            return Enumerable.Range('A', 'Z' - 'A' + 1)
                            .Select((s) => (char)s)
                            .Select(s => s.ToString())
                            .ToArray();
        }
    }
}
