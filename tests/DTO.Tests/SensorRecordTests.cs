/*
 * Checks the display texts that the sensor records show through their interfaces, and that
 * BaseSendorValue records the alarm type and state it computes.
 */
using System.Globalization;
using DTO.Implements;
using DTO.Interfaces;
using Xunit;

namespace DTO.Tests
{
    public class SensorRecordTests
    {
        [Fact]
        public void SensorDisplayDTO_SeenAsFullDisplay()
        {
            CultureInfo.CurrentCulture = CultureInfo.InvariantCulture;
            // NameDevice joins Range and Medium with a space, and AG_ACtive combines AG with
            // Status. The culture is set first so that 12.5 keeps its dot.
            ISensorFullDisplay sensor = new SensorDisplayDTO { Range = "0-10", Medium = "CH4", AG = 12.5, Status = "Alarm" };
            sensor.PA_AGChannels = "1,2";

            Assert.Equal("0-10 CH4", sensor.NameDevice);
            Assert.Equal("AG 12.5 Alarm", sensor.AG_ACtive);
            Assert.Equal("1,2", sensor.PA_AGChannels);
        }

        [Fact]
        public void SensorConfig_ShowsWhichThresholdsAreActive()
        {
            ISensorConfig sensor = new SensorConfig { AG = 5 };

            // A set AG threshold shows its value and "Active", and an unset AO threshold shows
            // "Deactive".
            Assert.Equal("AG 5 Active", sensor.AG_ACtive);
            Assert.Equal("AO Deactive", sensor.AO_ACtive);
        }

        [Theory]
        [InlineData(5.0, eAlarmState.NoAlarm)]
        [InlineData(15.0, eAlarmState.OnlyOverMe)]
        [InlineData(25.0, eAlarmState.OutOfRange)]
        public void BaseSendorValue_SetValueForAO(double value, eAlarmState expected)
        {
            var sensorValue = new BaseSendorValue();

            // With AO thresholds 10 and 20, the readings 5, 15 and 25 give the three states.
            // Through the interface, the returned state is also the stored one.
            Assert.Equal(expected, sensorValue.SetValue(eAlarmType.AO, value, 10, 20));
            ISendorValue seen = sensorValue;
            Assert.Equal(expected, seen.AlarmState);
            Assert.Equal(eAlarmType.AO, seen.AlarmType);
        }
    }
}
