/*
 * Builds the OVERLAY_TEXT_SIZE subtree for the eight switcher models, one child per output
 * numbered from 1. Each child starts at 0 and is validated only by type; other models throw
 * ArgumentException. ConvertToString names the two sizes.
 */
using System;

namespace BRIVIRIO {
    class OverlayTextSize {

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
                entity = new StoreNode("OVERLAY_TEXT_SIZE", null);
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

        public static string ConvertToString(ProductModel model, int value) {
            // 0 is Small, which is also the starting value, and 1 is Large. -2 shows as "--", and
            // any other code throws ArgumentException.
            switch (value) {
                case 0:
                return Properties.Resources.Small;
                case 1:
                return Properties.Resources.Large;
                case -2:
                return "--";
            }
            throw new ArgumentException();
        }

        private static bool IsValidValue(object value) {
            // Any boxed int passes, whatever the application mode.
            if ((value is int) == false) {
                return false;
            }
            return true;
        }

        private static int GetDefaultValue() {
            return 0;
        }
    }
}
