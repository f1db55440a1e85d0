/*
 * Builds the "@SAW" set text and the "@GAW" get text. Create reads the unit's int value at path
 * and delegates to CreateSendCommand, so both set paths give the same layout.
 */
using System.Linq;

namespace BRIVIRIO.IO
{
    public static class AudioStableWaitCommand
    {
        /// <summary>
        /// BRIVIRIO2KLaserS用 オーディオ安定待ち SET用コマンドを取得する
        /// </summary>
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            int isOn = (int)unit.GetValue(path);
            return CreateSendCommand(number, isOn);
        }


        /// <summary>
        /// BRIVIRIO2KLaserS用 オーディオ安定待ち SET用コマンドを取得する
        /// </summary>
        public static string CreateSendCommand(int number, int value)
        {
            // Number 1 and value 1 give "@SAW,1,1".
            var command = string.Join(",", "@SAW", number, value);
            return command;
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用 オーディオ安定待ち GET用コマンドを取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            // The model argument does not change the returned text.
            return "@GAW";
        }
    }
}
