/*
 * Builds a ProductModelUnit whose settings tree matches its model, so dispatched actions and
 * GetValue have nodes to land on. Create sends the two DFS models to CreateDFS, accepts any model
 * with crosspoint memories as DALSAVEL-S, and throws for the rest. Both builders assemble sections
 * with Section, channel-numbered items with Item and single-value items with Value, then add the
 * sections to the unit in listed order. CreateOutputEntity lets classes such as
 * VideoSwitchingEffect build output-numbered items with the same helpers and the same model check.
 */
using System;

namespace BRIVIRIO {
    /// <summary>
    /// Builds a unit with the settings tree of its model: the DALSAVEL-S models and the two DFS models
    /// the client factories take have a tree; any other model throws ArgumentException.
    /// </summary>
    public static class ProductModelUnitFactory {
        /// <summary>
        /// A shared validator for plain numeric items: a leaf accepts only a boxed int, so a long
        /// or string sent to such a path is refused by StoreNode.SetValue and dropped by the unit.
        /// </summary>
        private static readonly Func<object, bool> IsInt = value => value is int;

        /// <summary>
        /// Later actions can only change leaves built here, because Receive looks each path up with
        /// Find and ignores misses.
        /// </summary>
        public static ProductModelUnit Create(string productID, ProductModel model, string firmwareVersion) {
            // The DFS check runs before the DALSAVEL-S test, so these two models get the DFS tree
            // whatever CrossPointMemory reports for them.
            if (model == ProductModel.DFS_01UHD || model == ProductModel.DFS_INBUILT) {
                return CreateDFS(new ProductModelUnit(productID, model, firmwareVersion));
            }
            // A model that is neither DFS nor has crosspoint memories ends here, with an
            // ArgumentException that carries no message.
            if (IsDALSAVEL2Series(model) == false) {
                throw new ArgumentException();
            }
            // These counts size every per-channel item. With 8 outputs, ASPECT_RATIO gets leaves
            // "1" to "8". BOARD uses integer division, so 10 inputs give INPUT_BOARD leaves "1"
            // and "2". AUDIO_DE-EMBEDDED gets 64 leaves when AudioBoardCount is 2.
            int inputs = model.Input();
            int outputs = model.Output();
            var unit = new ProductModelUnit(productID, model, firmwareVersion);
            // Sections are added in array order, which is also the sheet order
            // XlsxFileObjectFactory writes. Items with a null default and a type test start null,
            // and a type test refuses null, so once such a leaf is set it cannot be put back to
            // null.
            foreach (var section in new[] {
                CrossPoint.CreateDefault(model),
                Section("OUTPUT_IMAGE",
                    Item("RESOLUTION", outputs, new DALSAVEL2Resolution(model.DefaultTypeInAuto(), -1, false), value => value is DALSAVEL2Resolution),
                    Item("ASPECT_RATIO", outputs),
                    Item("IMAGE_POSITION", outputs, VideoPosition.Empty, value => value is VideoPosition),
                    Item("IMAGE_SIZE", outputs, new VideoSize(10000, 10000), value => value is VideoSize),
                    Item("TEST_PATTERN", outputs),
                    BackColorFactory.CreateEntity(model),
                    Item("VIDEO_WALL_TYPE", outputs, null, value => value is VideoWallType),
                    Item("VIDEO_WALL_POSITION", outputs, null, value => value is VideoWallPosition),
                    Item("VIDEO_SYNC_PROCESSING", outputs),
                    Item("VIDEO_SYNC_MODE", outputs)),
                Section("OUTPUT_SETTINGS",
                    Item("SYNC_SIGNAL_OUTPUT", outputs),
                    Item("NO_SIGNAL_IMAGE", outputs),
                    Item("HDCP_OUTPUT_MODE", outputs),
                    Item("OUTPUT_EQUALIZER", outputs),
                    Item("SIGNAL_FORMAT", outputs),
                    Item("DEEP_COLOR", outputs),
                    Item("EDID_ERR_OUTPUT_MODE", outputs),
                    Item("HOTPLUG_MASK", outputs),
                    Item("SDI_COLOR_SPACE_CONV.", outputs),
                    Item("SDI_OUTPUT_MODE", outputs),
                    VideoSwitchingEffect.CreateEntity(model)),
                Section("INPUT_SETTINGS",
                    Item("NO_INPUT_MONITORING", inputs),
                    HDCPEnableFactory.CreateEntity(model),
                    _3GSDIDualStream.CreateEntity(model),
                    SDIInputMode.CreateEntity(model),
                    InputHDBaseTLongReachMode.CreateEntity(model)),
                Section("INPUT_TIMING",
                    Item("START_POSITION", inputs, VideoPosition.Empty, value => value is VideoPosition),
                    Item("ACTIVE", inputs, VideoSize.Empty, value => value is VideoSize)),
                Section("INPUT_IMAGE",
                    AspectFactory.CreateEntity(model)),
                Section("PICTURE_ADJUSTMENT",
                    Item("INPUT_SHARPNESS", inputs),
                    Item("INPUT_BRIGHTNESS", inputs),
                    Item("INPUT_CONTRAST", inputs, RGBColor.CreateDefault(), value => value is RGBColor),
                    Item("INPUT_HUE", inputs),
                    Item("INPUT_SATURATION", inputs),
                    Item("OUTPUT_BRIGHTNESS", outputs),
                    Item("OUTPUT_CONTRAST", outputs, RGBColor.CreateDefault(), value => value is RGBColor),
                    Item("OUTPUT_GAMMA", outputs)),
                Section("OUTPUT_AUDIO_SETTINGS",
                    Item("OUTPUT_MUTE", outputs),
                    Item("OUTPUT_LIP_SYNC", outputs),
                    Item("EMBEDDED_AUDIO", outputs),
                    Item("SDI_AUDIO_GROUP", outputs, null, value => value is SDIAudioGroup)),
                Section("INPUT_AUDIO_SETTINGS",
                    Item("AUDIO_STABLE_WAIT", inputs)),
                // An audio board has 12 lip-sync outputs and 32 de-embedded audio slots.
                Section("AUDIO_BOARD",
                    Item("OUTPUT_LIP_SYNC", 12),
                    Item("AUDIO_DE-EMBEDDED", 32 * model.AudioBoardCount())),
                Section("EDID",
                    Item("RESOLUTION", inputs),
                    Item("CH._FOR_EXTERNAL_MODE", inputs),
                    Item("FRAME_RATE", inputs),
                    Item("DEEP_COLOR", inputs),
                    Item("AUDIO_FORMAT", inputs, new AudioFormat(0, 0, 0, 0, 0, 0, 0), value => value is AudioFormat),
                    Item("SPEAKER", inputs)),
                Section("PRESET_MEMORY",
                    Item("EDIT_CROSS_POINT", model.CrossPointMemory(), null, value => value is CrossPointMemory)),
                Section("COM_PORT",
                    Item("PARAMETERS", 1, null, value => value is RS232CParameter)),
                Section("LAN",
                    Item("IP_ADDRESS", 1, null, value => value is IPAddressValueObject),
                    Item("SUBNET_MASK", 1, null, value => value is SubnetMaskValueObject),
                    Item("PORT_NUMBER", 1, null, value => value is ControlPort)),
                Section("BITMAP",
                    Item("BITMAP_OUTPUT", outputs),
                    Item("BACKGROUND_COLOR", outputs, null, value => value is BitmapBackgroundColor),
                    Item("ASPECT", outputs, null, value => value is BitmapAspect),
                    Item("POSITION", outputs, null, value => value is BitmapPosition),
                    Item("POWER_ON_BITMAP", outputs)),
                MultiWindow.CreateDefault(model),
                Section("SYSTEM_SETTINGS",
                    Item("BUTTON_LOCK", 1),
                    Item("BUTTON_LOCK_TARGET", 1, null, value => value is OperationLockTarget)),
                Section("BOARD",
                    Item("INPUT_BOARD", inputs / 4),
                    Item("OUTPUT_BOARD", outputs / 4),
                    Item("AUDIO_BOARD", model.AudioBoardCount())),
            }) {
                // IDs are not checked for duplicates. Find returns the first match, so a second
                // section with the same ID could not be reached by path.
                unit.Nodes.Add(section);
            }
            return unit;
        }

