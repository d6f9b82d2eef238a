/*
 * Holds one sensor's settings, descriptive text, readings, alarm states and lock, switch-off,
 * calibration and chart settings as a single object. It implements several sensor interfaces, so
 * callers can pass the same instance around under a narrower view. Every property is a plain
 * auto-property with no validation, except two read-only strings built from other properties.
 * Nullable properties leave "not set" distinct from zero or false.
 */
using DTO.Enums;
using DTO.Interfaces;
using System;
using EnumAlarmState = DTO.Enums.EnumAlarmState;
using EnumLockControlState = DTO.Enums.EnumLockControlState;

namespace DTO.Implements
{
    public class SensorDTO  : ISensorConfig, ISensorBaseInfomation, ISensorBaseValue, ISensorMoreInfomation, ISensorHoverInfomation
    {
        public string Name { get; set; }
        public string Group { get; set; }
        public bool? IsOff { get; set; }
        public string Position { get; set; }
        public Guid ID { get; set; }
        public string Central { get; set; }
        public string Medium { get; set; }
        public double? Value { get; set; }
        public string Area { get; set; }
        public string DetectorDescription1 { get; set; }
        public string DetectorDescription2 { get; set; }
        public string DetectorDescription3 { get; set; }
        public string DetectorDescription4 { get; set; }
        public string Range { get; set; }
        public string Detector { get; set; }
        public string DetectorDescription { get; set; }
        public string Status { get; set; }
        public string DescriptionOfAlarmReceiver { get; set; }
        public string SwitchedOfElectricEqipment { get; set; }
        public string PA_AGChannels { get; set; }
        public string PA_AOChannels { get; set; }
        public string Remarks { get; set; }
        public string OutputsAlarms { get; set; }
        public DateTime? UpdateTime { get; set; }
        /// <summary>
        /// Rebuilt on every read from AG and Status, so it never goes stale. For example, AG = 20
        /// and Status = "Alarm" give "AG 20 Alarm". string.Format writes a null argument as empty,
        /// so a null AG gives "AG  Alarm" with two spaces.
        /// </summary>
        public string AG_ACtive { get => string.Format("AG {0} {1}", AG, Status); }
        /// <summary>
        /// Follows the same pattern with AO; a null Status leaves a trailing space, as in "AO 5 ".
        /// </summary>
        public string AO_ACtive { get => string.Format("AO {0} {1}", AO, Status); }
        public double? AO { get; set; }
        public double? AG { get; set; }
        public double? APS { get; set; }
        public string RawValue { get; set; }
        public double? APSValue { get; set; }
        /// <summary>
        /// Unlike UpdateTime, this is not nullable, so it reads as DateTime.MinValue until it is
        /// assigned.
        /// </summary>
        public DateTime CreateTime { get; set; }
        public int? TimeReader { get; set; }
        public EnumAlarmState? AO_Alarm { get; set; }
        public EnumAlarmState? AG_Alarm { get; set; }
        public EnumAlarmState? APS_Alarm { get; set; }
        public EnumAlarmState? UW_Alarm { get; set; }
        public EnumLockControlState? LockControlState1 { get; set; }
        public EnumLockControlState? LockControlState2 { get; set; }
        public EnumSwitchingOffType? SwitchingOffType { get; set; }
        public EnumSwitchingOffControl? SwitchingOffControl { get; set; }
        public EnumCalibMode? CalibMode { get; set; }
        public EnumChartCase? ChartCase { get; set; }
    }
}
