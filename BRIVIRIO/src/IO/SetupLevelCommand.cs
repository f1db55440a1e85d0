/*
 * Builds the "@SSU" set text and the "@GSU" get text. Create reads the unit's int value at path
 * and passes it with number to CreateSetCommand.
 */
using System.Linq;

namespace BRIVIRIO.IO
{
    public static class SetupLevelCommand
    {
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var level = (int)unit.GetValue(path);

            return SetupLevelCommand.CreateSetCommand(number, level);
        }
        /// <summary>
        /// BRIVIRIO2KLaserS用SetupレベルのSET用コマンドを取得する
        /// </summary>
        public static string CreateSetCommand(int number, int setupLevel)
        {
            // Number 1 and level 0 give "@SSU,1,0".
            return string.Join(",", "@SSU", number, setupLevel);
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用SetupレベルのGET用コマンドを取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GSU";
        }
    }
}
