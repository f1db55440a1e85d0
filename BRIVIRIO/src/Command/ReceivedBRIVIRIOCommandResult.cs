/*
 * Result codes and the result record that each IResponse returns for one received reply.
 */
namespace BRIVIRIO.Command
{
    /// <summary>
    /// 応答の解析結果コード
    /// </summary>
    public enum BRIVIRIOCommandErrorCode
    {
        Success,
        PARAMETER_ERROR
    }

    /// <summary>
    /// 受信した BRIVIRIOCommand の解析結果です。
    /// </summary>
    public class ReceivedBRIVIRIOCommandResult
    {
        /// <summary>
        /// The whole reply text that was parsed, unchanged.
        /// </summary>
        public string Command { get; private set; }
        public BRIVIRIOCommandErrorCode ErrorCode { get; private set; }

        public ReceivedBRIVIRIOCommandResult(string command, BRIVIRIOCommandErrorCode errorCode)
        {
            Command = command;
            ErrorCode = errorCode;
        }
    }
}
