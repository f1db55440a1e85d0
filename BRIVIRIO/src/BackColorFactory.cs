namespace BRIVIRIO {
    class BackColorFactory {

        /// <summary>
        /// One BACKGROUND_COLOR child per output, black by default.
        /// </summary>
        public static StoreNode CreateEntity(ProductModel model) {
            return ProductModelUnitFactory.CreateOutputEntity(model, "BACKGROUND_COLOR", RGBColor.CreateDefault(), value => value is RGBColor);
        }
    }
}
