/*
 * Turns a Mirror value into the "@SWM" set text and also supplies the "@GWM" get text. Create
 * reads the value from the OutputTimingMenu.OutputMirror path and maps it exactly as
 * CreateSendCommand does, so the two switches must stay in step.
 */
using System;

namespace BRIVIRIO.IO
{
    public class OutputMirrorCommand
    {
        /// <summary>
        /// BRIVIRIO2KLaserS用出力反転を取得する
        /// </summary>
        public static string Create(ProductModelUnit unit)

        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, OutputTimingMenu.OutputMirror);
            var mirror = (Mirror)unit.GetValue(path);

            var intMirror = 0;
            // Off maps to 0 and On maps to 1, so On gives "@SWM,1"; any other Mirror value throws
            // ArgumentException.
            switch (mirror)
            {
                case Mirror.Off:
                    intMirror = 0;
                    break;
                case Mirror.On:
                    intMirror = 1;
                    break;
                default:
                    throw new ArgumentException();
            }

            return "@SWM" + "," + intMirror;
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用出力反転を設定する
        /// </summary>
        public static string CreateSendCommand(Mirror mirror)
        {
            var intMirror = 0;
            // Same mapping as Create; Mirror.Off gives "@SWM,0".
            switch (mirror)
            {
                case Mirror.Off:
                    intMirror = 0;
                    break;
                case Mirror.On:
                    intMirror = 1;
                    break;
                default:
                    throw new ArgumentException();
            }

            return "@SWM" + "," + intMirror;
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用出力反転を取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            return "@GWM";
        }
    }
}
