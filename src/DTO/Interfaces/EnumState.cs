/*
 * Alarm states use fixed numeric codes, and each device type's Description attribute holds its
 * display label, such as "UW-2".
 */
using System.ComponentModel;

namespace DTO.Interfaces
{
    public enum EnumAlarmState
    {
        None = 0,
        Over = 1,
        Unknow = 2,
        AG = 3,
        AO = 4,
        APS = 5,
        NoConfirm = 6,
        Over_AO = 7,
        APSPlus = 8,
    }

    public enum EnumTypeDevice
    {
        [Description("")]
        None,
        [Description("UW-2")]
        UW2 = 1,
    }
}
