using System.Collections.Generic;

namespace BRIVIRIO {
    /// <summary>
    /// A preset: the input of each output, in output order, and the preset's name.
    /// </summary>
    public class CrossPointMemory {
        public List<int> Outputs { get; private set; }
        public string Name { get; private set; }

        public CrossPointMemory(List<int> outputs, string name) {
            Outputs = outputs;
            Name = name;
        }
    }
}
