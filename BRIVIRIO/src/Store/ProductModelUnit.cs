using System.Collections.Generic;
using BRIVIRIOFlux;

namespace BRIVIRIO {
    /// <summary>
    /// The settings of one unit: a tree of sections under the unit's ProductID, filled through a
    /// dispatcher and read back by path "ProductID,SECTION,ITEM,n".
    /// </summary>
    public class ProductModelUnit {
        public string ProductID { get; private set; }
        public ProductModel ProductModel { get; private set; }
        public string FirmwareVersion { get; private set; }
        public StoreNodeCollection Nodes { get; } = new StoreNodeCollection();

        public ProductModelUnit(string productID, ProductModel model, string firmwareVersion) {
            ProductID = productID;
            ProductModel = model;
            FirmwareVersion = firmwareVersion;
        }

        /// <summary>
        /// Throws KeyNotFoundException for a path of another unit or one the tree lacks.
        /// </summary>
        public object GetValue(string path) {
            var relative = RelativePath(path);
            if (relative == null) {
                throw new KeyNotFoundException(path);
            }
            return Nodes.GetValue(relative);
        }

        public void Subscribe(Dispatcher dispatcher) {
            dispatcher.Register(Receive);
        }

        /// <summary>
        /// Actions for other units, unknown paths and values the node's validator refuses are
        /// dropped.
        /// </summary>
        private void Receive(APIData data) {
            var path = RelativePath(data.Path);
            if (path != null) {
                Nodes.Find(path)?.SetValue(data.Value);
            }
        }

        private string RelativePath(string path) {
            var prefix = ProductID + ",";
            return path.StartsWith(prefix) ? path.Substring(prefix.Length) : null;
        }
    }
}
