namespace DatabaseEntity.dbKSP3
{
    /// <summary>
    /// One alarm output of a sensor, kept as JSON in its OutputsAlarms text.
    /// </summary>
    public class OutputsAlarmConfig
    {
    }
}
