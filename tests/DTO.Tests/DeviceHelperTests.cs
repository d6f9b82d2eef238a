/*
 * Checks DeviceHelper's text helpers: the time-reader code, the display value, the device name and
 * round trips through the PA and OutputsAlarm texts.
 */
using System.Collections.Generic;
using System.Globalization;
using DatabaseEntity.dbKSP3;
using DTO.ModelHelpers;
using Xunit;

namespace DTO.Tests
{
    public class DeviceHelperTests
    {
        [Theory]
        [InlineData(8, "C")]
        [InlineData(48, "M")]
        [InlineData(12, "12")]
        [InlineData(null, "---")]
        public void GetTimeReaderString_GivesCodeOrNumber(int? timeReader, string expected)
        {
            // 8 and 48 give single letters, any other number gives its digits, and null gives
            // "---".
            Assert.Equal(expected, DeviceHelper.GetTimeReaderString(timeReader));
        }

        [Theory]
        [InlineData("Over", 1234.5, "Over")]
        [InlineData(null, 1234.5, "1,234.50")]
        [InlineData(null, null, "---")]
        public void GetDisplayValue_PrefersRawTextThenValue(string rawValue, double? value, string expected)
        {
            CultureInfo.CurrentCulture = CultureInfo.InvariantCulture;

            // Raw text wins over the value. Without raw text, 1234.5 is shown with a thousands
            // separator and two decimals, and with neither value "---" is shown.
            Assert.Equal(expected, DeviceHelper.GetDisplayValue(new MeasureDataEntity { RawValue = rawValue, Value = value }));
        }

        [Theory]
        [InlineData("D1-R5", "R5", "D1-R5 ")]
        [InlineData(" D1 ", "R5 ", "D1 R5")]
        public void GetName_DropsARangeThatTheIdHolds(string id, string range, string expected)
        {
            // When the ID already holds the range, the range is not added again and the result
            // keeps a trailing space. Otherwise the trimmed ID and range are joined with one
            // space.
            Assert.Equal(expected, DeviceHelper.GetName(new DetectorConfigEntity { ID = id, Range = range }));
        }

        [Fact]
        public void FromPA_ReadsBackTheNumbersOfToPA()
        {
            // Only the integers survive the round trip: "x" and the empty string are dropped, and
            // null text reads back as an empty list.
            Assert.Equal(new[] { 1, 3 }, DeviceHelper.FromPA(DeviceHelper.ToPA(new object[] { 1, "x", 3, "" })));
            Assert.Empty(DeviceHelper.FromPA(null));
        }

        [Fact]
        public void FromOutputsAlarm_ReadsBackTheListOfToOutputsAlarm()
        {
            var outputs = new List<OutputsAlarmConfig> { new OutputsAlarmConfig(), new OutputsAlarmConfig() };

            Assert.Equal(2, DeviceHelper.FromOutputsAlarm(DeviceHelper.ToOutputsAlarm(outputs)).Count);
            Assert.Empty(DeviceHelper.FromOutputsAlarm(null));
        }
    }
}
