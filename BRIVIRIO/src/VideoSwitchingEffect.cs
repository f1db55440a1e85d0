namespace BRIVIRIO {
    class VideoSwitchingEffect {

        /// <summary>
        /// One VIDEO_SWITCHING_EFFECT child per output.
        /// </summary>
        public static StoreNode CreateEntity(ProductModel model) {
            return ProductModelUnitFactory.CreateOutputEntity(model, "VIDEO_SWITCHING_EFFECT", 0, value => value is int);
        }
    }
}
