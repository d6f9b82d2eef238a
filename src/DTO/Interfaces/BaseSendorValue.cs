/*
 * Turns a sensor reading and its thresholds into an alarm state. SetValue records the type,
 * reading and main threshold, then delegates to the static CalculateState and stores and returns
 * its result. CalculateState checks for missing configuration first, then for a missing reading,
 * and only then compares the reading against thresholds chosen by alarm type.
 */
using System;

namespace DTO.Interfaces
{
    public class BaseSendorValue :ISendorValue
    {
        public eAlarmState AlarmState { get; set; }
        public eAlarmType AlarmType { get; set; }
        public double? ConfigValue { get; set; }
        public double? Value { get; set; }

        public eAlarmState SetValue(eAlarmType eAlarmType, double? value, double? configValue, double? configAG)
        {
            this.AlarmType = eAlarmType;
            this.Value = value;
            this.ConfigValue = configValue;
            this.AlarmState = CalculateState(eAlarmType, value, configValue, configAG);
            return this.AlarmState;
        }

        public static eAlarmState CalculateState(eAlarmType eAlarmType, double? value, double? configValue, double? configAG)
        {
            eAlarmState result;
            // UW is exempt here because it compares against configAG rather than configValue; a
            // null reading only counts once configuration is known.
            if (configValue == null && eAlarmType != eAlarmType.UW)
                result = eAlarmState.NoConfig;
            else if (value == null)
                result = eAlarmState.NoAlarm;
            else
                switch (eAlarmType)
                {
                    case eAlarmType.AG:
                        result = (value < configValue) ? eAlarmState.NoAlarm : eAlarmState.OnlyOverMe;

                        break;
                    // With configValue 5 and configAG 10, a reading of 7 gives OnlyOverMe and 12
                    // gives OutOfRange; a null configAG never yields OutOfRange.
                    case eAlarmType.AO:
                        result = (value < configValue)
                            ? eAlarmState.NoAlarm
                             : ((configAG == null) || (value < configAG))
                                     ? eAlarmState.OnlyOverMe
                                    : eAlarmState.OutOfRange;
                        break;
                    case eAlarmType.APS:
                        result = (value < configValue) ? eAlarmState.NoAlarm : eAlarmState.OnlyOverMe;
                          break;
                    case eAlarmType.UW:
                        // A lifted comparison with a null configAG is false, so that case yields
                        // OnlyOverMe.
                        result = (value < configAG) ? eAlarmState.NoAlarm : eAlarmState.OnlyOverMe;
                        break;
                    default:
                        throw new NotSupportedException(string.Format("AlarmType={0}", eAlarmType));
                }
            return result;
        }
    }
}
