namespace DatabaseEntity.dbKSP3
{
    /// <summary>
    /// One live reading of a sensor; the alarm fields hold EnumAlarmState numbers.
    /// </summary>
    public class MeasureDataEntity
    {
        public string RawValue { get; set; }
        public double? Value { get; set; }
        public int? AG_Alarm { get; set; }
        public int? AO_Alarm { get; set; }
    }
}
