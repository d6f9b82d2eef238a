/*
 * Derives alarm and lock states from sensor readings and switching-off settings, and turns them
 * into "1"/"0" flags. Every alarm test goes through HasAlarm, which counts a state as an alarm
 * when its numeric value is at least OnlyOverMe (2): NoConfig, NoAlarm and null do not count,
 * while OnlyOverMe and OutOfRange do. CalculateState compares an AG, AO or APS value with its
 * limits, CalculateStateUW derives UW from the AG state, and CalculateStateLock derives the lock
 * state. Nothing is stored; the caller passes previous UW and lock states back in.
 */
using System;
using System.Linq;
using DatabaseEntity.dbKSP3;
using DTO.Enums;
using DTO.Interfaces;
using EnumAlarmState = DTO.Enums.EnumAlarmState;
using EnumLockControlState = DTO.Enums.EnumLockControlState;
using eAlarmType = DTO.Enums.eAlarmType;

namespace DTO.ModelHelpers
{
    public static class MeasureDataHelper
    {
        public const string ON = "1";
        public const string OFF = "0";

        /// <summary>
        /// Only AG_Alarm and AO_Alarm are tested; APS_Alarm and UW_Alarm are ignored. A null value
        /// yields two nulls and so false.
        /// </summary>
        public static bool HasAlarm(this ISensorBaseValue measureDataEntity) =>
            HasAlarm(new int?[]
                {
                    (int?) measureDataEntity?.AG_Alarm,
                    (int?) measureDataEntity?.AO_Alarm
                });

        public static bool HasAlarm(this IMeasureLog measureDataEntity) =>
            HasAlarm(new int?[]
                {
                    (int?) measureDataEntity?.AG_Alarm,
                    (int?) measureDataEntity?.AO_Alarm
                });

        public static bool HasAlarm(this MeasureDataEntity measureDataEntity) =>
            HasAlarm(new[]
                {
                    measureDataEntity?.AG_Alarm,
                    measureDataEntity?.AO_Alarm
                });

        /// <summary>
        /// True when at least one code is 2 or more. A null or empty array gives false. A null
        /// element never matches, because a lifted comparison with null is false: {null, 1} gives
        /// false and {1, 4} gives true.
        /// </summary>
        public static bool HasAlarm(params int?[] AG_AO_alarms)
        {
            // The test relies on numeric order: a new EnumAlarmState member valued 2 or more would
            // count as an alarm, and one below 2 would not.
            const int min = (int) EnumAlarmState.OnlyOverMe;
            return AG_AO_alarms != null && AG_AO_alarms.Any(x => x >= min);
        }

        /// <summary>
        /// Casts each state to its code and reuses HasAlarm; a lone null state gives false, but a
        /// null array throws ArgumentNullException from Select instead of returning false.
        /// </summary>
        public static bool HasAlarmState(params EnumAlarmState?[] alarmStates) =>
            HasAlarm(
                alarmStates
                    .Select(q => (int?) q)
                    .ToArray()
            );

        /// <summary>
        /// The extension forms forward the entity's AG and AO codes; a null entity gives null.
        /// </summary>
        public static Tuple<string, int> MaxAlarm(this ISensorBaseValue measureDataEntity) =>
            MaxAlarm((int?) measureDataEntity?.AG_Alarm, (int?) measureDataEntity?.AO_Alarm);

        public static Tuple<string, int> MaxAlarm(this MeasureDataEntity measureDataEntity) =>
            MaxAlarm(measureDataEntity?.AG_Alarm, measureDataEntity?.AO_Alarm);

        /// <summary>
        /// Returns null when neither code alarms, otherwise ("AG", code) if AG alarms, else ("AO",
        /// code); sizes are not compared, so AG 2 with AO 4 gives ("AG", 2). ao_alarm.Value cannot
        /// throw, since reaching it means one code is at least 2 and AG's is not.
        /// </summary>
        public static Tuple<string, int> MaxAlarm(int? ag_alarm, int? ao_alarm)
        {
            if (!HasAlarm(ag_alarm, ao_alarm))
            {
                return null;
            }

            if (HasAlarm(ag_alarm))
            {
                return new Tuple<string, int>("AG", ag_alarm.Value);
            }

            return new Tuple<string, int>("AO", ao_alarm.Value);
        }

