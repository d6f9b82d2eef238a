/*
 * Four alarm types; CalculateState handles AG, AO and APS and rejects UW.
 */
namespace DTO.Enums
{
    public enum eAlarmType
    {
        AG = 0,
        AO = 1,
        APS = 2,
        UW = 3
    }
}
