using System.Linq;
using BRIVIRIO.IO;
using BRIVIRIOFlux;

namespace BRIVIRIO.Command
{
    /// <summary>
    /// "@GAF,0,v,1,v,...,6,v": the EDID audio formats, in the order AudioFormatCommand sends them.
    /// </summary>
    public class GetDFSAudioFormatResponse : GetDFSSettingResponse
    {
        public GetDFSAudioFormatResponse(ProductModelUnit unit, Dispatcher dispatcher)
            : base(dispatcher, AudioFormatCommand.CreateGetCommand(unit.ProductModel), BRIVIRIOAsidePath.CreatePath(unit.ProductID, EDIDMenu.AudioFormat, 1))
        {
        }

        protected override object ReadValue(int[] fields)
        {
            // Seven index/value pairs, the indexes 0 to 6 in order.
            if (fields.Length != 14 || Enumerable.Range(0, 7).Any(i => fields[2 * i] != i))
            {
                return null;
            }
            return new AudioFormat(fields[1], fields[3], fields[5], fields[7], fields[9], fields[11], fields[13]);
        }
    }
}
