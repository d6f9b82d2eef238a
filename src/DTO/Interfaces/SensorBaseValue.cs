/*
 * Plain implementation of ISensorBaseValue holding one reading with its identity fields. Every
 * alarm, lock, calibration and chart field starts null, which HasAlarm and MaxAlarm read as no
 * alarm. CreateTime starts at DateTime.MinValue. Nothing is validated or derived; callers set
 * every field.
 */
using System;
using DTO.Enums;

namespace DTO.Interfaces
{
    public class SensorBaseValue : ISensorBaseValue
    {
        public double? APSValue { get; set; }
        public double? Value { get; set; }
        public string RawValue { get; set; }
        public DateTime CreateTime { get; set; }

        public Enums.EnumAlarmState? AO_Alarm { get; set; }
        public Enums.EnumAlarmState? AG_Alarm { get; set; }
        public Enums.EnumAlarmState? APS_Alarm { get; set; }
        public Enums.EnumAlarmState? UW_Alarm { get; set; }
        public Enums.EnumLockControlState? LockControlState1 { get; set; }
        public Enums.EnumLockControlState? LockControlState2 { get; set; }
        public EnumCalibMode? CalibMode { get; set; }
        public EnumChartCase? ChartCase { get; set; }
        public Guid ID { get; set; }
        public string Position { get; set; }
        public string Central { get; set; }
        public string Detector { get; set; }
    }
}
