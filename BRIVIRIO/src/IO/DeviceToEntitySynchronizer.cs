/*
 * Links one product unit's client to its store. Every reply the client raises goes to Receive,
 * which offers it to the parsers whose format prefixes it. A parser that accepts the reply
 * dispatches a value to the store. The parser list depends on whether the model is a DFS unit. The
 * apply and load methods build a command or query object on each call, sharing the same client, so
 * replies to their gets arrive through the same event.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using BRIVIRIO.Command;
using BRIVIRIOFlux;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// 製品との通信結果を製品のストアへ反映するクラスです。
    /// 受信した応答は CommandFormat が先頭に一致する IResponse で解析され、Dispatcher へ送られます。
    /// </summary>
    public class DeviceToEntitySynchronizer
    {
        private ProductModelUnit Unit { get; set; }

        /// <summary>
        /// The client is shared with the command and query objects built below, and its event feeds
        /// Receive.
        /// </summary>
        private BRIVIRIOClient Client { get; set; }

        /// <summary>
        /// Parsers are tried in list order, so that order decides which parser wins a reply that
        /// several of them match.
        /// </summary>
        private List<IResponse> Responses { get; set; }

        public string ProductID => Unit.ProductID;

        /// <summary>
        /// The dispatcher is not kept. It is only handed to the parsers, which are the only code
        /// here that writes to the store.
        /// </summary>
        public DeviceToEntitySynchronizer(ProductModelUnit unit, BRIVIRIOClient client, Dispatcher dispatcher)
        {
            Unit = unit;
            Client = client;
            // Each model family gets its own parsers. Of the DALSAVEL-S ones, the newer (per-output,
            // Bitmap4) forms come first; a format shared by two parsers goes to the first one that
            // accepts the reply.
            Responses = IsDFSSeries(unit.ProductModel) ? CreateDFSResponses(unit, dispatcher) : new List<IResponse>
            {
                new GetSlotBoardResponse(unit, dispatcher),
                new GetBitmapOutputResponse(unit, dispatcher),
                new GetStartupBitmapResponse(unit, dispatcher),
                new GetBitmapPositionResponse2(unit, dispatcher),
                new GetBitmapPositionResponse(unit, dispatcher),
                new GetBitmapAspectResponse2(unit, dispatcher),
                new GetBitmapBackgrooundColorResponse2(unit, dispatcher),
                new GetBitmapBackgrooundColorResponse(unit, dispatcher),
                new GetEditCrossPointMemoryResponse(unit, dispatcher),
                new GetWindowSyncProcessingResponse(unit, dispatcher),
                new GetWindowBackgroundColorOffResponse(unit, dispatcher),
            };
            // Every reply this client raises, from any caller of its SendToUnit, passes through
            // Receive.
            Client.CommandReceived += (sender, result) => Receive(result.Message);
        }

        private static bool IsDFSSeries(ProductModel model)
        {
            // Only these three models get the DFS parsers, and every other model gets the
            // DALSAVEL-S list.
            return model == ProductModel.DFS_01UHD || model == ProductModel.DFS_01HD || model == ProductModel.DFS_INBUILT;
        }

        /// <summary>
        /// A DFS reply is stored at the path that its set command builder reads. Settings that
        /// DFSSeriesClientQuery does not ask for, or that no DFS set builder writes, have no parser.
        /// </summary>
        private static List<IResponse> CreateDFSResponses(ProductModelUnit unit, Dispatcher dispatcher)
        {
            // EDID settings are stored under a key ending in 1, while the audio settings have no
            // number. This matches the paths their set builders read.
            var model = unit.ProductModel;
            return new List<IResponse>
            {
                new GetDFSOutputResolutionResponse(unit, dispatcher),
                new GetDFSSettingResponse(dispatcher, EDIDDataCommand.CreateGetCommand(model), BRIVIRIOAsidePath.CreatePath(unit.ProductID, EDIDMenu.EDIDData, 1)),
                new GetDFSSettingResponse(dispatcher, DeepColorInputCommand.CreateGetCommand(model), BRIVIRIOAsidePath.CreatePath(unit.ProductID, EDIDMenu.DeepColorInput, 1)),
                new GetDFSSettingResponse(dispatcher, SpeakerCommand.CreateGetCommand(model), BRIVIRIOAsidePath.CreatePath(unit.ProductID, EDIDMenu.Speaker, 1)),
                new GetDFSAudioFormatResponse(unit, dispatcher),
                new GetDFSSettingResponse(dispatcher, OutputLevelCommand.CreateGetCommand(model), BRIVIRIOAsidePath.CreatePath(unit.ProductID, AudioMenu.OutputLevel)),
                new GetDFSSettingResponse(dispatcher, OutputMuteCommand.CreateGetCommand(model), BRIVIRIOAsidePath.CreatePath(unit.ProductID, AudioMenu.OutputMute)),
                new GetDFSSettingResponse(dispatcher, OutputLipSyncCommand.CreateGetCommand(model), BRIVIRIOAsidePath.CreatePath(unit.ProductID, AudioMenu.OutputLipSync)),
                new GetDFSSettingResponse(dispatcher, MultiAudioCommand.CreateGetCommand(model), BRIVIRIOAsidePath.CreatePath(unit.ProductID, AudioMenu.MultiAudio)),
                new GetDFSTestToneResponse(unit, dispatcher),
                new GetPresetMemoryNameResponse(unit, dispatcher),
                new GetPresetMemoryDataResponse(unit, dispatcher),
            };
        }

        private void Receive(string brivirioCommand)
        {
            // Matching is by prefix. For example, "@GAT,1,3" goes to each parser whose format is
            // "@GAT". A reply that no parser matches is dropped without any result.
            foreach (var response in Responses.Where(s => brivirioCommand.StartsWith(s.CommandFormat)))
            {
                // A refused reply falls through to the next matching parser. Because parsers
                // dispatch only on success, a refusal leaves the store untouched.
                if (response.Response(brivirioCommand).ErrorCode == BRIVIRIOCommandErrorCode.Success) { return; }
            }
        }

        public MessageResult SendToUnit(string brivirioCommand, Action<MessageResult> completed)
        {
            // The client raises its event before returning, so a received reply is already parsed
            // into the store when completed runs.
            var result = Client.SendToUnit(brivirioCommand);
            // The completed callback may be null.
            completed?.Invoke(result);
            return result;
        }

        public void ApplyAllSettingToUnit()
        {
            // A new command object is built for each call from the unit and the shared client.
            BRIVIRIOClientCommandFactory.Create(Unit, Client).ApplyAllSettingToUnit();
        }

        public void ApplyCopySettingToUnit()
        {
            BRIVIRIOClientCommandFactory.Create(Unit, Client).ApplyCopyTargetSettingToUnit();
        }

        public void LoadAllSettingToUnit()
        {
            // The query is chosen by model only, and the unit's ID reaches the store solely
            // through this instance's parsers.
            BRIVIRIOClientQueryFactory.Create(Unit.ProductModel, Client).LoadAllSettingToUnit();
        }
    }
}
