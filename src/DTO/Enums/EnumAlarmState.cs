namespace DTO.Enums
{
    /// <summary>
    /// Values are ordered so that the check at or above OnlyOverMe means alarm.
    /// </summary>
    public enum EnumAlarmState
    {
        //Khong co cau hinh
        NoConfig = 0,
        //Khong co dau hieu bao dong
        NoAlarm = 1,
        //vuot chi tieu, minh tu vuot
        OnlyOverMe = 2,
        //Nguon khac lam vuon tu bao ngoai, minh xaysaACu ACu bien
        OutOfRange = 4
    }
}
