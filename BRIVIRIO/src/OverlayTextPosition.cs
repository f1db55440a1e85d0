/*
 * Builds the OVERLAY_TEXT_POSITION subtree for the eight switcher models, one child per output
 * numbered from 1, and turns its codes into position labels. Each child starts at 0, which
 * ConvertToString shows as the Off label. Other models throw ArgumentException.
 */
using System;

namespace BRIVIRIO {
    class OverlayTextPosition {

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
                entity = new StoreNode("OVERLAY_TEXT_POSITION", null);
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
            // Codes 0 to 6 map to Off, then top left, top centre and top right, then bottom left,
            // bottom centre and bottom right. -2 shows as "--", and any other code throws, -1
            // included. The model argument does not change the result.
            switch (value) {
                case 0:
                return Properties.Resources.Off;
                case 1:
                return Properties.Resources.PositionTopLeft;
                case 2:
                return Properties.Resources.PositionTopCenter;
                case 3:
                return Properties.Resources.PositionTopRight;
                case 4:
                return Properties.Resources.PositionBottomLeft;
                case 5:
                return Properties.Resources.PositionBottomCenter;
                case 6:
                return Properties.Resources.PositionBottomRight;
                case -2:
                return "--";
            }
            throw new ArgumentException();
        }

        private static bool IsValidValue(object value) {
            // Only the type is checked, in every application mode, so any int passes.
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
