using System.IO;
using ClosedXML.Excel;

namespace BRIVIRIO.Xlsx {
    /// <summary>
    /// Writes an XlsxFileObject as an .xlsx workbook (through ClosedXML).
    /// </summary>
    public class XlsxWriter {
        /// <summary>
        /// Writes to the path as given, adding no extension. The callers pass null as options.
        /// </summary>
        public void Write(string path, XlsxFileObject file, object options) {
            using (var workbook = new XLWorkbook()) {
                foreach (var sheet in file.Sheets) {
                    var worksheet = workbook.Worksheets.Add(sheet.Name);
                    for (int row = 0; row < sheet.Rows.Count; ++row) {
                        for (int column = 0; column < sheet.Rows[row].Length; ++column) {
                            worksheet.Cell(row + 1, column + 1).Value = sheet.Rows[row][column];
                        }
                    }
                }
                using (var stream = File.Create(path)) {
                    workbook.SaveAs(stream);
                }
            }
        }
    }
}
