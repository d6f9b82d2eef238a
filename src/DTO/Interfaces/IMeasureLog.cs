/*
 * Contract for a measurement log row. Unlike those of ISensorBaseValue, its four alarm states are
 * non-nullable, so an unset one is NoConfig (zero). HasAlarm reads only AG_Alarm and AO_Alarm.
 */
using System;
using DTO.Enums;

namespace DTO.Interfaces
{
    public interface IMeasureLog
    {
        Guid? IDDevice { get; set; }
        DateTime? CreateTime { get; set; }
        string Central { get; set; }
        string Position { get; set; }
        string RangeMedium { get; set; }
        double? AG { get; set; }
        double? AO { get; set; }
        Enums.EnumAlarmState AG_Alarm { get; set; }
        Enums.EnumAlarmState AO_Alarm { get; set; }
        Enums.EnumAlarmState APS_Alarm { get; set; }
        Enums.EnumAlarmState UW_Alarm { get; set; }
        string ControlTimeReader { get; set; }
        string RawValue { get; set; }
        string Detector { get; set; }
        string Area { get; set; }
    }
}
