/*
 * Checks how XlsxFileObjectFactory lays a unit's settings out for export, and how FileHelper
 * checks a folder name. Each top-level node of the unit becomes a sheet of the same name, in node
 * order. Each value becomes a row of three texts: the child's ID, the channel number and the
 * value's text.
 */
using System.Linq;
using BRIVIRIO.IO;
using BRIVIRIO.Repository;
using BRIVIRIOFlux;
using Xunit;

namespace BRIVIRIO.Tests {
    public class ExportTests {
        [Theory]
        [InlineData(ProductModel.DALSAVEL_S08, 8)]
        public void EachSectionIsASheetWithARowPerChannel(ProductModel model, int outputs) {
            var unit = ProductModelUnitFactory.Create("A", model, "1.06");
            var file = XlsxFileObjectFactory.Create(unit);
            Assert.Equal(unit.Nodes.Select(n => n.ID), file.Sheets.Select(s => s.Name));
            var crossPoint = file.Sheets.Single(s => s.Name == "CROSS_POINT").Rows;
            Assert.Equal(outputs, crossPoint.Count);
            // The last CROSS_POINT row is output 8's video route, still at its default 0.
            Assert.Equal(new[] { "VIDEO", outputs.ToString(), "0" }, crossPoint.Last());
        }

        [Fact]
        public void ValuesAreWrittenAsText() {
            var dispatcher = new Dispatcher();
            var unit = ProductModelUnitFactory.Create("A", ProductModel.DALSAVEL_S08, "1.06");
            unit.Subscribe(dispatcher);
            dispatcher.Dispatch("A,CROSS_POINT,VIDEO,3", 7);
            dispatcher.Dispatch("A,OUTPUT_IMAGE,IMAGE_POSITION,2", new VideoPosition(4, -5));
            dispatcher.Dispatch("A,PRESET_MEMORY,EDIT_CROSS_POINT,1", new CrossPointMemory(new[] { 1, 2 }.ToList(), "P"));
            var sheets = XlsxFileObjectFactory.Create(unit).Sheets.ToDictionary(s => s.Name, s => s.Rows);
            Assert.Contains(new[] { "VIDEO", "3", "7" }, sheets["CROSS_POINT"]);
            // Composite values are written as Name=value pairs separated by spaces, with lists in
            // brackets.
            Assert.Contains(new[] { "IMAGE_POSITION", "2", "Horizontal=4 Vertical=-5" }, sheets["OUTPUT_IMAGE"]);
            Assert.Contains(new[] { "EDIT_CROSS_POINT", "1", "Outputs=[1, 2] Name=P" }, sheets["PRESET_MEMORY"]);
        }

        [Theory]
        [InlineData("/tmp/a<b", false)]
        public void PathWithCharactersAPathCannotHoldIsRefused(string path, bool valid) {
            // '<' is one of the characters a path cannot hold, so the name is refused.
            Assert.Equal(valid, FileHelper.IsValidFolderName(path));
        }
    }
}