        /// <summary>
        /// A DFS unit has one input and one output: the tree holds what DFSSeriesClientCommand sends, at
        /// the paths its command builders read. The Auto resolution is DFS_01UHD's for both models, as
        /// in DFSSeriesClientQuery.
        /// </summary>
        private static ProductModelUnit CreateDFS(ProductModelUnit unit) {
            // The IDs here are the menu enum member names (VideoFunction, OutputTiming, OutputMute
            // and so on), not upper-case section names. Value items have no numbered children, so
            // their paths end at the item, for example "ProductID,Audio,OutputMute", while the
            // EDID items still use a "1" leaf. VideoFunctionMode starts at 0, since the enum has
            // no members.
            foreach (var section in new[] {
                Section("VideoFunction", Value("VideoFunctionMode", default(VideoFunctionMode))),
                Section("OutputTiming",
                    Value("OutputResolution", DALSAVELResolution.Create(ProductModel.DFS_01UHD, 0)),
                    Value("OutputRotate", Rotate.Deg0),
                    Value("OutputMirror", Mirror.Off)),
                Section("EDID",
                    Item("EDIDData", 1),
                    Item("DeepColorInput", 1),
                    Item("AudioFormat", 1, new AudioFormat(0, 0, 0, 0, 0, 0, 0), value => value is AudioFormat),
                    Item("Speaker", 1)),
                Section("Audio",
                    Value("OutputLevel", 0),
                    Value("OutputMute", 0),
                    Value("OutputLipSync", 0),
                    Value("MultiAudio", 0),
                    Value("TestTone", new TestTone(Tone.Off, Speaker.ALL))),
                Section("LAN",
                    Value("IPAddress", new IPAddressValueObject("127.0.0.1")),
                    Value("GatewayAddress", new GatewayAddressValueObject("0.0.0.0")),
                    Value("ControlPort", new ControlPort(1100, false))),
            }) {
                unit.Nodes.Add(section);
            }
            return unit;
        }

