/*
 * Names the menus of a product model and, for several of them, their sub-menus.
 * ProductModelSubMenuExtension turns members into IDs through their names, so renaming a member
 * changes its ID.
 */
namespace BRIVIRIO {
    /// <summary>
    /// 型式メニューです．
    /// </summary>
    public enum ProductModelMenu {
        /// <summary>
        /// No values are assigned, so members number from 0 in this order, and inserting one shifts
        /// every number after it.
        /// </summary>
        OutputTiming,
        ImageEffect,
        InputSetting,
        InputTiming,
        OutputSetting,
        Audio,
        EDID,
        COMPort,
        LAN,
        PresetCommand,
        PresetMemory,
        Bitmap,
        PowerOnSetting,
        Others,
        VideoFunction,
        VideoWall,
    }

    public enum OutputTimingMenu { OutputResolution, OutputSize, OutputRotate, OutputMirror }

    public enum InputTimingMenu { InputAspect }

    public enum InputSettingMenu { InputHDCPEnable }

    public enum AudioMenu { EmbeddedAudio, MultiAudio, OutputLevel, OutputLipSync, OutputMute, TestTone }

    public enum EDIDMenu { EDIDData, DeepColorInput, AudioFormat, Speaker }

    public enum LANMenu { IPAddress, GatewayAddress, ControlPort }

    public enum VideoFunctionMenu { VideoFunctionMode }

    public enum PresetMemoryMenu { PresetMemory, PresetMemoryName }
}
