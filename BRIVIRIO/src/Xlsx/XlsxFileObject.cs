using System.Collections.Generic;

namespace BRIVIRIO.Xlsx {
    /// <summary>
    /// A workbook to write: its sheets in order.
    /// </summary>
    public class XlsxFileObject {
        public List<XlsxSheet> Sheets { get; } = new List<XlsxSheet>();
    }

    /// <summary>
    /// One sheet: its name and its rows of cell texts.
    /// </summary>
    public class XlsxSheet {
        public string Name { get; private set; }
        public List<string[]> Rows { get; } = new List<string[]>();

        public XlsxSheet(string name) {
            Name = name;
        }
    }
}
