/*
 * Pairs a firmware feature name with an event type and a version number, and groups such entries
 * in a list. Both types only keep what their constructors receive. The version is a double, the
 * same form VersionHelper.ConvertValue produces from firmware text, so the two can be compared.
 */
using System.Collections.Generic;

namespace BRIVIRIO.Product {
    /// <summary>
    /// A feature of the firmware and the version from which the event (Add) applies.
    /// </summary>
    public class InFirmwareVersionFunction {
        public string Name { get; private set; }
        public InFirmwareVersionFunctionEventType EventType { get; private set; }
        public double Version { get; private set; }

        public InFirmwareVersionFunction(string name, InFirmwareVersionFunctionEventType eventType, double version) {
            Name = name;
            EventType = eventType;
            Version = version;
        }
    }

    public class InFirmwareVersionFunctionGroup {
        public List<InFirmwareVersionFunction> Functions { get; private set; }

        public InFirmwareVersionFunctionGroup(List<InFirmwareVersionFunction> functions) {
            // The list is stored by reference, so later changes the caller makes to it show
            // through Functions.
            Functions = functions;
        }
    }
}
