namespace DatabaseEntity.dbKSP3
{
    /// <summary>
    /// A detector with its range.
    /// </summary>
    public class DetectorConfigEntity
    {
        public string ID { get; set; }
        public string Range { get; set; }
    }
}
