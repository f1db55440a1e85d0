/*
 * Turns "@GBB" replies for the DALSAVEL and FLX series into a list of background colours. The
 * reply is a number followed by a series of red, green and blue triples. ResponseInDALSAVEL2Series
 * walks the fields three at a time after the first, checks each level against -2..255 and builds
 * one RGBColor per triple, in reply order. The whole list goes into a BitmapBackgroundColor,
 * dispatched as APIData under a BITMAP/BACKGROUND_COLOR path keyed by product ID and number. It
 * uses the same command format and path as the single-colour handler, but it accepts several
 * triples. Nothing is dispatched unless every triple passes.
 */
using System;
using System.Collections.Generic;
using BRIVIRIO;
using BRIVIRIO.Command;
using BRIVIRIO.Util;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
public class GetBitmapBackgrooundColorResponse2 : IResponse
    {
        /// <summary>
        /// Responseを実行できるProductModel
        /// </summary>
        public ProductModel Model { get; private set; }
        
        /// <summary>
        /// The single dispatcher for this instance; it is set once from the constructor argument.
        /// </summary>
        private Dispatcher Dispatcher { get; set; }

        /// <summary>
        /// Taken from the unit; it begins the dispatch path so colours are stored per product.
        /// </summary>
        private string _ProductID { get; set; }

        
        #region IResponse プロパティ
        public string CommandFormat => "@GBB";
        public string ProductID => _ProductID;
        #endregion

        /// <summary>
        /// BRIVIRIOCommandのコンストラクタ
        /// </summary>
        public GetBitmapBackgrooundColorResponse2(ProductModelUnit unit, Dispatcher dispatcher)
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
            // ArgumentException instead of producing a result.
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
            // The returned count decides how many triples the loop reads; the array length of 256
            // does not.
            int messageSpilitCount = StringFormat.ConvertCommandToParameters(brivirioCommand, ref messageSpilit);
            
            int number;
            // Field 0 is the number that ends the path; a non-numeric value stops the reply before
            // any colour is read.
            if(!int.TryParse(messageSpilit[0], out number))
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            List<RGBColor> backgroundColorList = new List<RGBColor>();
            // The loop count is count/3 with integer division. With seven fields,
            // "4,10,20,30,-2,0,255", it runs twice: i=1 reads indices 1-3 and i=2 reads indices
            // 4-6, giving two colours for number 4.
            for( int i = 1; i <= messageSpilitCount/3; i++)
            {
                // Maps triple i to its red field: (1-1)*3+1 = 1 and (2-1)*3+1 = 4. Green and blue
                // follow at first+1 and first+2.
                int first = (i-1)*3 +1;
                int redLevel;
                if(!int.TryParse(messageSpilit[first], out redLevel))
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                // The same -2..255 rule applies to every level of every triple. A bad level in a
                // later triple rejects the whole reply, even when earlier triples were valid,
                // because the dispatch comes after the loop.
                if(redLevel < -2)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                if(255 < redLevel)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                int second = first + 1;
                int greenLevel;
                if(!int.TryParse(messageSpilit[second], out greenLevel))
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                if(greenLevel < -2)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                if(255 < greenLevel)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                int third = second + 1;
                int blueLevel;
                if(!int.TryParse(messageSpilit[third], out blueLevel))
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                if(blueLevel < -2)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                if(255 < blueLevel)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                // Colours are appended in triple order, so list position matches the order of the
                // triples in the reply.
                RGBColor rGBColor = new RGBColor(redLevel, greenLevel, blueLevel);
                backgroundColorList.Add(rGBColor);
            }

            // Built once, after the loop, from the complete list.
            BitmapBackgroundColor backgroundColor = new BitmapBackgroundColor(backgroundColorList);
	    APIData apid = new APIData(BRIVIRIOAsidePath.CreatePath(this.ProductID, "BITMAP", "BACKGROUND_COLOR", number.ToString()), backgroundColor);
	    Dispatcher.Dispatch(apid);

	    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.Success);
        }
        #endregion
    }
}
