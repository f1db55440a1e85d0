/*
 * Builds the BORDER_SIZE subtree for the eight switcher models, one child per output numbered from
 * 1. Each child starts at 0 and also gets 0 as its fourth argument; other models throw
 * ArgumentException. Any boxed int passes validation, and ConvertToString shows the number itself.
 */
using System;

namespace BRIVIRIO {
    class BorderSize {

        public static StoreNode CreateEntity(ProductModel model) {
            StoreNode entity = null;
            if (model == ProductModel.DFS_FDS_600M ||
                model == ProductModel.DFS_FDS_670T ||
                model == ProductModel.DFS_FZS_600M ||
                model == ProductModel.DFS_FZS_670T ||
                model == ProductModel.DFS_FDS_655D ||
                model == ProductModel.DFS_FDS_665D ||
                model == ProductModel.DFS_FZS_655D ||
                model == ProductModel.DFS_FZS_665D
                ) {
                entity = new StoreNode("BORDER_SIZE", null);
                for (int number = 1; number <= model.Output(); ++number) {
                    StoreNode last = new StoreNode(
                        number.ToString(),
                        GetDefaultValue(),
                        IsValidValue,
                        GetDefaultValue()
                    );
                    entity.Nodes.Add(last);
                }
            }
            else {
                throw new ArgumentException();
            }
            return entity;
        }

        /// <summary>
        /// Only the type is checked, with no range limit and no application-mode check.
        /// </summary>
        private static bool IsValidValue(object value) {
            if ((value is int) == false) {
                return false;
            }
            return true;
        }

        private static int GetDefaultValue() {
            return 0;
        }

        public static string ConvertToString(ProductModel model, int value) {
            // -2 is the only code shown as "--". Every other value prints as its digits, negatives
            // included: -1 gives "-1" and 12 gives "12".
            if (value == -2) {
                return "--";
            }
            return value.ToString();
        }
    }
}
