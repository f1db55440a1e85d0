/*
 * Holds a pin's PinNo, PinControl and PalseWidth, which are set only by the constructor, and
 * copies them through the virtual Clone method.
 */
namespace BRIVIRIO
{
    /// <summary>
    /// TALLYのピンを扱うクラス
    /// </summary>
    public class TallyPin
    {
        public int PinNo { get; private set; }

        public int PinControl { get; private set; }

        public int PalseWidth { get; private set; }

        public TallyPin(int pinNo, int pinControl, int palseWidth)
        {
            PinNo = pinNo;
            PinControl = pinControl;
            PalseWidth = palseWidth;
        }

        /// <summary>
        /// ディープコピーを生成して返します．
        /// </summary>
        /// <returns>生成が成功した場合は，ディープコピーのインスタンスを返します．</returns>
        public virtual TallyPin Clone()
        {
            // ContactClosurePin overrides this method so that a copy keeps its own type and
            // Channel.
            return new TallyPin(PinNo, PinControl, PalseWidth);
        }
    }
}
