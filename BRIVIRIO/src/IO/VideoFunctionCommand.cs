using System.Linq;

namespace BRIVIRIO.IO
{
    public static class VideoFunctionCommand
    {
        /// <summary>
        /// BRIVIRIO2KLaserS用ビデオ機能を取得する
        /// </summary>
        public static string Create(ProductModelUnit unit)

        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, VideoFunctionMenu.VideoFunctionMode);
            var mode = (VideoFunctionMode)unit.GetValue(path);
            // The cast sends the enum's underlying integer, as the VideoFunctionMode overload
            // of CreateSendCommand does.
            return "@SOR" + "," + (int)mode;
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用ビデオ機能を取得する
        /// </summary>
        public static string CreateSendCommand(int value)

        {
            return "@SOR" + "," + value;
        }


        /// <summary>
        /// VideoFunctionModeを取得する。
        /// </summary>
        /// <param name="mode"></param>
        public static string CreateSendCommand(VideoFunctionMode mode)
        {
            // The cast sends the enum's underlying integer.
            return string.Join(",", "@SOR", (int)mode);
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用ビデオ機能を取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            // The model argument does not change the query text.
            return "@GOR";
        }
    }



}
