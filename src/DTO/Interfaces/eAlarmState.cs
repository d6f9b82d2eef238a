/*
 * Alarm states numbered from zero; OutOfRange is pinned to 4, so no member has value 3.
 */
namespace DTO.Interfaces
{
    public enum eAlarmState
    {
        NoConfig,

        NoAlarm,

        OnlyOverMe,

        OutOfRange = 4
    }
}
