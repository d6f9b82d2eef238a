/*
 * Status, alarm and output text for a sensor, separate from ISensorCore. AG_ACtive, AO_ACtive and
 * IsOff are read-only, so implementers must derive or store them.
 */
using System;

namespace DTO.Interfaces
{
    public interface ISensorMoreInfomation
    {
        string Status { get; set; }
        string DescriptionOfAlarmReceiver { get; set; }
        string SwitchedOfElectricEqipment { get; set; }
        string PA_AGChannels { get; set; }
        string PA_AOChannels { get; set; }
        string Remarks { get; set; }
        string OutputsAlarms { get; set; }
        /// <summary>
        /// Nullable, so an unknown update time stays null.
        /// </summary>
        DateTime? UpdateTime { get; set; }
        string AG_ACtive { get; }
        string AO_ACtive { get; }
        bool? IsOff { get; }
    }
}
