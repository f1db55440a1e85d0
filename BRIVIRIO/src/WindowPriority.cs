using System.Collections.Generic;
using System.Linq;

namespace BRIVIRIO {
    public class WindowPriority {
        public int Window { get; private set; }
        public int Priority { get; private set; }

        public WindowPriority(int window, int priority) {
            Window = window;
            Priority = priority;
        }
    }

    /// <summary>
    /// The priorities of the four windows of one output group, in window order.
    /// </summary>
    public class WindowPriorityGroup {
        public List<WindowPriority> Priorities { get; private set; }

        public WindowPriorityGroup(IEnumerable<WindowPriority> priorities) {
            Priorities = priorities.ToList();
        }
    }
}
