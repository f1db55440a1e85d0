/*
 * Reads back a DFS unit's settings by sending one get command per setting through the client,
 * grouped as video wall, output timing, output settings, input timing, input settings, EDID and
 * audio. Every get command is built for the fixed model DFS_01UHD, and each send result is
 * discarded here.
 */
namespace BRIVIRIO.IO
{
    public class DFSSeriesClientQuery : BRIVIRIOClientQuery
    {
        /// <summary>
        /// Fixed to DFS_01UHD even though the factory also creates this class for DFS_INBUILT; the
        /// CreateGetCommand methods shown here return the same text whatever model they get.
        /// </summary>
        private ProductModel Model { get; set; } = ProductModel.DFS_01UHD;

        public DFSSeriesClientQuery(BRIVIRIOClient client) :
            base(client)
        {
        }

        /// <summary>
        /// Sends the seven groups in this order, one command after another, so a full read makes 35
        /// sends.
        /// </summary>
        public override void LoadAllSettingToUnit()
        {
            LoadVideoWallToUnit();
            LoadOutputTimingToUnit();
            LoadOutputSettingToUnit();
            LoadInputTimingToUnit();
            LoadInputSettingToUnit();
            LoadEDIDToUnit();
            LoadAudioToUnit();
        }

        /// <summary>
        /// Sends the same sequence as LoadAllSettingToUnit, so a copy target is read in full as
        /// well.
        /// </summary>
        public override void LoadCopyTargetSettingToUnit()
        {
            LoadVideoWallToUnit();
            LoadOutputTimingToUnit();
            LoadOutputSettingToUnit();
            LoadInputTimingToUnit();
            LoadInputSettingToUnit();
            LoadEDIDToUnit();
            LoadAudioToUnit();
        }

        protected void LoadVideoWallToUnit()
        {
            // Uses the client's one-argument SendToUnit; no reply is inspected in this method.
            Client.SendToUnit(VideoWallTypeAndPositionCommand.CreateGetCommand(Model));
            Client.SendToUnit(ExternalSyncCommand.CreateGetCommand(Model));
            Client.SendToUnit(VideoWallZoomAndPositionCommand.CreateGetCommand(Model));
        }

        protected void LoadOutputTimingToUnit()
        {
            Client.SendToUnit(OutputResolutionCommand.CreateGetCommand(Model));
            Client.SendToUnit(OutputAspectCommand.CreateGetCommand(Model));
            Client.SendToUnit(OutputContrastCommand.CreateGetCommand(Model));
            Client.SendToUnit(OutputBrightnessCommand.CreateGetCommand(Model));
            Client.SendToUnit(BlankColorAndBackgroundColorCommand.CreateGetCommand(Model));
            Client.SendToUnit(TestPatternCommand.CreateGetCommand(Model));
        }

        protected void LoadOutputSettingToUnit()
        {
            Client.SendToUnit(OutputModeCommand.CreateGetCommand(Model));
            Client.SendToUnit(HDCPOutputCommand.CreateGetCommand(Model));
            Client.SendToUnit(HDMIModeCommand.CreateGetCommand(Model));
            Client.SendToUnit(HotPlugOffMaskCommand.CreateGetCommand(Model));
            Client.SendToUnit(DeepColorCommand.CreateGetCommand(Model));
        }

        protected void LoadInputTimingToUnit()
        {
            Client.SendToUnit(PositionInputCommand.CreateGetCommand(Model));
            Client.SendToUnit(SizeInputCommand.CreateGetCommand(Model));
            Client.SendToUnit(AspectCommand.CreateGetCommand(Model));
            Client.SendToUnit(InputSharpnessCommand.CreateGetCommand(Model));
            Client.SendToUnit(InputContrastCommand.CreateGetCommand(Model));
            Client.SendToUnit(InputBrightnessCommand.CreateGetCommand(Model));
            Client.SendToUnit(InputHueCommand.CreateGetCommand(Model));
            Client.SendToUnit(InputSaturationCommand.CreateGetCommand(Model));
            Client.SendToUnit(InputSaturationCommand.CreateGetCommand(Model));
            Client.SendToUnit(InputGammaCommand.CreateGetCommand(Model));
        }

        protected void LoadInputSettingToUnit()
        {
            Client.SendToUnit(DetectTimeCommand.CreateGetCommand(Model));
            Client.SendToUnit(HDCPEnableCommand.CreateGetCommand(Model));
        }

        protected void LoadEDIDToUnit()
        {
            // The get texts of the EDID data, input deep color, speaker and audio format commands
            // built in this file set are "@GED", "@GDI", "@GSP" and "@GAF".
            Client.SendToUnit(EDIDDataCommand.CreateGetCommand(Model));
            Client.SendToUnit(DeepColorInputCommand.CreateGetCommand(Model));
            Client.SendToUnit(SpeakerCommand.CreateGetCommand(Model));
            Client.SendToUnit(AudioFormatCommand.CreateGetCommand(Model));
        }

        protected void LoadAudioToUnit()
        {
            Client.SendToUnit(OutputLevelCommand.CreateGetCommand(Model));
            Client.SendToUnit(OutputMuteCommand.CreateGetCommand(Model));
            Client.SendToUnit(OutputLipSyncCommand.CreateGetCommand(Model));
            Client.SendToUnit(MultiAudioCommand.CreateGetCommand(Model));
            Client.SendToUnit(TestToneCommand.CreateGetCommand(Model));
        }
    }
}
