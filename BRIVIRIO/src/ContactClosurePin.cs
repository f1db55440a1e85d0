namespace BRIVIRIO
{
    /// <summary>
    /// コンタクトクローズピンを扱うクラスです．
    /// </summary>
    internal class ContactClosurePin : TallyPin
    {
        /// <summary>
        /// Channel is set only by the constructor, so a pin's channel cannot change after it is
        /// created.
        /// </summary>
        public int Channel { get; private set; }

        /// <summary>
        /// 指定したチャンネルのクラスを初期化します．
        /// </summary>
        /// <param name="channel">設定するチャンネル情報</param>
        /// <param name="pinNo">ピン番号</param>
        /// <param name="pinControl">ピンの制御設定</param>
        /// <param name="palseWidth">パルス幅</param>
        public ContactClosurePin(int channel, int pinNo, int pinControl, int palseWidth) : base(pinNo, pinControl, palseWidth)
        {
            Channel = channel;
        }

        /// <summary>
        /// ディープコピーを生成して返します．
        /// </summary>
        /// <returns>生成が成功した場合は，ディープコピーのインスタンスを返します．</returns>
        public override TallyPin Clone()
        {
            // The channel is copied as well, so a cloned pin stays a ContactClosurePin and keeps
            // its channel when it is handled through a TallyPin reference.
            return new ContactClosurePin(Channel, PinNo, PinControl, PalseWidth);
        }
    }
}
