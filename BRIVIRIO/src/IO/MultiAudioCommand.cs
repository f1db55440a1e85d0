/*
 * Builds the unnumbered "@SMD" set text and the "@GMD" get text. Create reads the unit's value at
 * the AudioMenu.MultiAudio path for its product ID.
 */
namespace BRIVIRIO.IO
{
    public static class MultiAudioCommand
    {
        /// <summary>
        /// BRIVIRIO2KLaserS用マルチオーディオのSET用コマンドを取得する
        /// </summary>
        public static string Create(ProductModelUnit unit)
        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, AudioMenu.MultiAudio);
            var isOn = (int)unit.GetValue(path);
            // A stored value of 1 gives "@SMD,1"; CreateSendCommand builds the same layout from a
            // value passed in.
            var command = "@SMD" + "," + isOn;
            return command;
        }


        /// <summary>
        /// BRIVIRIO2KLaserS用マルチオーディオのSET用コマンドを取得する
        /// </summary>
        public static string CreateSendCommand(int value)
        {
            string command = "@SMD" + "," + value;
            return command;
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用マルチオーディオのGET用コマンドを取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GMD";
        }
    }
}