        /// <summary>
        /// A MULTI_WINDOW item of a DALSAVEL-S model: one child per output (or per group of
        /// outputs), each starting at the default; other models throw ArgumentException.
        /// </summary>
        internal static StoreNode CreateOutputEntity(ProductModel model, string id, object defaultValue, Func<object, bool> isValid, int step = 1) {
            // This uses the same crosspoint-memory test as Create, so passing a DFS model throws
            // here instead of producing an output item.
            if (IsDALSAVEL2Series(model) == false) {
                throw new ArgumentException();
            }
            // step keeps one child per group of outputs: with 8 outputs and step 2 the children
            // are "1", "3", "5" and "7".
            return Item(id, model.Output(), defaultValue, isValid, step);
        }

        /// <summary>
        /// Only the DALSAVEL-S models have crosspoint memories.
        /// </summary>
        private static bool IsDALSAVEL2Series(ProductModel model) {
            // A model counts as DALSAVEL-S exactly when its crosspoint memory count is nonzero.
            return model.CrossPointMemory() != 0;
        }

        private static StoreNode Section(string id, params StoreNode[] items) {
            // Section and item containers hold a null value and have no validator, so a value
            // dispatched to such a path is stored on the container itself.
            var section = new StoreNode(id, null);
            foreach (var item in items) {
                section.Nodes.Add(item);
            }
            return section;
        }

        /// <summary>
        /// An item with children "1" to count (every step-th), each starting at the default. A
        /// null validator takes any value.
        /// </summary>
        private static StoreNode Item(string id, int count, object defaultValue, Func<object, bool> isValid, int step = 1) {
            var entity = new StoreNode(id, null);
            // Numbering starts at 1 and count is inclusive. A count of 0 or less leaves the item
            // childless, and XlsxFileObjectFactory then writes it as one row with an empty value.
            for (int number = 1; number <= count; number += step) {
                // All leaves share the same default object as both Value and DefaultValue.
                // SetValue replaces a leaf's reference and does not touch the shared object.
                entity.Nodes.Add(new StoreNode(number.ToString(), defaultValue, isValid, defaultValue));
            }
            return entity;
        }

        /// <summary>
        /// An item without channels holding one value of the default's type.
        /// </summary>
        private static StoreNode Value(string id, object defaultValue) {
            // defaultValue must not be null, since its runtime type becomes the validator.
            // IsInstanceOfType also accepts subclasses and refuses null. For Rotate.Deg0, only
            // Rotate values pass, and a plain int 1 is refused.
            return new StoreNode(id, defaultValue, defaultValue.GetType().IsInstanceOfType, defaultValue);
        }

        /// <summary>
        /// Shorthand for a numeric item whose leaves start at 0 and accept only int, through the
        /// shared IsInt.
        /// </summary>
        private static StoreNode Item(string id, int count) {
            return Item(id, count, 0, IsInt);
        }
    }
}
