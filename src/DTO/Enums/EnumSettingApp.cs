/*
 * Keys for three application settings, numbered 0 to 2.
 */
namespace DTO.Enums
{
    public enum EnumSettingApp
    {
        ChartSavedTime = 0,
        TimeBlockCalibRequest = 1,
        UserComments = 2
    }
}
