/*
 * Parses a reply that holds one bitmap position per field and stores each one under
 * BITMAP/POSITION/<index> for the unit's product. Response picks the parser from the model
 * captured at construction. ResponseInDALSAVEL2Series splits the command into fields, checks them
 * in order and dispatches each as a BitmapPosition through the shared Dispatcher. The path index
 * is the field's 1-based place in the reply, whereas GetBitmapPositionResponse2 reads its first
 * field as the bitmap number.
 */
using System;
using System.Collections.Generic;
using BRIVIRIO;
using BRIVIRIO.Command;
using BRIVIRIO.Util;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
public class GetBitmapPositionResponse : IResponse
    {
        /// <summary>
        /// Responseを実行できるProductModel
        /// </summary>
        public ProductModel Model { get; private set; }

        /// <summary>
        /// Receives every value that passes validation; this class only writes to it.
        /// </summary>
        private Dispatcher Dispatcher { get; set; }
        
        private string _ProductID { get; set; }

        
        #region IResponse プロパティ
        public string CommandFormat => "@GZP";
        public string ProductID => _ProductID;
        #endregion

        /// <summary>
        /// BRIVIRIOCommandのコンストラクタ
        /// </summary>
        public GetBitmapPositionResponse(ProductModelUnit unit, Dispatcher dispatcher)
        {
            // Available Product Model Setting
            Model = unit.ProductModel;
            // This ID is the first part of every path built here, so all stored positions belong
            // to this unit.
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

            // Only the eight listed models reach the parser; any other model throws
            // ArgumentException, so the null start value is never returned.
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
            // The count tells how many entries of the 256-slot array were filled, and the loop
            // reads only those.
            int messageSpilitCount = StringFormat.ConvertCommandToParameters(brivirioCommand, ref messageSpilit);
            
            // Example: for the fields 1, 0 and -2, POSITION/1 holds [1], POSITION/2 holds [0] and
            // POSITION/3 holds [-2]. With no fields, nothing is dispatched and Success is still
            // returned.
            for( int i = 1; i <= messageSpilitCount; i++)
            {
                // A new list is made on each pass, so each BitmapPosition holds exactly one value.
                List<int> positions = new List<int>();
                int position;
                // A field that does not parse as an integer stops the loop at that point.
                if(!int.TryParse(messageSpilit[i-1], out position))
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                // Each value must be between -2 and 4.
                if(position < -2)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                if(4 < position )
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }
                positions.Add(position);

                BitmapPosition bitmapPosition = new BitmapPosition(positions);
                // Dispatching happens inside the loop. If a later field is rejected, the earlier
                // positions stay stored even though an error is returned.
                APIData apid = new APIData(BRIVIRIOAsidePath.CreatePath(this.ProductID, "BITMAP", "POSITION", i.ToString()), bitmapPosition);
                Dispatcher.Dispatch(apid);
            }

            // Reached only when every field parsed and stayed in range.
            return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.Success);
        }
        #endregion
    }
}
