namespace BRIVIRIO {
    class WindowInvisibleFactory {

        /// <summary>
        /// One WINDOW_ENABLE child per output.
        /// </summary>
        public static StoreNode CreateEntity(ProductModel model) {
            return ProductModelUnitFactory.CreateOutputEntity(model, "WINDOW_ENABLE", 0, value => value is int);
        }
    }
}
