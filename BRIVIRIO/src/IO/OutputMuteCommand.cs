/*
 * Builds "@SAM" set texts and the "@GAM" get text. Create(unit) reads the AudioMenu.OutputMute
 * path and sends only the value. Create(path, number, unit) reads the given path and delegates to
 * the numbered CreateSendCommand.
 */
using System.Linq;

namespace BRIVIRIO.IO
{
    public static class OutputMuteCommand
    {

        /// <summary>
        /// BRIVIRIO2KLaserS用出力ミュート SET用コマンドを取得する
        /// </summary>
        public static string Create(ProductModelUnit unit)
        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, AudioMenu.OutputMute);
            var isOn = (int)unit.GetValue(path);
            var command = "@SAM" + "," + isOn;

            return command;
        }
        /// <summary>
        /// BRIVIRIO2KLaserS用出力ミュート SET用コマンドを取得する
        /// </summary>
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var isOn = (int)unit.GetValue(path);
            return CreateSendCommand(number, isOn);
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用出力ミュート SET用コマンドを取得する
        /// </summary>
        public static string CreateSendCommand(int value)
        {
            // Value 1 gives "@SAM,1".
            var command = "@SAM" + "," + value;
            return command;
        }


        /// <summary>
        /// BRIVIRIO2KLaserS用出力ミュート SET用コマンドを取得する
        /// </summary>
        public static string CreateSendCommand(int number, int value)
        {
            // Number 3 and value 1 give "@SAM,3,1".
            var command = string.Join(",", "@SAM", number, value);
            return command;
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用出力ミュート GET用コマンドを取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GAM";
        }
    }
}
