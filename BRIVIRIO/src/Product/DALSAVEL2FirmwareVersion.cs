/*
 * Builds, at construction, a list of two named firmware functions, each tagged Add with a version
 * number, and stores it as a group in a private property.
 */
using System.Collections.Generic;

namespace BRIVIRIO.Product
{
    public class DALSAVEL2FirmwareVersion
    {
        InFirmwareVersionFunctionGroup InVersionFunctions { get; set; }

        public DALSAVEL2FirmwareVersion()
        {
            Initialize();
        }

        void Initialize()
        {
            List<InFirmwareVersionFunction> functions = new List<InFirmwareVersionFunction>();

            functions.Add(new InFirmwareVersionFunction("IsAudioBoardUsed", InFirmwareVersionFunctionEventType.Add, 1.02));
            functions.Add(new InFirmwareVersionFunction("Is12SDIUsed", InFirmwareVersionFunctionEventType.Add, 1.04));

            // Built after both entries are added, so the group gets the full list.
            InVersionFunctions = new InFirmwareVersionFunctionGroup(functions);
        }
    }
}
