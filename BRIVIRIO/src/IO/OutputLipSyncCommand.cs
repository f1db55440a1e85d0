/*
 * Builds "@SLO" set texts and the "@GLO" get text. Create(unit) reads the AudioMenu.OutputLipSync
 * path for the product and sends only the value. Create(path, number, unit) delegates to the
 * two-argument CreateSendCommand, which puts the number before the value.
 */
using System.Linq;

namespace BRIVIRIO.IO
{
    public static class OutputLipSyncCommand
    {
        /// <summary>
        /// BRIVIRIO2KLaserS用 出力リップシンク SET用コマンドを取得する
        /// </summary>
        public static string Create(ProductModelUnit unit)
        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, AudioMenu.OutputLipSync);
            var lipSync = (int)unit.GetValue(path);
            var command = "@SLO" + "," + lipSync;
            return command;
        }



        /// <summary>
        /// BRIVIRIO2KLaserS用 出力リップシンク SET用コマンドを取得する
        /// </summary>
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            int lipSync = (int)unit.GetValue(path);
            return CreateSendCommand(number, lipSync);
        }


        /// <summary>
        /// BRIVIRIO2KLaserS用 出力リップシンク SET用コマンドを取得する
        /// </summary>
        public static string CreateSendCommand(int value)
        {
            // Value 4 gives "@SLO,4".
            var command = "@SLO" + "," + value;
            return command;
        }


        /// <summary>
        /// BRIVIRIO2KLaserS用 出力リップシンク SET用コマンドを取得する
        /// </summary>
        public static string CreateSendCommand(int number, int value)
        {
            // Number 1 and value 4 give "@SLO,1,4".
            var command = string.Join(",", "@SLO", number, value);
            return command;
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用 出力リップシンク GET用コマンドを取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GLO";
        }
    }
}
