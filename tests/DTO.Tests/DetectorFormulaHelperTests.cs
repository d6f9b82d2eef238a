using System.Globalization;
using DatabaseEntity.dbKSP3;
using DTO.Enums;
using DTO.ModelHelpers;
using Xunit;

namespace DTO.Tests
{
    public class DetectorFormulaHelperTests
    {
        [Fact]
        public void ApplyValue_EvaluatesFormulaRow()
        {
            CultureInfo.CurrentCulture = CultureInfo.InvariantCulture;
            var formula = new DetectorFormulaConfigEntity { FromValue = 0, ToValue = 100, FormulaType = (int) EnumFormulaType.Formula, FormulaOfValue = "f*2+1" };

            Assert.True(DetectorFormulaHelper.ApplyValue("5", formula, out var value, out var rawValue));
            Assert.Equal(11, value);
            Assert.Equal("11.00", rawValue);
        }
    }
}
