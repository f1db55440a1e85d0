/*
 * Builds the "@SLY" set text and the "@GLY" get text. Create reads the unit's int value at path
 * and delegates to CreateSetCommand.
 */
using System.Linq;

namespace BRIVIRIO.IO
{
    public static class InputLipSyncCommand
    {
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (int)unit.GetValue(path);

            return CreateSetCommand(number, value);
        }
        /// <summary>
        /// BRIVIRIO2KLaserS用リップシンクの取得する
        /// </summary>
        public static string CreateSetCommand(int number, int lipSync)
        {
            // Number 2 and value 10 give "@SLY,2,10".
            return string.Join(",", "@SLY", number, lipSync);
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用リップシンクの取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GLY";
        }
    }
}
