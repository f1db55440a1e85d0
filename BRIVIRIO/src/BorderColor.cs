namespace BRIVIRIO {
    class BorderColor {

        /// <summary>
        /// One BORDER_COLOR child per output, black by default.
        /// </summary>
        public static StoreNode CreateEntity(ProductModel model) {
            return ProductModelUnitFactory.CreateOutputEntity(model, "BORDER_COLOR", RGBColor.CreateDefault(), value => value is RGBColor);
        }
    }
}
