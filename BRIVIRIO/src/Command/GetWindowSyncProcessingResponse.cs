/*
 * Turns "@GEW" replies for the DALSAVEL and FLX series into a mode value, reading a number and a
 * mode from exactly two fields. The mode must be -2, 0 or 1. It is dispatched as an int, together
 * with a MULTI_WINDOW/VIDEO_SYNC_PROCESSING path keyed by product ID and the number, through the
 * Dispatcher overload that takes a path and a value. A wrong field count, a non-numeric field or
 * any other mode returns PARAMETER_ERROR and dispatches nothing.
 */
using System;
using BRIVIRIO;
using BRIVIRIO.Command;
using BRIVIRIO.Util;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
public class GetWindowSyncProcessingResponse : IResponse
    {
        /// <summary>
        /// Responseを実行できるProductModel
        /// </summary>
        public ProductModel Model { get; private set; }

        /// <summary>
        /// Assigned once from the constructor; it receives the mode for each accepted reply.
        /// </summary>
        private Dispatcher Dispatcher { get; set; }
        
        /// <summary>
        /// Taken from the unit; it leads the VIDEO_SYNC_PROCESSING path.
        /// </summary>
        private string _ProductID { get; set; }

        
        #region IResponse プロパティ
        public string CommandFormat => "@GEW";
        public string ProductID => _ProductID;
        #endregion

        /// <summary>
        /// BRIVIRIOCommandのコンストラクタ
        /// </summary>
        public GetWindowSyncProcessingResponse(ProductModelUnit unit, Dispatcher dispatcher)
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

            // A model outside the DALSAVEL and FLX series listed here throws ArgumentException.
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
            
            // Exactly two fields, the number and the mode, are required; any other count returns
            // PARAMETER_ERROR.
            if(messageSpilitCount != 2)
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            int number;
            // The number has no range check; any integer becomes the last path segment.
            if(!int.TryParse(messageSpilit[0], out number))
            {
		return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            int mode;
            if(!int.TryParse(messageSpilit[1], out mode))
            {
		return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            // The allowed values form a set, not a range: -1 and 2 are rejected even though they
            // sit between or next to accepted values.
            if(mode != -2 && mode != 0 && mode != 1)
            {
		return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            string path = BRIVIRIOAsidePath.CreatePath(this.ProductID, "MULTI_WINDOW", "VIDEO_SYNC_PROCESSING", number.ToString());
	    // The int itself is dispatched, so -2, 0 and 1 reach the dispatcher unchanged; for
	    // example, "4,1" sends 1 for number 4.
	    Dispatcher.Dispatch(path, mode);

	    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.Success);
        }
        #endregion
    }
}
