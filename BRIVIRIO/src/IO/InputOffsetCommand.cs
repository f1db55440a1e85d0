/*
 * Builds the "@SSO" set text and the "@GSO" get text. Create reads the unit's int value at path
 * and passes it with number to CreateSetCommand.
 */
using System.Linq;

namespace BRIVIRIO.IO
{
    public static class InputOffsetCommand
    {
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (int)unit.GetValue(path);

            return InputOffsetCommand.CreateSetCommand(number, value);
        }
        /// <summary>
        /// BRIVIRIO2KLaserS用入力オフセットの取得する
        /// </summary>
        public static string CreateSetCommand(int number, int offset)
        {
            // Number 1 and offset 4 give "@SSO,1,4".
            return string.Join(",", "@SSO", number, offset);
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用入力オフセットの取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GSO";
        }
    }
}
