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

        private BRIVIRIOClient Client { get; set; }

        private List<IResponse> Responses { get; set; }

        public string ProductID => Unit.ProductID;

        public DeviceToEntitySynchronizer(ProductModelUnit unit, BRIVIRIOClient client, Dispatcher dispatcher)
        {
            Unit = unit;
            Client = client;
            // The newer (per-output, Bitmap4) forms come first; a format shared by two parsers goes
            // to the first one that accepts the reply.
            Responses = new List<IResponse>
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
                new GetPresetMemoryNameResponse(unit, dispatcher),
                new GetPresetMemoryDataResponse(unit, dispatcher),
            };
            Client.CommandReceived += (sender, result) => Receive(result.Message);
        }

        private void Receive(string brivirioCommand)
        {
            foreach (var response in Responses.Where(s => brivirioCommand.StartsWith(s.CommandFormat)))
            {
                if (response.Response(brivirioCommand).ErrorCode == BRIVIRIOCommandErrorCode.Success) { return; }
            }
        }

        public MessageResult SendToUnit(string brivirioCommand, Action<MessageResult> completed)
        {
            var result = Client.SendToUnit(brivirioCommand);
            completed?.Invoke(result);
            return result;
        }

        public void ApplyAllSettingToUnit()
        {
            BRIVIRIOClientCommandFactory.Create(Unit, Client).ApplyAllSettingToUnit();
        }

        public void ApplyCopySettingToUnit()
        {
            BRIVIRIOClientCommandFactory.Create(Unit, Client).ApplyCopyTargetSettingToUnit();
        }

        public void LoadAllSettingToUnit()
        {
            BRIVIRIOClientQueryFactory.Create(Unit.ProductModel, Client).LoadAllSettingToUnit();
        }
    }
}
