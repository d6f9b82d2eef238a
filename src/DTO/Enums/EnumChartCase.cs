namespace DTO.Enums
{
    /// <summary>
    /// Values are grouped by tens, one group per category.
    /// </summary>
    public enum EnumChartCase
    {
        NULL = 0,
        // Lỗi
        ExceptionFromIMSAT = 10,
        ExceptionFromSystem = 11,
        NoFormula = 12,
        // Checking
        CalibNoAlarm = 20,
        CalibWithAlarm = 21,
        // Mure level
        HighLevel = 30,
        // No Problem
        Normal = 40,
        // Off
        OFF = 50,
        // Calib Request
        CalibRequesting = 60,
        CalibRequested = 61,
        CalibStart = 62,
        // S Kod Case
        SKodMode = 70
    }
}
