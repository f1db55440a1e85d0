namespace BRIVIRIO.Product
{
    /// <summary>
    /// InFirmwareVersionFunctionの事象を表す列挙型
    /// </summary>
    public enum InFirmwareVersionFunctionEventType
    {
        /// <summary>
        /// 追加
        /// </summary>
        Add,
        /// <summary>
        /// 削除
        /// </summary>
        Remove,
        /// <summary>
        /// 置換
        /// </summary>
        Replace
    }

    /// <summary>
    /// 信号の種類を表す列挙型
    /// </summary>
    public enum OutputType
    {
        /// <summary>
        /// 映像を表す
        /// </summary>
        Video,


        /// <summary>
        /// 音声を表す
        /// </summary>
        Audio
    }
}
