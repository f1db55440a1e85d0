namespace BRIVIRIO {
    /// <summary>
    /// Sub-menu IDs are the member names, as ProductModelMenuExtension gives for the menus.
    /// </summary>
    public static class ProductModelSubMenuExtension {
        public static string ToID(this OutputTimingMenu menu) {
            return menu.ToString();
        }

        public static string ToID(this InputTimingMenu menu) {
            return menu.ToString();
        }

        public static string ToID(this InputSettingMenu menu) {
            return menu.ToString();
        }

        /// <summary>
        /// "ProductID,PresetMemory,PresetMemory,number".
        /// </summary>
        public static string ToPath(this PresetMemoryMenu menu, string productID, int number) {
            return BRIVIRIOAsidePath.CreatePath(productID, menu, number);
        }
    }
}
