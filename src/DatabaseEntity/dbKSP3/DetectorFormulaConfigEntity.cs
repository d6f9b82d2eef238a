namespace DatabaseEntity.dbKSP3
{
    /// <summary>
    /// One formula row of a detector: the range of readings it covers, and how a reading in it is
    /// shown. FormulaType holds an EnumFormulaType number and ChartType an EnumChartType number.
    /// </summary>
    public class DetectorFormulaConfigEntity
    {
        public int? FromValue { get; set; }
        public int? ToValue { get; set; }
        public int? FormulaType { get; set; }
        public int? ChartType { get; set; }
        public string FormulaOfValue { get; set; }
    }
}
