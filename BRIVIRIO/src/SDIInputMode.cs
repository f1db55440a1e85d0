/*
 * Builds the SDI_INPUT_MODE subtree for the eight switcher models and converts its mode codes to
 * labels and back. Unlike the output-based settings, CreateEntity makes one child per input
 * through model.Input(), each starting at 1 and checked by IsValidValue. ConvertToString gates by
 * model and delegates to ConvertToStringInDALSAVEL2Series, which callers can also use directly.
 * Parse reverses the mapping, placeholder included.
 */
using System;

namespace BRIVIRIO {
    class SDIInputMode {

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
                entity = new StoreNode("SDI_INPUT_MODE", null);

                // Ids run from "1" to model.Input(). The literal 1 is passed as both the second
                // and fourth argument, so every input starts at the Single label.
                for (int number = 1; number <= model.Input(); ++number) {
                    StoreNode last = new StoreNode(
                        number.ToString(),
                        1,
                        IsValidValue,
                        1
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
        /// In Emulate mode -1 and 0 to 3 pass; 4 fails even though it converts to Quad3G.
        /// </summary>
        private static bool IsValidValue(object value) {
            if ((value is int) == false) {
                return false;
            }
            if (ApplicationMode.CurrentMode == ApplicationModeType.Emulate) {
                int number = (int)value;
                // -1 is accepted before the negative check, which would otherwise reject it;
                // outside Emulate mode every boxed int passes.
                if (number == -1) {
                    return true;
                }
                if (number < 0) {
                    return false;
                }
                if (3 < number) {
                    return false;
                }
            }
            return true;
        }

        private static int GetDefaultValue() {
            return 0;
        }

        public static string ConvertToString(ProductModel model, int value) {
            // Uses the same eight-model gate as CreateEntity; any other model throws before the
            // value is looked at.
            if (model == ProductModel.DFS_FDS_600M ||
                model == ProductModel.DFS_FDS_670T ||
                model == ProductModel.DFS_FZS_600M ||
                model == ProductModel.DFS_FZS_670T ||
                model == ProductModel.DFS_FDS_655D ||
                model == ProductModel.DFS_FDS_665D ||
                model == ProductModel.DFS_FZS_655D ||
                model == ProductModel.DFS_FZS_665D
                ) {
                return ConvertToStringInDALSAVEL2Series(value);
            }
            else {
                throw new ArgumentException();
            }
        }

        /// <summary>
        /// -1 shows as "--"; any other unknown value throws here.
        /// </summary>
        public static string ConvertToStringInDALSAVEL2Series(int value) {
            switch (value) {
                case 0: return Properties.Resources.FollowPID;
                case 1: return Properties.Resources.Single;
                case 2: return Properties.Resources.Dual3G;
                case 3: return Properties.Resources.Dual6G;
                case 4: return Properties.Resources.Quad3G;
                case -1: return "--";
            }
            throw new ArgumentException();
        }

        /// <summary>
        /// Matches exactly against the same resources, so
        /// Parse(ConvertToStringInDALSAVEL2Series(3)) gives 3 and Parse("--") gives -1. Any other
        /// text throws.
        /// </summary>
        public static int Parse(string text) {
            if (text == Properties.Resources.FollowPID) {
                return 0;
            }
            else if (text == Properties.Resources.Single) {
                return 1;
            }
            else if (text == Properties.Resources.Dual3G) {
                return 2;
            }
            else if (text == Properties.Resources.Dual6G) {
                return 3;
            }
            else if (text == Properties.Resources.Quad3G) {
                return 4;
            }
            else if (text == "--") {
                return -1;
            }
            throw new ArgumentException();
        }
    }
}
