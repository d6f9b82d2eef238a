/*
 * Checks MeasureDataHelper's alarm logic. It covers which states count as an alarm, which of AG
 * and AO is reported, how on/off output flags follow a state, how each alarm type compares a
 * reading with its thresholds, and how the UW state and the lock state follow AG over successive
 * readings.
 */
using System;
using DatabaseEntity.dbKSP3;
using DTO.Enums;
using DTO.Implements;
using DTO.ModelHelpers;
using Xunit;

namespace DTO.Tests
{
    public class MeasureDataHelperTests
    {
        [Theory]
        [InlineData(EnumAlarmState.OnlyOverMe, true)]
        [InlineData(EnumAlarmState.OutOfRange, true)]
        [InlineData(EnumAlarmState.NoConfig, false)]
        [InlineData(EnumAlarmState.NoAlarm, false)]
        [InlineData(null, false)]
        public void HasAlarm_OnlyFromOnlyOverMeUp(EnumAlarmState? state, bool expected)
        {
            // The same rule is checked on three record shapes. MeasureLog takes a non-null state,
            // so a null case is mapped to NoConfig there, and that is also expected to give no
            // alarm.
            Assert.Equal(expected, new SensorConfig { AG_Alarm = state }.HasAlarm());
            Assert.Equal(expected, new MeasureLog { AO_Alarm = state ?? EnumAlarmState.NoConfig }.HasAlarm());
            Assert.Equal(expected, new MeasureDataEntity { AG_Alarm = (int?) state }.HasAlarm());
        }

        [Fact]
        public void MaxAlarm_PrefersAG()
        {
            // AG is reported when it is an alarm (2), even though AO is higher (4). AO is reported
            // only when AG is not an alarm. When neither is an alarm (1 and 0), the result is
            // null.
            Assert.Equal(Tuple.Create("AG", 2), new MeasureDataEntity { AG_Alarm = 2, AO_Alarm = 4 }.MaxAlarm());
            Assert.Equal(Tuple.Create("AO", 4), new SensorConfig { AG_Alarm = EnumAlarmState.NoAlarm, AO_Alarm = EnumAlarmState.OutOfRange }.MaxAlarm());
            Assert.Null(new MeasureDataEntity { AG_Alarm = 1, AO_Alarm = 0 }.MaxAlarm());
        }

        [Fact]
        public void OutputFlags_FollowTheAlarmAndSwitchStates()
        {
            // The high and low flags are ON for the alarm numbers 2 and 4 and OFF for 1. A null
            // APS state is OFF. GetControlDevice gives 0 for true and 1 for null.
            Assert.Equal(MeasureDataHelper.ON, MeasureDataHelper.GetAlarmHigh(2));
            Assert.Equal(MeasureDataHelper.OFF, MeasureDataHelper.GetAlarmHigh(1));
            Assert.Equal(MeasureDataHelper.ON, MeasureDataHelper.GetAlarmLow(4));
            Assert.Equal(MeasureDataHelper.OFF, MeasureDataHelper.GetAlarmAPS(null));
            Assert.Equal(0, MeasureDataHelper.GetControlDevice(true));
            Assert.Equal(1, MeasureDataHelper.GetControlDevice(null));
            Assert.Equal(MeasureDataHelper.ON, MeasureDataHelper.GetCalib(true));
            Assert.Equal(MeasureDataHelper.OFF, MeasureDataHelper.GetCalib(false));
        }

        /// <summary>
        /// AG and APS alarm once the reading reaches the threshold, as when 5 reaches 5. With
        /// falling set, AG alarms at or below it. AO alarms past its first threshold and is
        /// OutOfRange past the second; with no second threshold it never goes beyond OnlyOverMe.
        /// Falling APS alarms at -3 against 3 but not at -4. A null reading gives NoConfig when no
        /// threshold is set and NoAlarm when one is.
        /// </summary>
        [Theory]
        [InlineData(eAlarmType.AG, 4.0, 5.0, null, false, EnumAlarmState.NoAlarm)]
        [InlineData(eAlarmType.AG, 5.0, 5.0, null, false, EnumAlarmState.OnlyOverMe)]
        [InlineData(eAlarmType.AG, 6.0, 5.0, null, true, EnumAlarmState.NoAlarm)]
        [InlineData(eAlarmType.AG, 5.0, 5.0, null, true, EnumAlarmState.OnlyOverMe)]
        [InlineData(eAlarmType.AO, 5.0, 10.0, 20.0, false, EnumAlarmState.NoAlarm)]
        [InlineData(eAlarmType.AO, 15.0, 10.0, 20.0, false, EnumAlarmState.OnlyOverMe)]
        [InlineData(eAlarmType.AO, 25.0, 10.0, 20.0, false, EnumAlarmState.OutOfRange)]
        [InlineData(eAlarmType.AO, 25.0, 10.0, null, false, EnumAlarmState.OnlyOverMe)]
        [InlineData(eAlarmType.AO, 12.0, 10.0, 5.0, true, EnumAlarmState.NoAlarm)]
        [InlineData(eAlarmType.AO, 7.0, 10.0, 5.0, true, EnumAlarmState.OnlyOverMe)]
        [InlineData(eAlarmType.AO, 3.0, 10.0, 5.0, true, EnumAlarmState.OutOfRange)]
        [InlineData(eAlarmType.APS, 2.0, 3.0, null, false, EnumAlarmState.NoAlarm)]
        [InlineData(eAlarmType.APS, 3.0, 3.0, null, false, EnumAlarmState.OnlyOverMe)]
        [InlineData(eAlarmType.APS, -4.0, 3.0, null, true, EnumAlarmState.NoAlarm)]
        [InlineData(eAlarmType.APS, -3.0, 3.0, null, true, EnumAlarmState.OnlyOverMe)]
        [InlineData(eAlarmType.AG, null, null, null, false, EnumAlarmState.NoConfig)]
        [InlineData(eAlarmType.AG, null, 5.0, null, false, EnumAlarmState.NoAlarm)]
        public void CalculateState_ComparesTheReadingWithItsThreshold(eAlarmType type, double? value, double? config, double? configAG, bool falling, EnumAlarmState expected)
        {
            Assert.Equal(expected, MeasureDataHelper.CalculateState(type, value, config, configAG, falling));
        }