        /// <summary>
        /// GetAlarmHigh tests the UW code and GetAlarmLow the AO code; each gives "1" for a code of
        /// 2 or more and "0" otherwise, null included.
        /// </summary>
        public static string GetAlarmHigh(int? UW_Alarm) => HasAlarm(UW_Alarm) ? ON : OFF;

        public static string GetAlarmLow(int? AO_Alarm) => HasAlarm(AO_Alarm) ? ON : OFF;

        public static string GetAlarmAPS(int? APS_Alarm) => HasAlarm(APS_Alarm) ? ON : OFF;

        /// <summary>
        /// Gives 0 only when Off is true; false and null both give 1, so the nullable result is
        /// never null.
        /// </summary>
        public static int? GetControlDevice(bool? Off) => Off == true ? 0 : 1;

        public static string GetCalib(bool? isModeCalib) => isModeCalib == true ? ON : OFF;

        /// <summary>
        /// The checks run in a fixed order. UW throws. A null configValue then gives NoConfig even
        /// when value is null, and a null value gives NoAlarm. Only then does isAlarmDesc pick the
        /// direction. configAG is read only for AO.
        /// </summary>
        public static EnumAlarmState CalculateState(eAlarmType eAlarmType, double? value, double? configValue, double? configAG,
            bool isAlarmDesc)
        {
            if(eAlarmType == eAlarmType.UW)
            {
                throw new NotSupportedException($"CalculateState AlarmType={eAlarmType}. Please use CalculateStateUW");
            }

            if(configValue == null)
            {
                return EnumAlarmState.NoConfig;
            }

            if(value == null)
            {
                return EnumAlarmState.NoAlarm;
            }

            // Descending mode: a reading alarms once it falls to or below the limit, the limit
            // itself included. For AG with limit 19, value 20 gives NoAlarm and 19 gives
            // OnlyOverMe.
            if (isAlarmDesc)
            {
                switch(eAlarmType)
                {
                    case eAlarmType.AG:
                        if (value > configValue)
                        {
                            return EnumAlarmState.NoAlarm;
                        }
                        else
                        {
                            return EnumAlarmState.OnlyOverMe;
                        }
                    // AO has a second, lower step at configAG. With configValue 20 and configAG
                    // 17, value 18 gives OnlyOverMe and 17 gives OutOfRange; without configAG, it
                    // stops at OnlyOverMe.
                    case eAlarmType.AO:
                        if (value > configValue)
                        {
                            return EnumAlarmState.NoAlarm;
                        }
                        else if (configAG == null || value > configAG)
                        {
                            return EnumAlarmState.OnlyOverMe;
                        }
                        else
                        {
                            return EnumAlarmState.OutOfRange;
                        }
                    // APS is compared here with the negated limit: with configValue 5, only values
                    // below -5 are free of alarm, so -5 and 0 give OnlyOverMe.
                    case eAlarmType.APS:
                        if (value < configValue * -1)
                        {
                            return EnumAlarmState.NoAlarm;
                        }
                        else
                        {
                            return EnumAlarmState.OnlyOverMe;
                        }
                    default:
                        throw new NotSupportedException($"AlarmType={eAlarmType}");
                }
            }
            // Ascending mode: a reading alarms once it reaches or passes the limit. For AG with
            // limit 50, 49 gives NoAlarm and 50 gives OnlyOverMe. For AO with configValue 20 and
            // configAG 30, 25 gives OnlyOverMe and 30 gives OutOfRange.
            switch(eAlarmType)
            {
                case eAlarmType.AG:
                    if (value < configValue)
                    {
                        return EnumAlarmState.NoAlarm;
                    }
                    else
                    {
                        return EnumAlarmState.OnlyOverMe;
                    }
                case eAlarmType.AO:
                    if (value < configValue)
                    {
                        return EnumAlarmState.NoAlarm;
                    }
                    else if (configAG == null || value < configAG)
                    {
                        return EnumAlarmState.OnlyOverMe;
                    }
                    else
                    {
                        return EnumAlarmState.OutOfRange;
                    }
                // Unlike the descending branch, APS uses configValue unnegated here.
                case eAlarmType.APS:
                    if (value < configValue)
                    {
                        return EnumAlarmState.NoAlarm;
                    }
                    else
                    {
                        return EnumAlarmState.OnlyOverMe;
                    }
                default:
                    throw new NotSupportedException($"AlarmType={eAlarmType}");
            }
        }

