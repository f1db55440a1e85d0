/*
 * Chooses one of two private builders by model family and returns the node that builder creates.
 * The equality chains in CreateDefault fix which models go to which builder.
 */
using System;

namespace BRIVIRIO {
	public class CrossPoint {

		/// <summary>
		/// MSD62 series models get an empty "Cross Point" node and DALSAVEL2 series models get
		/// CROSS_POINT with video routing; all other models throw ArgumentException.
		/// </summary>
		public static StoreNode CreateDefault(ProductModel model) {
			StoreNode entity = null;
			if (model == ProductModel.NMS_GMF3100_DVI ||
				model == ProductModel.NMS_GMF3101_DVI ||
				model == ProductModel.NMS_GMF3500_DVI ||
				model == ProductModel.NMS_GMF3501_DVI
				) {
				entity = CreateDefaultInMSD62Series(model);
			}
			else if (model == ProductModel.DFS_FDS_600M ||
					 model == ProductModel.DFS_FDS_670T ||
					 model == ProductModel.DFS_FZS_600M ||
					 model == ProductModel.DFS_FZS_670T ||
					 model == ProductModel.DFS_FDS_655D ||
					 model == ProductModel.DFS_FDS_665D ||
					 model == ProductModel.DFS_FZS_655D ||
					 model == ProductModel.DFS_FZS_665D
					) {
				entity = CreateDefaultInDALSAVEL2Series(model);
			}
			else {
				throw new ArgumentException();
			}
			return entity;
		}

		private static StoreNode CreateDefaultInMSD62Series(ProductModel model) {
			// The braces form an empty object initializer, so this node is returned with no
			// children.
			return new StoreNode("Cross Point", null) {
			};
		}

		private static StoreNode CreateDefaultInDALSAVEL2Series(ProductModel model) {
			// The Nodes collection initializer calls Add on the collection the constructor already
			// made; it does not assign a new one. The single child comes from
			// VideoCrossPoint.CreateEntity, which receives the same model.
			return new StoreNode("CROSS_POINT", null) {
				Nodes = {
					VideoCrossPoint.CreateEntity(model),
				}
			};
		}
	}
}
