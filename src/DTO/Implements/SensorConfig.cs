/*
 * Mutable snapshot of one sensor: identity and descriptive text, configured AG, AO and APS values,
 * the latest reading with its alarm and lock states, and switching-off, calibration and chart
 * settings. The nullable alarm, lock and mode fields let "not yet known" differ from every enum
 * member. MeasureDataHelper's alarm tests treat a null alarm state as no alarm.
 */
using System;
using DTO.Enums;
using DTO.Interfaces;
using EnumAlarmState = DTO.Enums.EnumAlarmState;
using EnumLockControlState = DTO.Enums.EnumLockControlState;

namespace DTO.Implements
{
    public class SensorConfig : ISensorConfig
    {
        public string Name { get; set; }
        public string Position { get; set; }
        public Guid ID { get; set; }
        public string Central { get; set; }

        #region OtherInformation
        public string Group { get; set; }
        public double? Value { get; set; }
        public string Area { get; set; }
        public string DetectorDescription1 { get; set; }
        public string DetectorDescription2 { get; set; }
        public string DetectorDescription3{ get; set; }
        public string DetectorDescription4{ get; set; }
        public string Range{ get; set; }
        public string Detector { get; set; }
        public string DetectorDescription { get; set; }
        public string Status{ get; set; }
        public string DescriptionOfAlarmReceiver{ get; set; }
        public string SwitchedOfElectricEqipment{ get; set; }
        public string PA_AGChannels{ get; set; }
        public string PA_AOChannels{ get; set; }
        public string Remarks { get; set; }
        public string OutputsAlarms { get; set; }
        public DateTime? UpdateTime { get; set; }
        /// <summary>
        /// Yields "AG 5 Active" when AG is 5 and "AG Deactive" when AG is null, and AO_ACtive does
        /// the same for AO. The number is formatted with the current culture, so 2.5 may appear as
        /// "2,5".
        /// </summary>
        public string AG_ACtive => AG.HasValue ? $"AG {AG} Active" : "AG Deactive";
        public string AO_ACtive => AO.HasValue ? $"AO {AO} Active" : "AO Deactive";
        public bool? IsOff { get; set; }
        #endregion

        #region ISensorBaseValue
        public double? AO { get; set; }
        public double? AG { get; set; }
        public double? APS { get; set; }
        public string RawValue { get; set; }
        public double? APSValue { get; set; }
        /// <summary>
        /// CreateTime is non-nullable, so an unset one is DateTime.MinValue, while UpdateTime stays
        /// null until set.
        /// </summary>
        public DateTime CreateTime { get; set; }
        public int? TimeReader { get; set; }

        public EnumAlarmState? AO_Alarm { get; set; }
        public EnumAlarmState? AG_Alarm { get; set; }
        public EnumAlarmState? APS_Alarm { get; set; }
        public EnumAlarmState? UW_Alarm { get; set; }
        public EnumLockControlState? LockControlState1 { get; set; }
        public EnumLockControlState? LockControlState2 { get; set; }
        #endregion

        /// <summary>
        /// These two values select the branch in CalculateStateUW and CalculateStateLock, which
        /// take non-nullable arguments, so a null here must be resolved before calling them.
        /// </summary>
        public EnumSwitchingOffType? SwitchingOffType { get; set; }
        public EnumSwitchingOffControl? SwitchingOffControl { get; set; }
        public EnumCalibMode? CalibMode { get; set; }
        public EnumChartCase? ChartCase { get; set; }
    }
}
