using System.Collections.Generic;

namespace BRIVIRIO {
    /// <summary>
    /// The lock state of each front-panel button group, in stored order.
    /// </summary>
    public class OperationLockTarget {
        public List<int> Targets { get; private set; }

        public OperationLockTarget(List<int> targets) {
            Targets = targets;
        }
    }
}
