/*
 * Builds and formats the video crosspoint settings for eight switcher models. CreateEntity returns
 * a "VIDEO" node with one child per output, and each child holds a default, IsValidValue as its
 * check, and the default again. IsValidValue reads ApplicationMode.CurrentMode on every call, so
 * the result depends on the mode at check time. ConvertToString turns a stored value into display
 * text and ignores its model argument.
 */
using BRIVIRIO.Properties;

namespace BRIVIRIO {
    using System;

    public static class VideoCrossPoint {

        /// <summary>
        /// Builds one VIDEO child per output, each defaulting to 0, which ConvertToString shows as
        /// off.
        /// </summary>
        public static StoreNode CreateEntity(ProductModel model) {
            StoreNode entity = null;
            // Any model outside these eight throws, so callers must pass only switcher models.
            if (model == ProductModel.DFS_FDS_600M ||
                model == ProductModel.DFS_FDS_670T ||
                model == ProductModel.DFS_FZS_600M ||
                model == ProductModel.DFS_FZS_670T ||
                model == ProductModel.DFS_FDS_655D ||
                model == ProductModel.DFS_FDS_665D ||
                model == ProductModel.DFS_FZS_655D ||
                model == ProductModel.DFS_FZS_665D
                ) {
                entity = new StoreNode("VIDEO", null);
                // Children are keyed "1", "2" and so on in output order; if model.Output() is 0 or
                // less, VIDEO gets no children.
                for (int number = 1; number <= model.Output(); ++number) {
                    StoreNode last = new StoreNode(number.ToString(),
                        GetDefaultValue(),
                        IsValidValue,
                        GetDefaultValue());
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
            // In Emulate mode -1, 0 (off) and input numbers pass; outside Emulate any int passes.
            if (ApplicationMode.CurrentMode == ApplicationModeType.Emulate) {
                int number = (int)value;
                if (number == -1) {
                    return true;
                }
                if (number == 0) {
                    return true;
                }
                // Negative values other than -1 fail, so -2 gives false; no upper bound is
                // checked, so 99 passes.
                return 0 < number;
            }
            return true;
        }

        private static int GetDefaultValue() {
            return 0;
        }

        /// <summary>
        /// -1 shows as "--", 0 as Off and any other int as its number, so this never throws.
        /// </summary>
        public static string ConvertToString(ProductModel model, int value) {
            switch (value) {
                case -1: {
                    return "--";
                }
                case 0: {
                    return Resources.Off;
                }
                default: {
                    // For example, 3 shows as "3".
                    return value.ToString();
                }
            }
        }
    }
}
