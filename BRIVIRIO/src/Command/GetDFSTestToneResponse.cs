using BRIVIRIO.IO;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
    /// <summary>
    /// "@GAT,tone,speaker": the test tone, in the order TestToneCommand sends it.
    /// </summary>
    public class GetDFSTestToneResponse : GetDFSSettingResponse
    {
        public GetDFSTestToneResponse(ProductModelUnit unit, Dispatcher dispatcher)
            : base(dispatcher, TestToneCommand.CreateGetCommand(unit.ProductModel), BRIVIRIOAsidePath.CreatePath(unit.ProductID, AudioMenu.TestTone))
        {
        }

        protected override object ReadValue(int[] fields)
        {
            // TestToneCommand numbers the tones 0 to 2 and the speakers 0 to 11 in the order of
            // the enums.
            if (fields.Length != 2 || fields[0] < 0 || fields[0] > 2 || fields[1] < 0 || fields[1] > 11)
            {
                return null;
            }
            return new TestTone((Tone)fields[0], (Speaker)fields[1]);
        }
    }
}
