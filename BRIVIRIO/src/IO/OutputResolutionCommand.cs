/*
 * Builds "@SOT" set texts and "@GOT" get texts for output resolution. A DALSAVELResolution is sent
 * as an auto flag, 1 or 0, followed by its Value, with or without a leading number.
 * CreateMSDSeries reads a Resolution instead and sends only the number and the value, with no auto
 * field.
 */
using System.Linq;

namespace BRIVIRIO.IO
{
    public static class OutputResolutionCommand
    {

        /// <summary>
        /// BRIVIRIO2KLaserS用出力解像度を取得する
        /// </summary>
        public static string Create(ProductModelUnit unit)
        {
            // The cast throws InvalidCastException if the value stored at this path is not an
            // DALSAVELResolution.
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, OutputTimingMenu.OutputResolution);
            var dalsavelResolution = (DALSAVELResolution)unit.GetValue(path);
            var auto = dalsavelResolution.IsAuto ? 1 : 0;
            // IsAuto true with Value 5 gives "@SOT,1,5".
            return "@SOT" + "," + auto + "," + dalsavelResolution.Value;
        }
        /// <summary>
        /// Numbered form. It hands off to CreateSendCommand so its text matches the DALSAVELResolution
        /// overload.
        /// </summary>
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var dalsavelResolution = (DALSAVELResolution)unit.GetValue(path);
            return CreateSendCommand(number, dalsavelResolution);
        }

        /// <summary>
        /// IDKMDS1シリーズ
        /// </summary>
        public static string CreateMSDSeries(string path, int number, ProductModelUnit unit)
        {
            var resolution = (Resolution)unit.GetValue(path);

            // Uses the two-int overload, so number 1 with value 5 gives "@SOT,1,5", the same text
            // the unnumbered form makes for IsAuto true and Value 5.
            return CreateSendCommand(number, resolution.Value);
        }
        public static string CreateSendCommand(bool auto, int value)
        {
            var iAuto = auto ? 1 : 0;
            return "@SOT" + "," + iAuto + "," + value;
        }
        public static string CreateSendCommand(int number, int value)
        {
            return "@SOT" + "," + number + "," + value;
        }
        public static string CreateSendCommand(int number, bool auto, int value)
        {
            var iAuto = auto ? 1 : 0;
            // Number 2, auto true and value 5 give "@SOT,2,1,5"; the DALSAVELResolution overload
            // below builds the same layout.
            return string.Join(",", "@SOT", number, iAuto, value);
        }

        /// <summary>
        /// SENDを取得する。
        /// </summary>
        public static string CreateSendCommand(int number, DALSAVELResolution value)
        {
            return string.Join(",", "@SOT", number, value.IsAuto ? 1 : 0, value.Value);
        }
        /// <summary>
        /// BRIVIRIO2KLaserS用出力解像度を取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GOT";
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用出力解像度を取得する
        /// </summary>
        public static string CreateGetCommand(int number)
        {
            // Number 2 gives "@GOT,2".
            return string.Join(",", "@GOT", number);
        }

    }



}
