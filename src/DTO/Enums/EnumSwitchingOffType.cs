/*
 * UW1 or UW2 switching-off type; the unnamed zero default makes MeasureDataHelper's UW and lock
 * calculations throw.
 */
using System.ComponentModel;

namespace DTO.Enums
{
    public enum EnumSwitchingOffType : byte
    {
        [Description("UW-1")]
        UW1 = 1,
        [Description("UW-2")]
        UW2 = 2
    }
}
