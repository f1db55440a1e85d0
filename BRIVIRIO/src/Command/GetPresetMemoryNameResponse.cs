/*
 * Stores the name of one numbered preset memory from a "@GPN" reply, for DFS01UHD and DFS01HD
 * units only. Response checks the model taken from the unit at construction. ResponseInDFS01UHD
 * then splits the command into fields, checks the field count and the preset number, and
 * dispatches the name to the path that PresetMemoryMenu.PresetMemoryName.ToPath builds from this
 * product ID and number. Any failed check returns PARAMETER_ERROR, and nothing is dispatched in
 * that case.
 */
using System;
using BRIVIRIO;
using BRIVIRIO.Command;
using BRIVIRIO.Util;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
public class GetPresetMemoryNameResponse : IResponse
    {
        /// <summary>
        /// Responseを実行できるProductModel
        /// </summary>
        public ProductModel Model { get; private set; }

        private Dispatcher Dispatcher { get; set; }
        
        private string _ProductID { get; set; }

        
        #region IResponse プロパティ
        public string CommandFormat => "@GPN";
        public string ProductID => _ProductID;
        #endregion

        /// <summary>
        /// BRIVIRIOCommandのコンストラクタ
        /// </summary>
        public GetPresetMemoryNameResponse(ProductModelUnit unit, Dispatcher dispatcher)
        {
            // Available Product Model Setting
            Model = unit.ProductModel;
            _ProductID = unit.ProductID;
            Dispatcher = dispatcher;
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
            ReceivedBRIVIRIOCommandResult response = null;

            // Any model other than these two throws ArgumentException instead of returning a
            // result.
            switch (Model)
            {
                case ProductModel.DFS01UHD:
                case ProductModel.DFS01HD:
                    response = ResponseInDFS01UHD(brivirioCommand);
                    break;
                default:
                    throw new ArgumentException();
            }

            return response;
        }

        // V2レスポンス
        /// <summary>
        /// V2で使用するResponseを作成する
        /// </summary>
        /// <param name="brivirioCommand">BRIVIRIOCommand文字列</param>
        /// <returns>Response</returns>
        public ReceivedBRIVIRIOCommandResult ResponseInDFS01UHD(string brivirioCommand)
        {
            string[] messageSpilit = new string[256];
            // The count is the number of filled fields; only the first two entries are read after
            // the count check.
            int messageSpilitCount = StringFormat.ConvertCommandToParameters(brivirioCommand, ref messageSpilit);
            
            // The reply must have exactly two fields.
            if(2 != messageSpilitCount)
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            int number;
            // Example: a first field of "3" gives number 3, so the name is stored at the path for
            // preset 3. A non-numeric first field is rejected.
            if(!int.TryParse(messageSpilit[0], out number))
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            // The preset number must be between 1 and 9.
            if(number < 1)
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }
            
            if(9 < number)
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            // The name is stored as it is. An empty field is passed on unchanged.
            string name = messageSpilit[1];

            // One dispatch per reply, and the value is the raw name string, not a parsed type.
            APIData apid = new APIData(PresetMemoryMenu.PresetMemoryName.ToPath(this.ProductID, number), name);
            Dispatcher.Dispatch(apid);

	    // Success is returned only after the name has been dispatched.
	    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.Success);
        }
        #endregion
    }
}
