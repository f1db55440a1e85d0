using System;
using System.Collections.Generic;

namespace BRIVIRIOFlux {
    /// <summary>
    /// The action carried by the dispatcher: a comma path "ProductID,SECTION,ITEM,n" and its value.
    /// </summary>
    public class APIData {
        public string Path { get; private set; }
        public object Value { get; private set; }

        public APIData(string path, object value) {
            Path = path;
            Value = value;
        }
    }

    /// <summary>
    /// Flux dispatcher: every dispatched action goes to every registered store, in registration
    /// order; each store keeps only the actions meant for it.
    /// </summary>
    public class Dispatcher {
        private readonly List<Action<APIData>> callbacks = new List<Action<APIData>>();

        public void Register(Action<APIData> callback) {
            callbacks.Add(callback);
        }

        public void Dispatch(APIData data) {
            foreach (var callback in callbacks.ToArray()) {
                callback(data);
            }
        }

        public void Dispatch(string path, object value) {
            Dispatch(new APIData(path, value));
        }
    }
}
