/*
 * Turns "@GSS" replies for the DALSAVEL and FLX series into per-slot board values. The first field
 * selects a board kind, and each later field gives a value for one slot, numbered from 1.
 * ResponseInDALSAVEL2Series checks each value together with the board kind, then dispatches the
 * value as an int under the path GetBoardPath builds for that kind and slot. GetBoardPath maps
 * board 0, 1 and 2 to INPUT_BOARD, OUTPUT_BOARD and AUDIO_BOARD under the product's BOARD segment.
 */
using System;
using BRIVIRIO;
using BRIVIRIO.Command;
using BRIVIRIO.Util;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
public class GetSlotBoardResponse : IResponse
    {
        /// <summary>
        /// Responseを実行できるProductModel
        /// </summary>
        public ProductModel Model { get; private set; }
        
        /// <summary>
        /// Receives one dispatch per slot field, so a single reply can produce several dispatches.
        /// </summary>
        private Dispatcher Dispatcher { get; set; }
        
        /// <summary>
        /// Read by GetBoardPath as the first segment of every board path.
        /// </summary>
        private string _ProductID { get; set; }

        
        #region IResponse プロパティ
        public string CommandFormat => "@GSS";
        public string ProductID => _ProductID;
        #endregion

        /// <summary>
        /// BRIVIRIOCommandのコンストラクタ
        /// </summary>
        public GetSlotBoardResponse(ProductModelUnit unit, Dispatcher dispatcher)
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

            // Models outside the DALSAVEL and FLX series listed here throw ArgumentException.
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

            int board;
            // Field 0 is the board kind; its range is checked inside the loop, together with each
            // slot value.
            if (!int.TryParse(messageSpilit[0], out board))
            {
                return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
            }

            // Slot i reads field i. For example, "1,3,0" dispatches 3 to OUTPUT_BOARD slot 1 and 0
            // to OUTPUT_BOARD slot 2. With only the board field, the loop is skipped and Success
            // returns with nothing dispatched.
            for (int i = 1; i <= messageSpilitCount - 1; i++)
            {
                int number;
                if (!int.TryParse(messageSpilit[i], out number))
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                // Slot values must be zero or more, so -1 is rejected here even though several
                // other handlers accept values down to -2.
                if (number < 0 || board < 0 || board > 2)
                {
                    return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.PARAMETER_ERROR);
                }

                // Dispatching happens one slot at a time. A bad later field leaves the earlier
                // slots stored. A board type other than 0, 1 or 2 returns a parameter error on the
                // first slot.
                APIData apid = new APIData(GetBoardPath(board, i), number);
                Dispatcher.Dispatch(apid);
            }

            return new ReceivedBRIVIRIOCommandResult(brivirioCommand, BRIVIRIOCommandErrorCode.Success);
        }
        #endregion

        #region プライベートメソッド
        /// <summary>
        /// ボード別のファイルパスを生成する
        /// </summary>
        /// <param name="board">ボード名</param>
        /// <param name="number">番号</param>
        /// <returns>パス</returns>
        private string GetBoardPath(int board, int number)
        {
            // The only caller checks the range before calling, so board reaches this switch only
            // as 0, 1 or 2. number is the 1-based slot index and becomes the last path segment.
            switch (board)
            {
                case 0:
                    return BRIVIRIOAsidePath.CreatePath(this.ProductID, "BOARD", "INPUT_BOARD", number.ToString());
                case 1:
                    return BRIVIRIOAsidePath.CreatePath(this.ProductID, "BOARD", "OUTPUT_BOARD", number.ToString());
                case 2:
                    return BRIVIRIOAsidePath.CreatePath(this.ProductID, "BOARD", "AUDIO_BOARD", number.ToString());
                default:
                    // Any other board kind throws NotImplementedException instead of returning a
                    // path.
                    throw new NotImplementedException();
            }


        }
        #endregion
    }
}
