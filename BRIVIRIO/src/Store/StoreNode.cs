using System;
using System.Collections;
using System.Collections.Generic;

namespace BRIVIRIO {
    /// <summary>
    /// One node of a unit's settings tree: a section, an item, or a numbered leaf holding a value.
    /// </summary>
    public class StoreNode {
        private readonly Func<object, bool> isValid;

        public string ID { get; private set; }
        public object Value { get; private set; }
        public object DefaultValue { get; private set; }
        public StoreNodeCollection Nodes { get; } = new StoreNodeCollection();

        public StoreNode(string id, object value) : this(id, value, null, null) {
        }

        public StoreNode(string id, object value, Func<object, bool> isValid) : this(id, value, isValid, null) {
        }

        public StoreNode(string id, object value, Func<object, bool> isValid, object defaultValue) {
            ID = id;
            Value = value;
            this.isValid = isValid;
            DefaultValue = defaultValue;
        }

        /// <summary>
        /// Stores the value unless the validator refuses it; returns whether it was stored.
        /// </summary>
        public bool SetValue(object value) {
            if (isValid != null && isValid(value) == false) {
                return false;
            }
            Value = value;
            return true;
        }
    }

    /// <summary>
    /// The children of a node, looked up by comma path of IDs ("A,B,n").
    /// </summary>
    public class StoreNodeCollection : IEnumerable<StoreNode> {
        private readonly List<StoreNode> nodes = new List<StoreNode>();

        public void Add(StoreNode node) {
            nodes.Add(node);
        }

        /// <summary>
        /// Returns the node at the path, or null when an ID on the way is missing.
        /// </summary>
        public StoreNode Find(string path) {
            StoreNode node = null;
            var current = this;
            foreach (var id in path.Split(',')) {
                node = current.nodes.Find(s => s.ID == id);
                if (node == null) {
                    return null;
                }
                current = node.Nodes;
            }
            return node;
        }

        public object GetValue(string path) {
            var node = Find(path);
            if (node == null) {
                throw new KeyNotFoundException(path);
            }
            return node.Value;
        }

        public IEnumerator<StoreNode> GetEnumerator() {
            return nodes.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator() {
            return GetEnumerator();
        }
    }
}
