namespace BRIVIRIO {
    class WindowPriorityFactory {

        /// <summary>
        /// The window priority belongs to a group of four outputs, so there is one WINDOW_PRIORITY
        /// child per group, numbered by the group's first output (1, 5, 9, ...).
        /// </summary>
        public static StoreNode CreateEntity(ProductModel model) {
            return ProductModelUnitFactory.CreateOutputEntity(model, "WINDOW_PRIORITY", null, value => value is WindowPriorityGroup, 4);
        }
    }
}
