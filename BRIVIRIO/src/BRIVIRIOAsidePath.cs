/*
 * Builds the comma-separated keys under which parsed replies are dispatched to the store. The key
 * starts with the ProductID. A sub-menu key also gets its parent menu's ID, taken from the enum's
 * type, and can end in a number.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace BRIVIRIO {
    /// <summary>
    /// Builds store paths: the ProductID followed by the IDs, comma-joined.
    /// </summary>
    public static class BRIVIRIOAsidePath {
        /// <summary>
        /// Maps each sub-menu enum type to its parent menu. An enum type missing here makes the
        /// two-argument overload throw KeyNotFoundException.
        /// </summary>
        private static readonly Dictionary<Type, ProductModelMenu> Parents = new Dictionary<Type, ProductModelMenu> {
            { typeof(OutputTimingMenu), ProductModelMenu.OutputTiming },
            { typeof(InputTimingMenu), ProductModelMenu.InputTiming },
            { typeof(InputSettingMenu), ProductModelMenu.InputSetting },
            { typeof(AudioMenu), ProductModelMenu.Audio },
            { typeof(EDIDMenu), ProductModelMenu.EDID },
            { typeof(LANMenu), ProductModelMenu.LAN },
            { typeof(VideoFunctionMenu), ProductModelMenu.VideoFunction },
            { typeof(PresetMemoryMenu), ProductModelMenu.PresetMemory },
        };

        public static string CreatePath(string productID, params string[] ids) {
            // With no ids the result is the ProductID alone, with no trailing comma.
            return string.Join(",", new[] { productID }.Concat(ids));
        }

        /// <summary>
        /// A sub-menu path is prefixed with its menu: "ProductID,OutputTiming,OutputResolution".
        /// </summary>
        public static string CreatePath(string productID, Enum subMenu) {
            // The lookup uses the runtime enum type. For example, EDIDMenu.AudioFormat resolves to
            // the EDID menu's ID, then "AudioFormat".
            return CreatePath(productID, Parents[subMenu.GetType()].ToID(), subMenu.ToString());
        }

        public static string CreatePath(string productID, Enum subMenu, int number) {
            // For example, (id, EDIDMenu.AudioFormat, 1) yields "id,<EDID ID>,AudioFormat,1", the
            // key GetDFSAudioFormatResponse stores to.
            return CreatePath(productID, subMenu) + "," + number;
        }
    }
}
