/*
 * Turns an "@GBB" reply for the DALSAVEL and FLX series into exactly one background colour. The
 * reply must split into four fields: a number followed by red, green and blue levels. Each level
 * is parsed as an integer from -2 to 255. The three levels become one RGBColor in a single-item
 * list inside a BitmapBackgroundColor. That object is dispatched as APIData under a
 * BITMAP/BACKGROUND_COLOR path keyed by product ID and the number. All checks finish before the
 * dispatch, so a rejected reply dispatches nothing.
 */
using System;
using System.Collections.Generic;
using BRIVIRIO;
using BRIVIRIO.Command;
using BRIVIRIO.Util;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
public class GetBitmapBackgrooundColorResponse : IResponse
    {
        /// <summary>
        /// Responseを実行できるProductModel
        /// </summary>
        public ProductModel Model { get; private set; }
        
        /// <summary>
        /// The target of the one dispatch made per accepted reply; it is assigned once, in the
        /// constructor.
        /// </summary>
        private Dispatcher Dispatcher { get; set; }

        /// <summary>
        /// Taken from the unit and placed first in the BITMAP/BACKGROUND_COLOR path.
        /// </summary>
        private string _ProductID { get; set; }

        
        #region IResponse プロパティ
        public string CommandFormat => "@GBB";
        public string ProductID => _ProductID;
        #endregion

        /// <summary>
        /// BRIVIRIOCommandのコンストラクタ
        /// </summary>
        public GetBitmapBackgrooundColorResponse(ProductModelUnit unit, Dispatcher dispatcher)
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

            // Models other than the DALSAVEL and FLX series listed below throw ArgumentException
            // rather than returning a PARAMETER_ERROR result, so a caller holding another model
            // gets an exception.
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
            // The returned count, not the 256-slot array size, tells how many fields the reply
            // actually had.
            int messageSpilitCount = StringFormat.ConvertCommandToParameters(brivirioCommand, ref messageSpilit);
            
            // The field count is fixed at four; any other count, such as a reply carrying two
            // colours, is rejected before any field is parsed.
            if(messageSpilitCount != 4)
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            int number;
            // The number is not range-checked; any integer becomes the last path segment.
            if(!int.TryParse(messageSpilit[0], out number))
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            List<RGBColor> backgroundColorList = new List<RGBColor>();

            // The levels are checked in the order red, green, blue, and the first failure returns.
            // Example: "1,255,0,-2" gives number 1 and levels 255, 0 and -2, all inside -2..255.
            int redLevel;
            if(!int.TryParse(messageSpilit[1], out redLevel))
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            if(redLevel < -2)
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            // 255 is the highest accepted level, so 256 returns PARAMETER_ERROR; values below -2
            // fail the check just above.
            if(255 < redLevel)
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            int greenLevel;
            if(!int.TryParse(messageSpilit[2], out greenLevel))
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

            int blueLevel;
            if(!int.TryParse(messageSpilit[3], out blueLevel))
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

            // Built only after all three levels have passed, so the list passed on holds exactly
            // this one colour.
            RGBColor rGBColor = new RGBColor(redLevel, greenLevel, blueLevel);
            backgroundColorList.Add(rGBColor);

            BitmapBackgroundColor backgroundColor = new BitmapBackgroundColor(backgroundColorList);
            // The dispatched value is the wrapper object, not the bare RGBColor, and the path ends
            // with the number from field 0.
            APIData apid = new APIData(BRIVIRIOAsidePath.CreatePath(this.ProductID, "BITMAP", "BACKGROUND_COLOR", number.ToString()), backgroundColor);
            Dispatcher.Dispatch(apid);

            return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.Success);
        }
        #endregion
    }
}
