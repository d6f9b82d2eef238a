namespace DTO.Enums
{
    /// <summary>
    /// Each member is a distinct bit; NoConfig is zero, so it sets no bit.
    /// </summary>
    public enum eAlarmState
    {
        NoConfig    = 0b0000_0000, //Nincs alarm konfig
        NoAlarm     = 0b0000_0001, //Konfigurálva, de nincs túllépés
        OnlyOverMe  = 0b0000_0010, //Közepes feletti hiba van, CDR OUT SPEC figyelmeztetés
        OutOfRange  = 0b0000_0100, //Konfigurált min-max alatti vagy feletti hiba van
    }
}
