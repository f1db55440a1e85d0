using BRIVIRIO.Util;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
    /// <summary>
    /// A reply to a DFS get, stored at the path that the matching set command builder reads. This
    /// class reads one number ("@GSL,42"); the other DFS replies override ReadValue, reading the
    /// fields in the order of their set command.
    /// </summary>
    public class GetDFSSettingResponse : IResponse
    {
        private Dispatcher Dispatcher { get; set; }

        private string _CommandFormat { get; set; }

        private string Path { get; set; }


        #region IResponse プロパティ
        public string CommandFormat => _CommandFormat;
        #endregion

        /// <summary>
        /// BRIVIRIOCommandのコンストラクタ
        /// </summary>
        public GetDFSSettingResponse(Dispatcher dispatcher, string commandFormat, string path)
        {
            Dispatcher = dispatcher;
            _CommandFormat = commandFormat;
            Path = path;
        }

        #region 公開メソッド
        // レスポンス生成
        /// <summary>
        /// Responseを作成する
        /// </summary>
        /// <param name="brivirioCommand">BRIVIRIOCommand文字列</param>
        /// <returns>Response</returns>
        public ReceivedBRIVIRIOCommandResult Response(string brivirioCommand)
        {
            string[] messageSpilit = new string[256];
            int messageSpilitCount = StringFormat.ConvertCommandToParameters(brivirioCommand, ref messageSpilit);

            // Every field is a number; a reply ReadValue refuses leaves the store as it was.
            int[] fields = new int[messageSpilitCount];
            for (int i = 0; i < messageSpilitCount; i++)
            {
                if (!int.TryParse(messageSpilit[i], out fields[i]))
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }
            }

            object value = ReadValue(fields);
            if (value == null)
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            Dispatcher.Dispatch(Path, value);

            return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.Success);
        }
        #endregion

        /// <summary>
        /// The value to store, or null when the fields do not fit the setting.
        /// </summary>
        protected virtual object ReadValue(int[] fields)
        {
            return fields.Length == 1 ? (object)fields[0] : null;
        }
    }
}
