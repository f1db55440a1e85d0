/*
 * Sends a DFS unit's settings to the device one command at a time. The full apply runs the copy
 * set first, then the IP address, the gateway and the control port.
 */
namespace BRIVIRIO.IO
{
    /// <summary>
    /// DFSシリーズへ製品の設定を送信します (DFSSeriesClientQuery の設定側)。
    /// </summary>
    public class DFSSeriesClientCommand : BRIVIRIOClientCommand
    {
        public DFSSeriesClientCommand(ProductModelUnit unit, BRIVIRIOClient client)
            : base(unit, client)
        {
        }

        public override void ApplyAllSettingToUnit()
        {
            // The full apply is the copy apply plus the three LAN commands, which go last.
            ApplyCopyTargetSettingToUnit();
            ApplySettingToUnit(IPAddressCommand.Create(Unit));
            ApplySettingToUnit(GatewayAddressCommand.Create(Unit));
            ApplySettingToUnit(ControlPortCommand.Create(Unit));
        }

        /// <summary>
        /// 写し設定は LAN 設定を除いたすべての設定です。
        /// </summary>
        public override void ApplyCopyTargetSettingToUnit()
        {
            ApplySettingToUnit(VideoFunctionCommand.Create(Unit));
            // This is the setting that GetDFSOutputResolutionResponse reads back, as an auto flag
            // and a value.
            ApplySettingToUnit(OutputResolutionCommand.Create(Unit));
            ApplySettingToUnit(OutputRotateCommand.Create(Unit));
            ApplySettingToUnit(OutputMirrorCommand.Create(Unit));
            ApplySettingToUnit(EDIDDataCommand.Create(Unit));
            ApplySettingToUnit(DeepColorInputCommand.Create(Unit));
            ApplySettingToUnit(SpeakerCommand.Create(Unit));
            // The seven formats go in the order GetDFSAudioFormatResponse checks them, indexes 0
            // to 6.
            ApplySettingToUnit(AudioFormatCommand.Create(Unit));
            ApplySettingToUnit(OutputLevelCommand.Create(Unit));
            ApplySettingToUnit(OutputMuteCommand.Create(Unit));
            ApplySettingToUnit(OutputLipSyncCommand.Create(Unit));
            ApplySettingToUnit(MultiAudioCommand.Create(Unit));
            // The tone and speaker numbers sent here are the ones GetDFSTestToneResponse accepts
            // on the way back.
            ApplySettingToUnit(TestToneCommand.Create(Unit));
        }
    }
}
