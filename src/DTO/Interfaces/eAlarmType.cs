/*
 * Alarm kinds numbered in order from zero: AG 0, AO 1, APS 2, UW 3.
 */
namespace DTO.Interfaces
{
    public enum eAlarmType
    {
        AG = 0,


        AO,


        APS,


        UW
    }
}
