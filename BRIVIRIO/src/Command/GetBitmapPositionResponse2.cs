/*
 * Turns "@GZP" replies for the DALSAVEL and FLX series into a list of position values. The first
 * field is a number, and each later field is a position from -2 to 4. ResponseInDALSAVEL2Series
 * parses and range-checks the positions in order and collects them into a BitmapPosition. It
 * dispatches that object once as APIData under a BITMAP/POSITION path keyed by product ID and the
 * number. Any bad field returns PARAMETER_ERROR before the dispatch happens.
 */
using System;
using System.Collections.Generic;
using BRIVIRIO;
using BRIVIRIO.Command;
using BRIVIRIO.Util;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
public class GetBitmapPositionResponse2 : IResponse
    {
        /// <summary>
        /// Responseを実行できるProductModel
        /// </summary>
        public ProductModel Model { get; private set; }

        /// <summary>
        /// The dispatcher given at construction; it receives one BitmapPosition per accepted reply.
        /// </summary>
        private Dispatcher Dispatcher { get; set; }
        
        /// <summary>
        /// Taken from the unit and used as the first segment of the BITMAP/POSITION path.
        /// </summary>
        private string _ProductID { get; set; }

        
        #region IResponse プロパティ
        public string CommandFormat => "@GZP";
        public string ProductID => _ProductID;
        #endregion

        /// <summary>
        /// BRIVIRIOCommandのコンストラクタ
        /// </summary>
        public GetBitmapPositionResponse2(ProductModelUnit unit, Dispatcher dispatcher)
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

            // Models other than the DALSAVEL and FLX series listed here throw ArgumentException
            // rather than returning an error result.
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
	    Console.WriteLine("ggggggggg");
            string[] messageSpilit = new string[256];
            // The count returned here, not the array size, bounds the position loop.
            int messageSpilitCount = StringFormat.ConvertCommandToParameters(brivirioCommand, ref messageSpilit);
            
            int number;
            // Field 0 selects the path index; if it is not an integer, the positions are never
            // read.
            if(!int.TryParse(messageSpilit[0], out number))
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            List<int> positions = new List<int>();
            // Reads fields 1 to count-1. For example, "2,0,4,-2" gives number 2 and positions [0,
            // 4, -2].
            for( int i = 1; i <= messageSpilitCount-1; i++)
            {
                int position;
                if(!int.TryParse(messageSpilit[i], out position))
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                // -2 is the lowest accepted value and 4 the highest, so -3 and 5 are both
                // rejected.
                if(position < -2)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }
		Console.WriteLine("g1");

                if(4 < position )
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }
		Console.WriteLine("g2");

                positions.Add(position);
            }
            
            // Reached only when every position has passed; a reply with just the number field
            // produces an empty BitmapPosition.
            BitmapPosition bitmapPosition = new BitmapPosition(positions);
            Console.WriteLine("g3");

	    // The path ends with the number from field 0, so each numbered entry is stored under its
	    // own path.
	    APIData apid = new APIData(BRIVIRIOAsidePath.CreatePath(this.ProductID, "BITMAP", "POSITION", number.ToString()), bitmapPosition);
	    Dispatcher.Dispatch(apid);

	    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.Success);
        }
        #endregion
    }
}
