/*
 * Turns "@GBM" replies for the DALSAVEL and FLX series into one status value per output, numbered
 * from 1. Each field is parsed, checked to be at least -2, and dispatched straight away as an int
 * under a BITMAP/BITMAP_OUTPUT path keyed by product ID and the field's 1-based position. Unlike
 * the list-based handlers, this one reads no leading number field, and it makes one dispatch per
 * field instead of one per reply.
 */
using System;
using BRIVIRIO;
using BRIVIRIO.Command;
using BRIVIRIO.Util;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
public class GetBitmapOutputResponse : IResponse
    {
        /// <summary>
        /// Responseを実行できるProductModel
        /// </summary>
        public ProductModel Model { get; private set; }

        /// <summary>
        /// Receives one dispatch per status field, so a single reply can produce several
        /// dispatches.
        /// </summary>
        private Dispatcher Dispatcher { get; set; }
        
        /// <summary>
        /// Taken from the unit; it leads each BITMAP_OUTPUT path.
        /// </summary>
        private string _ProductID { get; set; }

        
        #region IResponse プロパティ
        public string CommandFormat => "@GBM";
        public string ProductID => _ProductID;
        #endregion

        /// <summary>
        /// BRIVIRIOCommandのコンストラクタ
        /// </summary>
        public GetBitmapOutputResponse(ProductModelUnit unit, Dispatcher dispatcher)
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

            // A model outside the DALSAVEL and FLX series listed below throws ArgumentException.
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
            
            // i runs from 1 to count and reads index i-1, so field 0 becomes output 1. For
            // "1,0,-2" three dispatches go out, to outputs 1, 2 and 3. With zero fields the loop
            // is skipped and Success returns with nothing dispatched.
            for( int i = 1; i <= messageSpilitCount; i++)
            {
                int status;
                if(!int.TryParse(messageSpilit[i-1], out status))
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                // Only a lower bound applies here; any value of -2 or above is accepted.
                if(status < -2)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                // The dispatch happens inside the loop, so if field 3 fails, outputs 1 and 2 have
                // already been sent and the reply still returns PARAMETER_ERROR.
                APIData apid = new APIData(BRIVIRIOAsidePath.CreatePath(this.ProductID, "BITMAP", "BITMAP_OUTPUT", i.ToString()), status);
                Dispatcher.Dispatch(apid);
            }

            return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.Success);
        }
        #endregion
    }
}
