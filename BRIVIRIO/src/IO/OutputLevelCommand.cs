/*
 * Builds "@SSL" set texts in two layouts and the "@GSL" get text. The unnumbered pair,
 * Create(unit) and CreateSetCommand(outputLevel), writes only the level. The numbered pair,
 * Create(path, number, unit) and CreateSetCommand(number, outputLevel), puts the number before the
 * level.
 */
using System.Linq;

namespace BRIVIRIO.IO
{
    public static class OutputLevelCommand
    {

        /// <summary>
        /// BRIVIRIO2KLaserS用出力レベルのSET用コマンドを取得する
        /// </summary>
        public static string Create(ProductModelUnit unit)
        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, AudioMenu.OutputLevel);
            var level = (int)unit.GetValue(path);
            // Level 5 gives "@SSL,5".
            var command = "@SSL" + "," + level;

            return command;
        }


        /// <summary>
        /// BRIVIRIO2KLaserS用出力レベルのSET用コマンドを取得する
        /// </summary>
        public static string CreateSetCommand(int outputLevel)
        {
            var command = "@SSL" + "," + outputLevel;
            return command;
        }


        /// <summary>
        /// BRIVIRIO2KLaserS用出力レベルのSET用コマンドを取得する
        /// </summary>
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var level = (int)unit.GetValue(path);
            return CreateSetCommand(number, level);
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用出力レベルのSET用コマンドを取得する
        /// </summary>
        public static string CreateSetCommand(int number, int outputLevel)
        {
            // Number 2 and level 5 give "@SSL,2,5".
            return string.Join(",", "@SSL", number, outputLevel);
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用出力レベルのGET用コマンドを取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GSL";
        }
    }
}
