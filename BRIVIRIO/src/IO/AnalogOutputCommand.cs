/*
 * Builds the "@SCS" set text and the "@GCS" get text for analog output. Create reads the value
 * stored at path in the unit, converts it to int and hands it with number to CreateSetCommand.
 */
using System.Linq;

namespace BRIVIRIO.IO
{
    public static class AnalogOutputCommand
    {
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (int)unit.GetValue(path);

            return CreateSetCommand(number, value);
        }
        /// <summary>
        /// BRIVIRIO2KLaserS用アナログ出力のSET用コマンドを取得する
        /// </summary>
        public static string CreateSetCommand(int number, int outputConnector)
        {
            // For example, number 2 and value 1 give "@SCS,2,1".
            return string.Join(",", "@SCS", number, outputConnector);
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用アナログ出力のGET用コマンドを取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GCS";
        }
    }
}
