/*
 * Builds the aspect setting subtree for a product model and converts its integer codes to and from
 * display labels. CreateEntity chooses the layout by model. The HDBaseT pair gets one child "1",
 * the eight switcher models get one child per output numbered from 1, and any other model throws
 * ArgumentException. Every child starts at 0 and is checked by IsValidValue. ConvertToString and
 * Parse map codes 0 to 7 onto the same labels in both directions.
 */
using System;

namespace BRIVIRIO	{

	public class AspectFactory {

		public static StoreNode CreateEntity(ProductModel model) {
			StoreNode entity = null;
			if (model == ProductModel.HDBaseT_TX ||
				model == ProductModel.HDBaseT_RX) {
				// The HDBaseT child gets id "1" and is built with three arguments, without the
				// fourth value that the switcher children get.
				entity = new StoreNode(InputTimingMenu.InputAspect.ToID(), null);
				StoreNode last = new StoreNode(
					"1",
					GetDefaultValue(),
					IsValidValue);
				entity.Nodes.Add(last);
			}
			else if (model == ProductModel.DFS_FDS_600M ||
					 model == ProductModel.DFS_FDS_670T ||
					 model == ProductModel.DFS_FZS_600M ||
					 model == ProductModel.DFS_FZS_670T ||
					 model == ProductModel.DFS_FDS_655D ||
					 model == ProductModel.DFS_FDS_665D ||
					 model == ProductModel.DFS_FZS_655D ||
					 model == ProductModel.DFS_FZS_665D) {
				entity = new StoreNode("INPUT_ASPECT", null);
				// Child ids run from "1" to model.Output(), so a model with four outputs gets
				// children "1" to "4".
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
			// Range checks apply only in Emulate mode; in any other mode every boxed int passes.
			// -1 and -3 are tested before the negative check, so they are not rejected. For
			// example, 7 passes while 11 and -2 fail.
			if (ApplicationMode.CurrentMode == ApplicationModeType.Emulate) {
				int number = (int)value;
				if (number == -1) {
					return true;
				}
				else if (number == -3) {
					return true;
				}
				else if (number < 0) {
					return false;
				}
				else if (10 < number) {
					return false;
				}
			}
			return true;
		}

		private static int GetDefaultValue() {
			return 0;
		}

		public static string ConvertToString(ProductModel model, int value) {
			switch (value) {
				case 0: {
					return Properties.Resources.Auto;
				}
				case 1: {
					return Properties.Resources.Full;
				}
				case 2: {
					return "4:3";
				}
				case 3: {
					return "5:3";
				}
				case 4: {
					return "5:4";
				}
				case 5: {
					return "16:9";
				}
				case 6: {
					return "16:10";
				}
				case 7: {
					return "16:10 " + Properties.Resources.LetterBox;
				}
				// -3 and -1 both show as "--"; any code outside 0 to 7 other than these two
				// throws.
				case -3:
				case -1: {
					return "--";
				}
				default: {
					throw new ArgumentException();
				}
			}
		}

		/// <summary>
		/// Matches against the same resource strings that ConvertToString returns, so
		/// Parse(ConvertToString(m, 5)) yields 5. Any text matching none of the eight labels
		/// throws, "--" included.
		/// </summary>
		public static int Parse(string text) {
			if (text == Properties.Resources.Auto) {
				return 0;
			}
			else if (text == Properties.Resources.Full) {
				return 1;
			}
			else if (text == "4:3") {
				return 2;
			}
			else if (text == "5:3") {
				return 3;
			}
			else if (text == "5:4") {
				return 4;
			}
			else if (text == "16:9") {
				return 5;
			}
			else if (text == "16:10") {
				return 6;
			}
			else if (text == "16:10 " + Properties.Resources.LetterBox) {
				return 7;
			}
			throw new ArgumentException();
		}
	}
}
