using BRIVIRIO.IO;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
    /// <summary>
    /// "@GOT,auto,value": the DFS output resolution, in the order OutputResolutionCommand sends it.
    /// </summary>
    public class GetDFSOutputResolutionResponse : GetDFSSettingResponse
    {
        public GetDFSOutputResolutionResponse(ProductModelUnit unit, Dispatcher dispatcher)
            : base(dispatcher, OutputResolutionCommand.CreateGetCommand(unit.ProductModel), BRIVIRIOAsidePath.CreatePath(unit.ProductID, OutputTimingMenu.OutputResolution))
        {
        }

        protected override object ReadValue(int[] fields)
        {
            // The auto flag is 1 or 0.
            if (fields.Length != 2 || fields[0] != 0 && fields[0] != 1)
            {
                return null;
            }
            return new DALSAVELResolution(fields[0] == 1, fields[1]);
        }
    }
}
