/*
 * Builds the "@SSF" set text and the "@GSF" get text. Create reads the unit's int value at path
 * and delegates to CreateSetCommand.
 */
using System.Linq;

namespace BRIVIRIO.IO
{
    public static class SamplingFrequencyCommand
    {
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (int)unit.GetValue(path);


            return CreateSetCommand(number, value);
        }
        /// <summary>
        /// BRIVIRIO2KLaserS用サンプリング周波数の取得する
        /// </summary>
        public static string CreateSetCommand(int number, int samplingFrequency)
        {
            // Number 1 and value 2 give "@SSF,1,2".
            return string.Join(",", "@SSF", number, samplingFrequency);
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用サンプリング周波数の取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GSF";
        }
    }
}
