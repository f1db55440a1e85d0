/*
 * Builds the BACKGROUND_COLOR_OFF subtree for the eight switcher models, one child per output, and
 * formats its flags as On or Off labels. Values are bools rather than int codes: each child starts
 * at true, and the validator accepts only a boxed bool. Other models throw ArgumentException in
 * both CreateEntity and ConvertToString.
 */
using System;

namespace BRIVIRIO {
    class WindowBackgroundColorOff {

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
                entity = new StoreNode("BACKGROUND_COLOR_OFF", null);

                // Ids run from "1" to model.Output(). Each child starts at true, which
                // ConvertToString shows as the On label.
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
            // Only the bool type is tested, so a boxed int such as 1 fails here.
            if ((value is bool) == false) {
                return false;
            }
            return true;
        }

        private static bool GetDefaultValue() {
            return true;
        }

        public static string ConvertToString(ProductModel model, bool value) {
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
        /// Skips the model gate: true maps to On and false to Off. There is no placeholder case,
        /// because a bool has only these two values.
        /// </summary>
        public static string ConvertToStringInDALSAVEL2Series(bool value) {
            if (value == true) {
                return Properties.Resources.On;
            }
            else {
                return Properties.Resources.Off;
            }
        }
    }
}
