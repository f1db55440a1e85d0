/*
 * Builds the "@SWO" set text and two forms of the "@GWO" get text for audio output selection.
 * Create reads the unit's int value at path and delegates to CreateSendCommand.
 */
using System.Linq;

namespace BRIVIRIO.IO
{
    public class AudioOutSelectCommand
    {
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var isOn = (int)unit.GetValue(path);
            return CreateSendCommand(number, isOn);
        }
        /// <summary>
        /// BRIVIRIO2KLaserS用オーディオ出力選択SET用コマンドを取得する
        /// </summary>
        public static string CreateSendCommand(int number, int value)
        {
            // Number 2 and value 0 give "@SWO,2,0".
            var command = string.Join(",", "@SWO", number, value);
            return command;
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用オーディオ出力選択のGET用コマンドを取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GWO";
        }


        /// <summary>
        /// BRIVIRIO2KLaserS用オーディオ出力選択のGET用コマンドを取得する
        /// </summary>
        public static string CreateGetCommand(int number)
        {
            // Number 2 gives "@GWO,2", while the ProductModel overload sends "@GWO" with no
            // number.
            return string.Join(",", "@GWO",number);
        }
    }
}
