/*
 * Checks how DetectorFormulaHelper picks a formula row, turns a reading into a value or text,
 * validates formula text and derives chart and raw bounds from a table of rows. Several tests set
 * the current culture to invariant because the expected text uses a dot as the decimal sign.
 */
using System.Collections.Generic;
using System.Globalization;
using DatabaseEntity.dbKSP3;
using DTO.Enums;
using DTO.ModelHelpers;
using Xunit;

namespace DTO.Tests
{
    public class DetectorFormulaHelperTests
    {
        /// <summary>
        /// Builds one row with its chart type set to Default unless another is given. Passing null
        /// leaves ChartType unset, and the chart tests use that to check that such a row is left
        /// out.
        /// </summary>
        private static DetectorFormulaConfigEntity Row(int from, int to, EnumFormulaType type, string formula, EnumChartType? chart = EnumChartType.Default) =>
            new DetectorFormulaConfigEntity { FromValue = from, ToValue = to, FormulaType = (int) type, ChartType = (int?) chart, FormulaOfValue = formula };

        [Fact]
        public void GetFormula_PicksTheRowWhoseRangeHoldsTheReading()
        {
            var formulas = new List<DetectorFormulaConfigEntity> { Row(0, 100, EnumFormulaType.Formula, "f"), Row(101, 200, EnumFormulaType.Label, "High") };

            // 101 is the first number of the second row, so that row is expected. 250 is in no row
            // and gives null, and so does a null table.
            Assert.Same(formulas[1], DetectorFormulaHelper.GetFormula(formulas, 101));
            Assert.Null(DetectorFormulaHelper.GetFormula(formulas, 250));
            Assert.Null(DetectorFormulaHelper.GetFormula(null, 5));
        }

        [Fact]
        public void ApplyValue_EvaluatesFormulaRow()
        {
            CultureInfo.CurrentCulture = CultureInfo.InvariantCulture;
            var formula = new DetectorFormulaConfigEntity { FromValue = 0, ToValue = 100, FormulaType = (int) EnumFormulaType.Formula, FormulaOfValue = "f*2+1" };

            Assert.True(DetectorFormulaHelper.ApplyValue("5", formula, out var value, out var rawValue));
            // The reading 5 through "f*2+1" gives 11. The raw text is that number with two
            // decimals.
            Assert.Equal(11, value);
            Assert.Equal("11.00", rawValue);
        }

        [Theory]
        [InlineData(EnumFormulaType.Label)]
        [InlineData(EnumFormulaType.Icon)]
        [InlineData(null)]
        public void ApplyValue_GivesLabelAndIconTextAsItStands(EnumFormulaType? type)
        {
            // The text looks like a formula, but Label rows, Icon rows and rows with no type are
            // all expected to give it back unchanged, with no numeric value.
            var formula = new DetectorFormulaConfigEntity { FormulaType = (int?) type, FormulaOfValue = "f*2 Over" };

            Assert.True(DetectorFormulaHelper.ApplyValue("5", formula, out var value, out var rawValue));
            Assert.Null(value);
            Assert.Equal("f*2 Over", rawValue);
        }

        [Theory]
        [InlineData(null, true, EnumFormulaType.Formula)]
        [InlineData("5.5", true, EnumFormulaType.Formula)]
        [InlineData("5", false, EnumFormulaType.Formula)]
        [InlineData("5", true, EnumFormulaType.FixValue)]
        public void ApplyValue_RefusesWhatItCannotRead(string reading, bool hasFormula, EnumFormulaType type)
        {
            // Each case is expected to fail with both outputs null: a null reading, the fractional
            // reading "5.5", no row at all, and a FixValue row.
            var formula = hasFormula ? Row(0, 100, type, "f") : null;

            Assert.False(DetectorFormulaHelper.ApplyValue(reading, formula, out var value, out var rawValue));
            Assert.Null(value);
            Assert.Null(rawValue);
        }

