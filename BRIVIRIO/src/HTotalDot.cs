/*
 * Builds the HTotalDot subtree for the four NMS models and formats its values as dot counts. Each
 * output child starts at 100 and has no validator. For any other model CreateEntity returns null;
 * it does not throw.
 */
namespace BRIVIRIO {
	class HTotalDot {

		public static StoreNode CreateEntity(ProductModel model) {
			StoreNode entity = null;
			if (model == ProductModel.NMS_GMF3501_DVI ||
				model == ProductModel.NMS_GMF3101_DVI ||
				model == ProductModel.NMS_GMF3100_DVI ||
				model == ProductModel.NMS_GMF3500_DVI
				) {
				entity = new StoreNode("HTotalDot", null);
				for (int number = 1; number <= model.Output(); ++number) {
					StoreNode last = new StoreNode(number.ToString(), 100, null, 100);
					entity.Nodes.Add(last);
				}
			}
			return entity;
		}


		public static string ConvertToString(ProductModel model, int value) {
			// Any negative value shows as "--". The starting value 100 formats as "100Dot " with a
			// trailing space.
			if (value < 0) {
				return "--";
			}
			return value.ToString() + "Dot ";
		}
	}
}
