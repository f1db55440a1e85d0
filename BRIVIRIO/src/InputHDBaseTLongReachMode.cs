/*
 * Builds the HDBT_LONG_REACH_MODE subtree for the eight switcher models and maps its on/off codes
 * to labels through one shared pair list. CreateEntity makes one child per output, each starting
 * at 0 and checked by IsValidValue; other models throw ArgumentException. ConvertToString and
 * Parse both search GetPairs, so they stay inverse for 0 and 1. Each falls back to a placeholder
 * instead of throwing.
 */
namespace BRIVIRIO {
    using System;
    using System.Collections.Generic;
    using System.Linq;

    class InputHDBaseTLongReachMode {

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
                entity = new StoreNode("HDBT_LONG_REACH_MODE", null);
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
            if ((value is int) == false) {
                return false;
            }
            // In Emulate mode only 0 and 1 pass; in any other mode every boxed int passes.
            if (ApplicationMode.CurrentMode == ApplicationModeType.Emulate) {
                int number = (int)value;
                if (number < 0) {
                    return false;
                }
                else if (1 < number) {
                    return false;
                }
            }
            return true;
        }

        private static int GetDefaultValue() {
            return 0;
        }

        public static string ConvertToString(ProductModel model, int value) {
            var pairs = GetPairs();
            // Any and then First scan the list twice, and if two pairs shared a value the first
            // would win. Unknown codes such as -1 or 5 give "--" rather than throwing.
            if (pairs.Any(s => s.Value == value)) {
                return pairs.First(s => s.Value == value).Key;
            }
            else {
                return "--";
            }
        }

        public static int Parse(string text) {
            var pairs = GetPairs();
            // Unmatched text, "--" included, gives -1, so Parse("--") followed by
            // ConvertToString(-1) returns "--" again.
            if (pairs.Any(s => s.Key == text)) {
                return pairs.First(s => s.Key == text).Value;
            }
            else {
                return -1;
            }
        }

        private static List<KeyValuePair<string, int>> GetPairs() {
            // The list is rebuilt on every call, so the On and Off labels are read from the
            // resources each time.
            List<KeyValuePair<string, int>> pairs = new List<KeyValuePair<string, int>>() {
                new KeyValuePair<string, int>(Properties.Resources.Off, 0),
                new KeyValuePair<string, int>(Properties.Resources.On, 1),
            };
            return pairs;
        }
    }
}
