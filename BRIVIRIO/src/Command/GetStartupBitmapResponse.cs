/*
 * Records power-on bitmap values from a "@GPB" reply for the listed DALSAVEL and FLX models.
 * Response checks the model taken from the unit given to the constructor.
 * ResponseInDALSAVEL2Series splits the command into fields, checks each one in order and
 * dispatches it as a plain int to BITMAP/POWER_ON_BITMAP/<i>, where i is the field's 1-based place
 * in the reply. The first field that fails stops the loop and returns PARAMETER_ERROR.
 */
using System;
using BRIVIRIO;
using BRIVIRIO.Command;
using BRIVIRIO.Util;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
public class GetStartupBitmapResponse : IResponse
    {
        /// <summary>
        /// Responseを実行できるProductModel
        /// </summary>
        public ProductModel Model { get; private set; }
        
        /// <summary>
        /// Shared sink for every accepted value; each one is dispatched separately.
        /// </summary>
        private Dispatcher Dispatcher { get; set; }
        
        private string _ProductID { get; set; }

        
        #region IResponse プロパティ
        public string CommandFormat => "@GPB";
        public string ProductID => _ProductID;
        #endregion

        /// <summary>
        /// BRIVIRIOCommandのコンストラクタ
        /// </summary>
        public GetStartupBitmapResponse(ProductModelUnit unit, Dispatcher dispatcher)
        {
            // Available Product Model Setting
            Model = unit.ProductModel;
            // Used as the first part of every POWER_ON_BITMAP path, so the values are kept apart
            // per unit.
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

            // Only these eight models are parsed; any other model throws ArgumentException.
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
            // Only the first messageSpilitCount entries are filled and read.
            int messageSpilitCount = StringFormat.ConvertCommandToParameters(brivirioCommand, ref messageSpilit);
           
            // Example: for the fields 0 and 1, POWER_ON_BITMAP/1 gets 0 and POWER_ON_BITMAP/2 gets
            // 1. A reply with no fields dispatches nothing and still returns Success.
            for( int i = 1; i <= messageSpilitCount; i++)
            {
                int powerOnBitmap;
                // The field is read at i-1 because i starts at 1 so it can serve as the path
                // index.
                if(!int.TryParse(messageSpilit[i-1], out powerOnBitmap))
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                // The accepted range is -2 to 1.
                if(powerOnBitmap < -2)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                if(1 < powerOnBitmap)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                // Values are dispatched one at a time. A later bad field returns an error after
                // the earlier values have been stored.
                APIData apid = new APIData(BRIVIRIOAsidePath.CreatePath(this.ProductID, "BITMAP", "POWER_ON_BITMAP", i.ToString()), powerOnBitmap);
                Dispatcher.Dispatch(apid);
            }

            // Reached only when every field parsed and fell within -2 to 1.
            return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.Success);
        }
        #endregion
    }
}
