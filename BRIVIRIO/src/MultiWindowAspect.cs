namespace BRIVIRIO {
    class MultiWindowAspect {

        /// <summary>
        /// One ASPECT_RATIO child per output.
        /// </summary>
        public static StoreNode CreateEntity(ProductModel model) {
            return ProductModelUnitFactory.CreateOutputEntity(model, "ASPECT_RATIO", 0, value => value is int);
        }
    }
}