        [Fact]
        public void CalculateState_RejectsUW()
        {
            // UW is not computed from a reading, so it is expected to throw here.
            Assert.Throws<NotSupportedException>(() => MeasureDataHelper.CalculateState(eAlarmType.UW, 1, 1, 1, false));
        }

        [Theory]
        [InlineData(EnumAlarmState.OnlyOverMe, EnumLockControlState.Lock, EnumSwitchingOffType.UW1, EnumSwitchingOffControl.Control, EnumAlarmState.OnlyOverMe, EnumAlarmState.NoConfig)]
        [InlineData(EnumAlarmState.OnlyOverMe, EnumLockControlState.None, EnumSwitchingOffType.UW2, EnumSwitchingOffControl.Deficien, null, EnumAlarmState.OnlyOverMe)]
        [InlineData(EnumAlarmState.OutOfRange, EnumLockControlState.None, EnumSwitchingOffType.UW2, EnumSwitchingOffControl.Control, null, EnumAlarmState.OutOfRange)]
        [InlineData(EnumAlarmState.NoAlarm, EnumLockControlState.Lock, EnumSwitchingOffType.UW2, EnumSwitchingOffControl.Control, EnumAlarmState.NoAlarm, EnumAlarmState.NoAlarm)]
        [InlineData(EnumAlarmState.NoAlarm, EnumLockControlState.Lock, EnumSwitchingOffType.UW2, EnumSwitchingOffControl.Control, EnumAlarmState.OnlyOverMe, EnumAlarmState.OnlyOverMe)]
        [InlineData(EnumAlarmState.NoAlarm, EnumLockControlState.Unlock, EnumSwitchingOffType.UW2, EnumSwitchingOffControl.Control, EnumAlarmState.OnlyOverMe, EnumAlarmState.OnlyOverMe)]
        [InlineData(EnumAlarmState.NoAlarm, EnumLockControlState.None, EnumSwitchingOffType.UW2, EnumSwitchingOffControl.Control, EnumAlarmState.OnlyOverMe, EnumAlarmState.NoAlarm)]
        public void CalculateStateUW_FollowsAGAndTheLock(EnumAlarmState ag, EnumLockControlState lockState, EnumSwitchingOffType type, EnumSwitchingOffControl control, EnumAlarmState? oldUW, EnumAlarmState expected)
        {
            // With UW1 and a lock, the state is NoConfig. With Deficien, or with an AG alarm, the
            // AG state passes straight through. When AG has cleared, a Lock or Unlock state keeps
            // the old UW state, while None drops it to NoAlarm.
            Assert.Equal(expected, MeasureDataHelper.CalculateStateUW(ag, lockState, type, control, oldUW));
        }

        [Theory]
        [InlineData(EnumAlarmState.OnlyOverMe, EnumSwitchingOffType.UW1, EnumSwitchingOffControl.Control, null, EnumLockControlState.None)]
        [InlineData(EnumAlarmState.OnlyOverMe, EnumSwitchingOffType.UW2, EnumSwitchingOffControl.Control, EnumLockControlState.None, EnumLockControlState.Lock)]
        [InlineData(EnumAlarmState.NoAlarm, EnumSwitchingOffType.UW2, EnumSwitchingOffControl.Control, EnumLockControlState.Lock, EnumLockControlState.Unlock)]
        [InlineData(EnumAlarmState.NoAlarm, EnumSwitchingOffType.UW2, EnumSwitchingOffControl.Control, null, EnumLockControlState.None)]
        [InlineData(EnumAlarmState.OutOfRange, EnumSwitchingOffType.UW2, EnumSwitchingOffControl.Deficien, null, EnumLockControlState.Lock)]
        [InlineData(EnumAlarmState.NoAlarm, EnumSwitchingOffType.UW2, EnumSwitchingOffControl.Deficien, EnumLockControlState.Lock, EnumLockControlState.None)]
        public void CalculateStateLock_LocksOnAlarm(EnumAlarmState? alarm, EnumSwitchingOffType type, EnumSwitchingOffControl control, EnumLockControlState? oldState, EnumLockControlState expected)
        {
            // With UW2 and Control, an alarm locks, and clearing after a lock gives Unlock before
            // None. With Deficien, an alarm also locks, but clearing goes straight to None. UW1
            // never locks.
            Assert.Equal(expected, MeasureDataHelper.CalculateStateLock(alarm, type, control, oldState));
        }
    }
}