        [Fact]
        public void ValidateFormulas_NamesOnlyTheBadFormulaRows()
        {
            var good = new List<DetectorFormulaConfigEntity> { Row(0, 10, EnumFormulaType.Formula, "f*2"), Row(11, 20, EnumFormulaType.Label, "f*/") };
            var bad = new List<DetectorFormulaConfigEntity>(good) { Row(21, 30, EnumFormulaType.Formula, "f*/") };

            Assert.True(DetectorFormulaHelper.ValidateFormulas(good, out var noError));
            Assert.Null(noError);
            Assert.False(DetectorFormulaHelper.ValidateFormulas(bad, out var error));
            // The message puts each bad row on its own line after a newline, as "[from-to]:
            // formula".
            Assert.Equal("Công thức không hợp lệ: \n[21-30]: f*/", error);
        }

        [Fact]
        public void GetMinMaxCharts_TakeOnlyFormulaRowsOfTheirChartType()
        {
            var formulas = new List<DetectorFormulaConfigEntity>
            {
                Row(1, 10, EnumFormulaType.Formula, "f*2+1"),
                Row(1, 2, EnumFormulaType.Formula, "f/3", EnumChartType.RightToLeft),
                Row(0, 50, EnumFormulaType.Label, "Over"),
                Row(0, 50, EnumFormulaType.Formula, "f*100", null)
            };

            // Only the first row is a Formula row with the Default chart type. Its bounds 1 and 10
            // through "f*2+1" give 3 and 21. The 0 to 50 rows do not widen this, because one is a
            // Label row and the other has no chart type.
            Assert.Equal(new[] { 3.0, 21.0 }, DetectorFormulaHelper.GetMinMaxNormalChart(formulas));
            // The RightToLeft row 1 to 2 through "f/3" gives 0.333… and 0.666…, which are expected
            // as 0.33 and 0.67.
            Assert.Equal(new[] { 0.33, 0.67 }, DetectorFormulaHelper.GetMinMaxHightChart(formulas));
            // When no row qualifies, including an empty table, the bounds are expected to be 0 and
            // 10.
            Assert.Equal(new[] { 0.0, 10.0 }, DetectorFormulaHelper.GetMinMaxNormalChart(formulas.GetRange(1, 3)));
            Assert.Equal(new[] { 0.0, 10.0 }, DetectorFormulaHelper.GetMinMaxHightChart(new List<DetectorFormulaConfigEntity>()));
        }

        [Theory]
        [InlineData("1.236 : 5.671", 1.23, 5.68)]
        [InlineData("x", 0, 10)]
        public void GetMinMaxChart_ReadsMinMaxText(string text, double min, double max)
        {
            CultureInfo.CurrentCulture = CultureInfo.InvariantCulture;

            // "1.236 : 5.671" gives 1.23 and 5.68, so the minimum is cut down and the maximum is
            // raised to two decimals. Text that cannot be read gives 0 and 10.
            Assert.Equal(new[] { min, max }, DetectorFormulaHelper.GetMinMaxChart(text));
        }

        [Fact]
        public void GetMinMaxValue_GivesTheFormulaRowsRawBounds()
        {
            var formulas = new List<DetectorFormulaConfigEntity>
            {
                Row(20, 30, EnumFormulaType.Formula, "f"),
                Row(1, 10, EnumFormulaType.Formula, "f"),
                Row(0, 100, EnumFormulaType.Label, "Over")
            };

            // The rows are out of order, and the result is still the lowest FromValue (1) and the
            // highest ToValue (30) of the Formula rows. A table with only a Label row gives two
            // nulls.
            Assert.Equal(new int?[] { 1, 30 }, DetectorFormulaHelper.GetMinMaxValue(formulas));
            Assert.Equal(new int?[] { null, null }, DetectorFormulaHelper.GetMinMaxValue(formulas.GetRange(2, 1)));
        }
    }
}
