/*
 * Turns "@GCM" replies for the DALSAVEL and FLX series into a cross-point memory. The reply is a
 * number followed by a list of video input values. Each input must parse as an integer of at least
 * -2, and there is no upper bound. The inputs become a CrossPointMemory in reply order, and that
 * object is dispatched once as APIData under a PRESET_MEMORY/EDIT_CROSS_POINT path keyed by
 * product ID and the number. A bad field returns PARAMETER_ERROR before anything is sent.
 */
using System;
using System.Collections.Generic;
using BRIVIRIO;
using BRIVIRIO.Command;
using BRIVIRIO.Util;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
public class GetEditCrossPointMemoryResponse : IResponse
    {
        /// <summary>
        /// Responseを実行できるProductModel
        /// </summary>
        public ProductModel Model { get; private set; }

        /// <summary>
        /// Set once in the constructor; it receives the one CrossPointMemory built per accepted
        /// reply.
        /// </summary>
        private Dispatcher Dispatcher { get; set; }
        
        /// <summary>
        /// Taken from the unit; it heads the PRESET_MEMORY path.
        /// </summary>
        private string _ProductID { get; set; }

        
        #region IResponse プロパティ
        public string CommandFormat => "@GCM";
        public string ProductID => _ProductID;
        #endregion

        /// <summary>
        /// BRIVIRIOCommandのコンストラクタ
        /// </summary>
        public GetEditCrossPointMemoryResponse(ProductModelUnit unit, Dispatcher dispatcher)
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

            // Only the DALSAVEL and FLX series below reach the parser; any other model throws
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
            // The returned count bounds the input loop; slots past it in the 256-entry array are
            // never read.
            int messageSpilitCount = StringFormat.ConvertCommandToParameters(brivirioCommand, ref messageSpilit);
            Console.WriteLine("Response_EDIT_CROSS_POINT");

            int number;
            // Field 0 is the number that ends the path; a non-numeric value rejects the reply
            // before any input is read.
            if(!int.TryParse(messageSpilit[0], out number))
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }
            
            List<int> videoInputs = new List<int>();
            // Reads fields 1 to count-1. For example, "5,1,2,-2,8" gives number 5 and inputs [1,
            // 2, -2, 8].
            for( int i = 1; i <= messageSpilitCount-1; i++)
            {              
                int videoInput;
                if(!int.TryParse(messageSpilit[i], out videoInput))
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                // Only the lower limit is enforced, so a value such as 99 passes into the memory
                // unchanged.
                if(videoInput < -2)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }
                videoInputs.Add(videoInput);
            }

            // Built from values that have already been validated, so the path and the memory
            // object always match the same reply.
            string presetMemoryPath = BRIVIRIOAsidePath.CreatePath(this.ProductID, "PRESET_MEMORY", "EDIT_CROSS_POINT", number.ToString());
	    CrossPointMemory editCrossPointMemory = new CrossPointMemory(videoInputs, "");
	    APIData apid = new APIData(presetMemoryPath, editCrossPointMemory);
	    // This is a single dispatch after the loop, so a rejected reply sends nothing.
	    Dispatcher.Dispatch(apid);

	    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.Success);
        }
        #endregion
    }
}
