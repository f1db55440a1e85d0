/*
 * Builds the WINDOW_POSITION subtree for the eight switcher models, one child per output numbered
 * from 1. Each child holds a VideoPosition that starts at VideoPosition.Empty and is validated by
 * type alone; other models throw ArgumentException.
 */
using System;

namespace BRIVIRIO {
    class WindowPosition {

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
                entity = new StoreNode("WINDOW_POSITION", null);
                // Ids run from "1" to model.Output(), and the same default is passed as both the
                // second and fourth argument.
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

        private static bool IsValidValue(object value) {
            // There is no range or mode check: any VideoPosition passes, while null or any other
            // type fails.
            if ((value is VideoPosition) == false) {
                return false;
            }
            return true;
        }

        private static VideoPosition GetDefaultValue() {
            return VideoPosition.Empty;
        }
    }
}
