/*
 * Builds the _3G-SDI_DUAL_STREAM subtree for the eight switcher models and maps its stream codes
 * to labels and back. CreateEntity makes one child per output, each starting at 1 from
 * GetDefaultValue. GetDefaultValue is public, so other code can read the same default. Other
 * models throw ArgumentException.
 */
namespace BRIVIRIO {
	using System;

	public class _3GSDIDualStream {

		public static StoreNode CreateEntity(ProductModel model) {
			StoreNode entity = null;
			if (model == ProductModel.DFS_FDS_600M ||
				model == ProductModel.DFS_FDS_670T ||
				model == ProductModel.DFS_FZS_600M ||
				model == ProductModel.DFS_FZS_670T ||
				model == ProductModel.DFS_FDS_655D ||
				model == ProductModel.DFS_FDS_665D ||
				model == ProductModel.DFS_FZS_655D ||
				model == ProductModel.DFS_FZS_665D
				) {
				entity = new StoreNode("_3G-SDI_DUAL_STREAM", null);
				for (int number = 1; number <= model.Output(); ++number) {
					StoreNode last = new StoreNode(
						number.ToString(),
						GetDefaultValue(),
						IsValidValue,
						GetDefaultValue()
					);
					entity.Nodes.Add(last);
				}
			}
			else {
				throw new ArgumentException();
			}
			return entity;
		}

		private static bool IsValidValue(object value) {
			if ((value is int) == false) {
				return false;
			}
			// In Emulate mode only 1 and 2 pass, matching the values ConvertToString accepts from Parse.
			if (ApplicationMode.CurrentMode == ApplicationModeType.Emulate) {
				int number = (int)value;
				if (number < 1) {
					return false;
				}
				else if (2 < number) {
					return false;
				}
			}
			// Outside Emulate mode every boxed int is accepted.
			return true;
		}

		public static int GetDefaultValue() {
			return 1;
		}

		public static string ConvertToString(ProductModel model, int value) {
			switch (value) {
				// -1 shows as "--"; any code other than -1, 1 and 2 throws, 0 included.
				case -1: {
					return "--";
				}
				case 1: {
					return Properties.Resources.SDIDualStream1;
				}
				case 2: {
					return Properties.Resources.SDIDualStream2;
				}
				default: {
					throw new ArgumentException();
				}
			}
		}

		public static int Parse(string text) {
			// Only the two stream labels are recognised; any other text throws, "--" included.
			if (text == Properties.Resources.SDIDualStream1) {
				return 1;
			}
			else if (text == Properties.Resources.SDIDualStream2) {
				return 2;
			}
			throw new ArgumentException();
		}
	}
}
