using DTO.Enums;
using System;

namespace DTO.Interfaces
{
    /// <summary>
    /// Live sensor values. The alarm fields may be null, which HasAlarm treats as no alarm.
    /// </summary>
    public interface ISensorBaseValue: ISensorCore
    {
        double? APSValue { get; set; }
        double? Value { get; set; }
        string RawValue { get; set; }
        DateTime CreateTime { get; set; }
        EnumAlarmState? AO_Alarm { get; set; }
        EnumAlarmState? AG_Alarm { get; set; }
        EnumAlarmState? APS_Alarm { get; set; }
        EnumAlarmState? UW_Alarm { get; set; }
        EnumLockControlState? LockControlState1 { get; set; }
        EnumLockControlState? LockControlState2 { get; set; }
        EnumCalibMode? CalibMode { get; set; }
        EnumChartCase? ChartCase{ get; set; }
    }
}
