/*
 * Byte-sized calibration modes with Description labels; OnWithAlarm and OnNoAlarm share the label
 * "Kal.YES", so that text alone cannot tell them apart.
 */
using System.ComponentModel;

namespace DTO.Enums
{
    public enum EnumCalibMode : byte
    {
        [Description("")]
        None = 0,
        [Description("Kal.?")]
        Requesting = 1,
        [Description("Kal.OK")]
        Requested = 2,
        [Description("Kal.YES")]
        OnWithAlarm = 10,
        [Description("Kal.YES")]
        OnNoAlarm = 11,
        [Description("Kal.NO")]
        Blocking = 20
    }
}
