/*
 * Turns "@GBT" replies for the DALSAVEL and FLX series into a list of aspect values. Response
 * checks the model taken from the ProductModelUnit, then ResponseInDALSAVEL2Series splits the
 * reply into fields. It reads the first field as a number and each later field as a value from -2
 * to 2. The values are collected in reply order into a BitmapAspect and handed to the Dispatcher
 * as APIData, under a BITMAP/ASPECT path keyed by product ID and that number. A field that fails
 * to parse or falls outside the range returns PARAMETER_ERROR before anything is dispatched;
 * otherwise Success is returned.
 */
using System;
using System.Collections.Generic;
using BRIVIRIO;
using BRIVIRIO.Command;
using BRIVIRIO.Util;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
public class GetBitmapAspectResponse2 : IResponse
    {
        /// <summary>
        /// Responseを実行できるProductModel
        /// </summary>
        public ProductModel Model { get; private set; }

        /// <summary>
        /// Receives the single APIData built for each accepted reply; it is set only by the
        /// constructor, so every dispatch from this instance goes to the same dispatcher.
        /// </summary>
        private Dispatcher Dispatcher { get; set; }
        
        /// <summary>
        /// Copied from the unit at construction and used as the first segment of the dispatch path,
        /// so replies for different products go to different paths.
        /// </summary>
        private string _ProductID { get; set; }

        
        #region IResponse プロパティ
        public string CommandFormat => "@GBT";
        public string ProductID => _ProductID;
        #endregion

        /// <summary>
        /// BRIVIRIOCommandのコンストラクタ
        /// </summary>
        public GetBitmapAspectResponse2(ProductModelUnit unit, Dispatcher dispatcher)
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

            // Only the DALSAVEL and FLX series listed here are handled; any other model throws
            // ArgumentException rather than returning a result.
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
	    Console.WriteLine("hhhhhhhhhhh");
            string[] messageSpilit = new string[256];
            // The helper fills the array through ref and returns how many fields it found; the
            // loop below is bounded by that count, not by the 256-slot length.
            int messageSpilitCount = StringFormat.ConvertCommandToParameters(brivirioCommand, ref messageSpilit);
            
            int number;
            // Field 0 is the index that ends the dispatch path; a non-numeric value here rejects
            // the whole reply.
            if(!int.TryParse(messageSpilit[0], out number))
            {
		return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            List<int> pictureAspect = new List<int>();
            // Reads fields 1 to count-1. For the fields "3,0,-2,2" the count is 4, the number is
            // 3, and the loop reads 0, -2 and 2, giving the list [0, -2, 2].
            for( int i = 1; i <= messageSpilitCount-1; i++)
            {
                int aspect;
                if(!int.TryParse(messageSpilit[i], out aspect))
                {
		    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                // Accepted values are -2 through 2 inclusive; the lower and upper checks are
                // separate, and -3 and 3 both return PARAMETER_ERROR.
                if(aspect < -2)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }
                Console.WriteLine("h1");

                if(2 < aspect)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }
                Console.WriteLine("h2");

                pictureAspect.Add(aspect);
            }
            // Reached only when every field has passed, so the dispatcher never gets a partial
            // list; with only the number field the list is empty.
            BitmapAspect bitmapAspect = new BitmapAspect(pictureAspect);
	    APIData apid = new APIData(BRIVIRIOAsidePath.CreatePath(this.ProductID, "BITMAP", "ASPECT", number.ToString()), bitmapAspect);
	    Dispatcher.Dispatch(apid);

	    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.Success);
        }
        #endregion
    }
}