        /// <summary>
        /// UW1 always gives NoConfig. Under UW2, Deficien mirrors the AG state, and Control also
        /// mirrors an alarming AG state. Once AG clears under Control, UW stays clear if the old UW
        /// was not alarming (null included). Otherwise the lock state decides the result. Any
        /// unnamed enum value throws NotSupportedException.
        /// </summary>
        public static EnumAlarmState CalculateStateUW(EnumAlarmState currentStateAG, EnumLockControlState enumLockControl1,
            EnumSwitchingOffType switchingOffType, EnumSwitchingOffControl switchingOffControl,
            EnumAlarmState? oldValueUW)
        {
            switch (switchingOffType)
            {
                case EnumSwitchingOffType.UW1:
                    return EnumAlarmState.NoConfig;
                case EnumSwitchingOffType.UW2:
                    {
                        switch (switchingOffControl)
                        {
                            case EnumSwitchingOffControl.Deficien:
                                return currentStateAG;
                            case EnumSwitchingOffControl.Control:
                                {
                                    if(HasAlarmState(currentStateAG))
                                    {
                                        return currentStateAG;
                                    }
                                    else if(!HasAlarmState(oldValueUW))
                                    {
                                        return EnumAlarmState.NoAlarm;
                                    }

                                    // Reached only when AG is clear and the old UW was alarming:
                                    // Lock or Unlock keep the alarm, and only None clears it. A
                                    // held alarm is always reported as OnlyOverMe, so AG NoAlarm,
                                    // old UW OutOfRange and lock Unlock give OnlyOverMe.
                                    switch (enumLockControl1)
                                    {
                                        case EnumLockControlState.None:
                                            {
                                                return EnumAlarmState.NoAlarm;
                                            }
                                        case EnumLockControlState.Lock:
                                        case EnumLockControlState.Unlock:
                                            {
                                                return EnumAlarmState.OnlyOverMe;
                                            }
                                        default:
                                            throw new NotSupportedException($"enumLockControl1={enumLockControl1}");
                                    }
                                }
                            default:
                                throw new NotSupportedException($"switchingOffControl={switchingOffControl}");               
                        }
                    }
                default:
                    throw new NotSupportedException($"switchingOffType={switchingOffType}");
            }
        }

        /// <summary>
        /// UW1 always gives None. Under UW2, a null alarmState counts as no alarm. Deficien gives
        /// Lock during an alarm and None otherwise. Control gives Lock during an alarm; when it
        /// clears, Lock becomes Unlock, any other old state is kept, and null becomes None. From
        /// Lock or Unlock, Control never returns None: old Lock with no alarm gives Unlock, and a
        /// later call with old Unlock gives Unlock again.
        /// </summary>
        public static EnumLockControlState CalculateStateLock(EnumAlarmState? alarmState, EnumSwitchingOffType switchingOffType,
            EnumSwitchingOffControl switchingOffControl, EnumLockControlState? oldState)
        {
            switch (switchingOffType)
            {
                case EnumSwitchingOffType.UW1:
                    return EnumLockControlState.None;
                case EnumSwitchingOffType.UW2:
                    var hasAlarm = HasAlarmState(alarmState);
                    switch (switchingOffControl)
                    {
                        case EnumSwitchingOffControl.Deficien:
                            return hasAlarm ? EnumLockControlState.Lock : EnumLockControlState.None;
                        case EnumSwitchingOffControl.Control:
                            if (hasAlarm)
                            {
                                return EnumLockControlState.Lock;
                            }
                            else
                            {
                                return oldState == EnumLockControlState.Lock ?
                                    EnumLockControlState.Unlock : oldState.GetValueOrDefault();
                            }
                        default:
                            throw new NotSupportedException($"switchingOffControl = {switchingOffControl}");
                    }
                default:
                    throw new NotSupportedException($"switchingOffType = {switchingOffType}");
            }
        }

    }
}
