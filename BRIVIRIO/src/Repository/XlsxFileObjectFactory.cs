using System;
using System.Collections;
using System.Globalization;
using System.Linq;
using System.Reflection;
using BRIVIRIO.Xlsx;

namespace BRIVIRIO.Repository {
    /// <summary>
    /// Turns a unit's settings tree into a workbook: one sheet per section, one row per setting
    /// (item, number, value text).
    /// </summary>
    public static class XlsxFileObjectFactory {
        private static readonly IFormatter formatter = new ValueFormatter();

        public static XlsxFileObject Create(ProductModelUnit unit) {
            var file = new XlsxFileObject();
            foreach (var section in unit.Nodes) {
                var sheet = new XlsxSheet(section.ID);
                foreach (var item in section.Nodes) {
                    AddRows(sheet, item.ID, "", item);
                }
                file.Sheets.Add(sheet);
            }
            return file;
        }

        /// <summary>
        /// A leaf gives one row; a deeper node joins its ID to the item path ("A,n").
        /// </summary>
        private static void AddRows(XlsxSheet sheet, string path, string number, StoreNode node) {
            if (node.Nodes.Any() == false) {
                sheet.Rows.Add(new[] { path, number, formatter.Format(node.Value) });
                return;
            }
            foreach (var child in node.Nodes) {
                AddRows(sheet, number == "" ? path : path + "," + number, child.ID, child);
            }
        }
    }

    /// <summary>
    /// Plain values as their text, lists as "[a, b]", other objects as "Property=value" pairs.
    /// </summary>
    internal class ValueFormatter : IFormatter {
        public string Format(object value) {
            if (value == null) {
                return "";
            }
            if (value is string || value is Enum || value.GetType().IsPrimitive) {
                return Convert.ToString(value, CultureInfo.InvariantCulture);
            }
            if (value is IEnumerable list) {
                return "[" + string.Join(", ", list.Cast<object>().Select(Format)) + "]";
            }
            return string.Join(" ", value.GetType().GetProperties(BindingFlags.Instance | BindingFlags.Public).Select(p => p.Name + "=" + Format(p.GetValue(value))));
        }
    }
}
