/*
 * Builds "@SAS" set texts and the numbered "@GAS" get text for embedded audio. The first Create
 * builds its path from the product ID, AudioMenu.EmbeddedAudio and number, while the second takes
 * a path. All three set methods write "@SAS,number,value", the layout
 * AudioInputSelectCommand.CreateSetCommand also builds.
 */
using System.Linq;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// BRIVIRIO2KLaserS用エンベデッドオーディオのクラス。
    /// </summary>
    public class EmbeddedAudioCommand
    {

        /// <summary>
        /// BRIVIRIO2KLaserS用 エンベデッド音声設定コマンドを取得する
        /// </summary>
        public static string Create(int number, ProductModelUnit unit)
        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, AudioMenu.EmbeddedAudio, number);
            var isOn = (int)unit.GetValue(path);
            // Number 2 with a stored value of 1 gives "@SAS,2,1".
            var command = string.Join(",", "@SAS", number, isOn);
            return command;
        }
        /// <summary>
        /// BRIVIRIO2KLaserS用 エンベデッド音声設定コマンドを取得する
        /// </summary>
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            int isOn = (int)unit.GetValue(path);
            string command = string.Join(",", "@SAS", number, isOn);
            return command;
        }
        /// <summary>
        /// BRIVIRIO2KLaserS用エンベデッドオーディオのSET用コマンドを取得する
        /// </summary>
        public static string CreateSendCommand(int number, int value)
        {
            string command = string.Join(",", "@SAS", number, value);
            return command;
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用エンベデッドオーディオのGET用コマンドを取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model, int number)
        {
            // Number 2 gives "@GAS,2".
            return "@GAS" + "," + number;
        }
    }
}
