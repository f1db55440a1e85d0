/*
 * Builds the HDCP input setting subtree for a product model, maps its integer codes to display
 * labels and back, and makes per-board default providers. The HDBaseT pair gets a node named by
 * InputSettingMenu.InputHDCPEnable with one child "1". The eight switcher models get an
 * HDCP_INPUT_MODE node with one child per output. Each child takes the model default from
 * GetDefaultValue as its second and fourth arguments and uses IsValidValue as its validator.
 * ConvertToString and Parse share codes 0, 1 and 2, while CreateDefaultFunc reads a board value
 * from a unit at call time to pick a default.
 */
using System;
using BRIVIRIO;

namespace BRIVIRIO {
    public static class HDCPEnableFactory {

        public static StoreNode CreateEntity(ProductModel model) {
            StoreNode entity = null;
            if (model == ProductModel.HDBaseT_TX ||
                model == ProductModel.HDBaseT_RX
                ) {
                entity = new StoreNode(InputSettingMenu.InputHDCPEnable.ToID(), null);
                StoreNode last = new StoreNode(
                    "1",
                    GetDefaultValue(model),
                    IsValidValue,
                    GetDefaultValue(model));
                entity.Nodes.Add(last);
            }
            else if (model == ProductModel.DFS_FDS_600M ||
                     model == ProductModel.DFS_FDS_670T ||
                     model == ProductModel.DFS_FZS_600M ||
                     model == ProductModel.DFS_FZS_670T ||
                     model == ProductModel.DFS_FDS_655D ||
                     model == ProductModel.DFS_FDS_665D ||
                     model == ProductModel.DFS_FZS_655D ||
                     model == ProductModel.DFS_FZS_665D
                     ) {
                entity = new StoreNode("HDCP_INPUT_MODE", null);
                // Child ids run from "1" to model.Output(); every switcher model's default is 1,
                // so a four-output model gets four children starting at 1.
                for (int number = 1; number <= model.Output(); ++number) {
                    StoreNode last = new StoreNode(
                        number.ToString(),
                        GetDefaultValue(model),
                        IsValidValue,
                        GetDefaultValue(model)
                    );
                    entity.Nodes.Add(last);
                }
            }
            else {
                throw new ArgumentException();
            }
            return entity;
        }

        private static bool IsValidValue(object value) {
            if ((value is int) == false) {
                return false;
            }
            // In Emulate mode only 0 to 15 pass.
            if (ApplicationMode.CurrentMode == ApplicationModeType.Emulate) {
                int number = (int)value;
                if (number == 0) {
                    return true;
                }
                else if (1 <= number && number <= 15) {
                    return true;
                }
                return false;
            }
            // Outside Emulate mode every boxed int is accepted, with no range limit.
            return true;
        }

        /// <summary>
        /// All switcher models, the HDBaseT models and DFS_01HD default to 1; only DFS_01UHD defaults
        /// to 2; any other model throws.
        /// </summary>
        private static int GetDefaultValue(ProductModel model) {
            switch (model) {
                case ProductModel.DFS_FDS_600M:
                case ProductModel.DFS_FDS_670T:
                case ProductModel.DFS_FZS_600M:
                case ProductModel.DFS_FZS_670T:
				case ProductModel.DFS_FDS_655D:
				case ProductModel.DFS_FDS_665D:
				case ProductModel.DFS_FZS_655D:
				case ProductModel.DFS_FZS_665D:
					return 1;
                case ProductModel.DFS_01HD:
                case ProductModel.HDBaseT_TX:
                case ProductModel.HDBaseT_RX:
                    return 1;
                case ProductModel.DFS_01UHD:
					return 2;
                default:
                    throw new ArgumentException();
            }
        }

        /// <summary>
        /// 文字列へ変換します。
        /// </summary>
        public static string ConvertToString(ProductModel model, int value) {
            switch (value) {
                case 0: {
                    return Properties.Resources.Disable;
                }
                case 1: {
                    return Properties.Resources.HDCP14;
                }
                case 2: {
                    return Properties.Resources.HDCP22;
                }
                // -1 is the only placeholder code and shows as "--"; every other value outside 0
                // to 2 falls through to the throw below.
                case -1: {
                    return "--";
                }
            }
            throw new ArgumentException();
        }

        /// <summary>
        /// ConvertToStringの逆変換操作を行います。
        /// </summary>
        public static int Parse(string text) {
            if (text == Properties.Resources.Disable) {
                return 0;
            }
            else if (text == Properties.Resources.HDCP14) {
                return 1;
            }
            else if (text == Properties.Resources.HDCP22) {
                return 2;
            }
            // The unmatched text is written to the console before the ArgumentException. This
            // includes "--", which has no case here.
            Console.WriteLine(text);
            throw new ArgumentException();
        }

        /// <summary>
        /// 機材、ボードの型に合わせたデフォルト値を与える関数を作成します。
        /// </summary>
        public static Func<object> CreateDefaultFunc(ProductModelUnit unit, int number) {
            // The board number and the store path are computed once, when the function is created;
            // only the value lookup is deferred to each call.
            int boardNumber = BoadMath.GetBoardNumber(number);
            string path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, "BOARD,INPUT_BOARD", boardNumber.ToString());
            // Each call reads the current board value, so the default follows later changes to
            // that board entry. The cast unboxes to int and throws if the stored value is not a
            // boxed int. Codes 101 and 102 give 2, while 1, 2 and every other value give 1; for
            // example, board value 102 yields 2.
            Func<object> result = () => {
                int boardValue = (int)unit.GetValue(path);
                switch (boardValue) {
					case 1: { return 1; }
					case 2: { return 1; }
                    case 101: { return 2; }
                    case 102: { return 2; }
                    default: { return 1; }
                }
            };
            return result;
        }
    }
}
