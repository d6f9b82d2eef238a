/*
 * Latest-reading contract extending ISensorCore: values, raw text, time, nullable alarm and lock
 * states, and calibration and chart modes. MeasureDataHelper's HasAlarm and MaxAlarm read only
 * AG_Alarm and AO_Alarm, treating null as no alarm.
 */
using DTO.Enums;
using System;

namespace DTO.Interfaces
{
    public interface ISensorBaseValue: ISensorCore
    {
        double? APSValue { get; set; }
        double? Value { get; set; }
        string RawValue { get; set; }
        DateTime CreateTime { get; set; }
        Enums.EnumAlarmState? AO_Alarm { get; set; }
        Enums.EnumAlarmState? AG_Alarm { get; set; }
        Enums.EnumAlarmState? APS_Alarm { get; set; }
        Enums.EnumAlarmState? UW_Alarm { get; set; }
        Enums.EnumLockControlState? LockControlState1 { get; set; }
        Enums.EnumLockControlState? LockControlState2 { get; set; }
        EnumCalibMode? CalibMode { get; set; }
        EnumChartCase? ChartCase{ get; set; }
    }
}
