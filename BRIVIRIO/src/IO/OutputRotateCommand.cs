/*
 * Turns a Rotate value into the "@SWR" set text and also supplies the "@GWR" get text. Create
 * reads the value from the OutputTimingMenu.OutputRotate path and writes the path and value to the
 * console. It then maps the value with the same switch as CreateSendCommand, so the two switches
 * must stay in step.
 */
using System;

namespace BRIVIRIO.IO
{
    public class OutputRotateCommand
    {

        /// <summary>
        /// BRIVIRIO2KLaserS用出力回転を取得する
        /// </summary>
        public static string Create(ProductModelUnit unit)

        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, OutputTimingMenu.OutputRotate);
            var rotation = (Rotate)unit.GetValue(path);
            Console.WriteLine("OutputRotationPath!!:" + path);
            Console.WriteLine("OutputRotation!!:" + rotation);
            var intRotation = 0;
            // Deg0 through Deg270 map to 0 through 3, so Deg180 gives "@SWR,2"; any other Rotate
            // value throws ArgumentException and no text is returned.
            switch (rotation)
            {
                case Rotate.Deg0:
                    intRotation = 0;
                    break;
                case Rotate.Deg90:
                    intRotation = 1;
                    break;
                case Rotate.Deg180:
                    intRotation = 2;
                    break;
                case Rotate.Deg270:
                    intRotation = 3;
                    break;
                default:
                    throw new ArgumentException();
            }

            return "@SWR" + "," + intRotation;
        }
        /// <summary>
        /// BRIVIRIO2KLaserS用出力回転を取得する
        /// </summary>
        public static string CreateSendCommand(Rotate rotate)
        {
            var intRotation = 0;
            // Same mapping as Create; Deg90 gives "@SWR,1".
            switch (rotate)
            {
                case Rotate.Deg0:
                    intRotation = 0;
                    break;
                case Rotate.Deg90:
                    intRotation = 1;
                    break;
                case Rotate.Deg180:
                    intRotation = 2;
                    break;
                case Rotate.Deg270:
                    intRotation = 3;
                    break;
                default:
                    throw new ArgumentException();
            }

            return "@SWR" + "," + intRotation;
        }

        /// <summary>
        /// BRIVIRIO2KLaserS用出力回転を取得する
        /// </summary>
        public static string CreateGetCommand(ProductModel model)
        {
            // The model argument does not change the text.
            return "@GWR";
        }
    }
}
