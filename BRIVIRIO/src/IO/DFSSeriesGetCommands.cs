namespace BRIVIRIO.IO
{
    // Get commands that DFSSeriesClientQuery sends. The DFS mnemonics are not in the code; each text
    // is the one the VB side (AllSettingsQuery.vb, Module1*.vb) sends for the same setting. Several
    // output-timing items come in one @GOA record, as in VB LoadOutputTiming_Display, and the input
    // position, size and aspect in one @GEF record. A DFS unit has one channel: its gets, like its
    // set commands, carry no channel number.
    public static class VideoWallTypeAndPositionCommand { public static string CreateGetCommand(ProductModel model) => "@GVW"; }
    public static class ExternalSyncCommand { public static string CreateGetCommand(ProductModel model) => "@GES"; }
    public static class VideoWallZoomAndPositionCommand { public static string CreateGetCommand(ProductModel model) => "@GOA"; }
    public static class OutputAspectCommand { public static string CreateGetCommand(ProductModel model) => "@GOA"; }
    public static class OutputContrastCommand { public static string CreateGetCommand(ProductModel model) => "@GOC"; }
    public static class OutputBrightnessCommand { public static string CreateGetCommand(ProductModel model) => "@GOB"; }
    public static class BlankColorAndBackgroundColorCommand { public static string CreateGetCommand(ProductModel model) => "@GOA"; }
    public static class TestPatternCommand { public static string CreateGetCommand(ProductModel model) => "@GOA"; }
    public static class OutputModeCommand { public static string CreateGetCommand(ProductModel model) => "@GDM"; }
    public static class HDCPOutputCommand { public static string CreateGetCommand(ProductModel model) => "@GDO"; }
    public static class HDMIModeCommand { public static string CreateGetCommand(ProductModel model) => "@GHM"; }
    public static class HotPlugOffMaskCommand { public static string CreateGetCommand(ProductModel model) => "@GMK"; }
    public static class DeepColorCommand { public static string CreateGetCommand(ProductModel model) => "@GDC"; }
    public static class PositionInputCommand { public static string CreateGetCommand(ProductModel model) => "@GEF"; }
    public static class SizeInputCommand { public static string CreateGetCommand(ProductModel model) => "@GEF"; }
    public static class AspectCommand { public static string CreateGetCommand(ProductModel model) => "@GEF"; }
    public static class InputSharpnessCommand { public static string CreateGetCommand(ProductModel model) => "@GFL"; }
    public static class InputContrastCommand { public static string CreateGetCommand(ProductModel model) => "@GIC"; }
    public static class InputBrightnessCommand { public static string CreateGetCommand(ProductModel model) => "@GIB"; }
    public static class InputHueCommand { public static string CreateGetCommand(ProductModel model) => "@GHU"; }
    public static class InputSaturationCommand { public static string CreateGetCommand(ProductModel model) => "@GST"; }
    public static class InputGammaCommand { public static string CreateGetCommand(ProductModel model) => "@GGM"; }
    public static class DetectTimeCommand { public static string CreateGetCommand(ProductModel model) => "@GDT"; }
    public static class HDCPEnableCommand { public static string CreateGetCommand(ProductModel model) => "@GHE"; }
}
