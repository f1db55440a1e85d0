/*
 * Builds the IMAGE_SIZE subtree for the eight switcher models, one child per output numbered from
 * 1, each holding a VideoSize. Other models throw ArgumentException.
 */
using System;

namespace BRIVIRIO {
    class WindowImageSize {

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
                entity = new StoreNode("IMAGE_SIZE", null);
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
            // Only the type is tested, in every mode; null or any non-VideoSize value fails.
            if ((value is VideoSize) == false) {
                return false;
            }
            return true;
        }

        private static VideoSize GetDefaultValue() {
            // Each child starts at 10000 by 10000, unlike WindowSize, whose children start at
            // VideoSize.Empty.
            return new VideoSize(10000, 10000);
        }
    }
}
