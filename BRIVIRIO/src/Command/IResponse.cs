namespace BRIVIRIO.Command
{
    /// <summary>
    /// 受信した BRIVIRIOCommand を解析してストアへ反映する応答クラスです。
    /// </summary>
    public interface IResponse
    {
        /// <summary>
        /// 対象とする応答の先頭文字列 ("@GSS" など)
        /// </summary>
        string CommandFormat { get; }

        ReceivedBRIVIRIOCommandResult Response(string brivirioCommand);
    }
}
