/*
 * Assembles the MULTI_WINDOW subtree for the eight switcher models from fifteen per-window setting
 * subtrees. Each subtree is built by its own factory with the same model. CreateDefault only gates
 * by model and throws ArgumentException for any other; the private builder does the assembly.
 */
using System;

namespace BRIVIRIO {
    class MultiWindow {

        public static StoreNode CreateDefault(ProductModel model) {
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
                entity = CreateDefaultInDALSAVEL2Series(model);
            }
            else {
                throw new ArgumentException();
            }
            return entity;
        }

        private static StoreNode CreateDefaultInDALSAVEL2Series(ProductModel model) {
            // The collection initializer calls Nodes.Add once per factory, in the listed order, on
            // the collection the constructor made. Factories such as WindowPosition, WindowSize,
            // OverlayTextPosition and BorderSize accept only these same eight models and throw for
            // any other. A model added to the gate in CreateDefault must therefore also be added
            // to each of them.
            return new StoreNode("MULTI_WINDOW", null) {
                Nodes = {
                    WindowPosition.CreateEntity(model),
                    WindowSize.CreateEntity(model),
                    WindowImagePosition.CreateEntity(model),
                    WindowImageSize.CreateEntity(model),
                    BackColorFactory.CreateEntity(model),
                    WindowPriorityFactory.CreateEntity(model),
                    VideoSwitchingEffect.CreateEntity(model),
                    WindowInvisibleFactory.CreateEntity(model),
                    OverlayTextPosition.CreateEntity(model),
                    OverlayTextSize.CreateEntity(model),
                    BorderSize.CreateEntity(model),
                    BorderColor.CreateEntity(model),
                    WindowSyncProcessing.CreateEntity(model),
                    WindowBackgroundColorOff.CreateEntity(model),
                    MultiWindowAspect.CreateEntity(model),
                }
            };
        }

        private static Func<int, object> CreateGetResolutinCallback(StoreNode outputTimingNode) {
            return (output) => {
                string id =
                    ProductModelMenu.OutputTiming.ToID() + "," +
                    OutputTimingMenu.OutputResolution.ToID() + "," +
                    output.ToString();
                return (Resolution)outputTimingNode.Nodes.GetValue(id);
            };
        }

        private static Func<int, object> CreateGetOutputSizeCallback(StoreNode outputTimingNode) {
            return (output) => {
                string id =
                    ProductModelMenu.OutputTiming.ToID() + "," +
                    OutputTimingMenu.OutputSize.ToID() + "," +
                    output.ToString();
                return (VideoSize)outputTimingNode.Nodes.GetValue(id);
            };
        }
    }
}
