/*
 * Tests for the settings store of a ProductModelUnit. They cover dispatch by a comma-separated
 * path that starts with the unit's ID, refusal of values the validator rejects, models without a
 * settings tree, and the reading of firmware version strings.
 */
using System;
using BRIVIRIO;
using BRIVIRIOFlux;
using Xunit;

namespace BRIVIRIO.Tests {
    public class StoreTests {
        private static ProductModelUnit CreateUnit(string id, Dispatcher dispatcher) {
            var unit = ProductModelUnitFactory.Create(id, ProductModel.DALSAVEL_S32, "1.06");
            unit.Subscribe(dispatcher);
            return unit;
        }

        [Fact]
        public void DispatchReachesOnlyTheUnitNamedInThePath() {
            var dispatcher = new Dispatcher();
            var a = CreateUnit("A", dispatcher);
            var b = CreateUnit("B", dispatcher);
            dispatcher.Dispatch("A,CROSS_POINT,VIDEO,3", 7);
            Assert.Equal(7, a.GetValue("A,CROSS_POINT,VIDEO,3"));
            // Unit B, subscribed to the same dispatcher, keeps its default 0.
            Assert.Equal(0, b.GetValue("B,CROSS_POINT,VIDEO,3"));
        }

        [Theory]
        [InlineData("OUTPUT_SETTINGS,SDI_COLOR_SPACE_CONV.,32")]
        public void DispatchedValueIsReadBackByPath(string path) {
            var dispatcher = new Dispatcher();
            var unit = CreateUnit("A", dispatcher);
            dispatcher.Dispatch(new APIData("A," + path, 5));
            Assert.Equal(5, unit.GetValue("A," + path));
        }

        [Fact]
        public void ValueTheValidatorRefusesIsNotStored() {
            var dispatcher = new Dispatcher();
            var unit = CreateUnit("A", dispatcher);
            dispatcher.Dispatch("A,MULTI_WINDOW,BORDER_COLOR,1", 3);
            // The border colour holds an RGBColor, so the int 3 is refused and the old colour
            // stays.
            Assert.IsType<RGBColor>(unit.GetValue("A,MULTI_WINDOW,BORDER_COLOR,1"));
        }

        [Fact]
        public void ModelsWithoutATreeThrow() {
            // Only models with a settings tree can be created; MSD_402 has none, so creation
            // throws.
            Assert.Throws<ArgumentException>(() => ProductModelUnitFactory.Create("A", ProductModel.MSD_402, "1.00"));
        }

        [Theory]
        [InlineData("1.07.01", 1.0701)]
        [InlineData("01.0x", 1.03)]
        public void FirmwareVersionIsReadAsTheProgramReadsIt(string version, double value) {
            // The expected numbers pin what ConvertValue returns for each string, including one
            // with a letter in it.
            Assert.Equal(value, VersionHelper.ConvertValue(version));
        }
    }
}
