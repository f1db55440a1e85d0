/*
 * Turns replies whose command format is "@GDG,GBD", for the DALSAVEL and FLX series, into an
 * on/off flag. A reply must have exactly two fields. The first is a number used as the last path
 * segment, and the second is read as an integer, where only the value 1 counts as true. The flag
 * is dispatched together with its MULTI_WINDOW/BACKGROUND_COLOR_OFF path through the Dispatcher
 * overload that takes a path and a value, rather than being wrapped in APIData.
 */
using System;
using BRIVIRIO;
using BRIVIRIO.Command;
using BRIVIRIO.Util;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
public class GetWindowBackgroundColorOffResponse : IResponse
    {
        /// <summary>
        /// Responseを実行できるProductModel
        /// </summary>
        public ProductModel Model { get; private set; }

        /// <summary>
        /// Set once in the constructor; it receives the bool flag for each accepted reply.
        /// </summary>
        private Dispatcher Dispatcher { get; set; }
        
        /// <summary>
        /// Taken from the unit and used to start the MULTI_WINDOW path.
        /// </summary>
        private string _ProductID { get; set; }

        
        #region IResponse プロパティ
        public string CommandFormat => "@GDG,GBD";
        public string ProductID => _ProductID;
        #endregion

        /// <summary>
        /// BRIVIRIOCommandのコンストラクタ
        /// </summary>
        public GetWindowBackgroundColorOffResponse(ProductModelUnit unit, Dispatcher dispatcher)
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

            // Only the DALSAVEL and FLX series below are handled; any other model throws
            // ArgumentException.
            switch (Model)
            {
                case ProductModel.DALSAVEL1220_Series:
                case ProductModel.DALSAVEL1624_Series:
                case ProductModel.DALSAVEL2835_Series:
                case ProductModel.DALSAVEL4048_Series:
                case ProductModel.FLX12_Series:
                case ProductModel.FLX13_Series:
                case ProductModel.FLX25_Series:
                case ProductModel.FLX34_Series:
                    response = ResponseInDALSAVEL2Series(brivirioCommand);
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
        public ReceivedBRIVIRIOCommandResult ResponseInDALSAVEL2Series(string brivirioCommand)
        {
            string[] messageSpilit = new string[256];
            int messageSpilitCount = StringFormat.ConvertCommandToParameters(brivirioCommand, ref messageSpilit);
            
            // Exactly two fields are required, and any other count is rejected before parsing
            // begins.
            if(messageSpilitCount != 2)
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            int number;
            if(!int.TryParse(messageSpilit[0], out number))
            {
		return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            int value;
            // Any integer is accepted here; no range check comes before the comparison below.
            if(!int.TryParse(messageSpilit[1], out value))
            {
		return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            string path = BRIVIRIOAsidePath.CreatePath(this.ProductID, "MULTI_WINDOW", "BACKGROUND_COLOR_OFF", number.ToString());
	    // value == 1 is the only true case: "3,1" sends true for number 3, while "3,0", "3,2" and
	    // "3,-2" all send false.
	    Dispatcher.Dispatch(path, value == 1);

	    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.Success);
        }
        #endregion
    }
}
