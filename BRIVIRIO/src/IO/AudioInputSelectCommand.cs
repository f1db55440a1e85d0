/*
 * Builds the "@SAS" set text and the "@GAS" get text for audio input selection. Create reads the
 * unit's value at path as an int and passes it with number to CreateSetCommand.
 */
using System.Linq;

namespace BRIVIRIO.IO
{
    public static class AudioInputSelectCommand
    {
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (int)unit.GetValue(path);

            return AudioInputSelectCommand.CreateSetCommand(number, value);
        }
        /// <summary>
        /// BRIVIRIO2KLaserS用オーディオ入力選択のSET用コマンドを取得する
        /// </summary>
        public static string CreateSetCommand(int number, int audioInput)
        {
            // Number 1 with input 3 gives "@SAS,1,3", the same layout that EmbeddedAudioCommand
            // builds.
            return string.Join(",", "@SAS", number, audioInput);
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用オーディオ入力選択のGET用コマンドを取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GAS";
        }
    }
}
