/*
 * Builds the VIDEO_SYNC_PROCESSING subtree for the eight switcher models, one child per output
 * numbered from 1. Each child holds an int that starts at 0 and is checked by type only; other
 * models throw ArgumentException. Separately, an instance pairs a window number with a
 * SyncProcessingr value, both fixed by the constructor.
 */
using System;

namespace BRIVIRIO {
    class WindowSyncProcessing {

        public int WindowNumber { get; private set; }

        public int SyncProcessingr { get; private set; }

        /// <summary>
        /// Both properties have private setters and are set only here, so an instance's values do
        /// not change after construction.
        /// </summary>
        public WindowSyncProcessing(int windowNumber, int syncProcessingr) {
            this.WindowNumber = windowNumber;
            this.SyncProcessingr = syncProcessingr;
        }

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
                entity = new StoreNode("VIDEO_SYNC_PROCESSING", null);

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
            // Any boxed int passes, in every application mode.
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
