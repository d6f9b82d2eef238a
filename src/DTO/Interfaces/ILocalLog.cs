/*
 * Defines a local log record whose fields, readings and alarm flags included, are all strings;
 * BaseLocalLog implements it with plain auto-properties.
 */
namespace DTO.Interfaces
{
    public interface ILocalLog
    {
        /// <summary>
        /// Stored as text, so its date format is set by whoever writes it.
        /// </summary>
        string CreateTime { get; set; }
        string Local { get; set; }
        string Sensor { get; set; }
        string DisplayName { get; set; }
        string AG { get; set; }
        string AG_Alarm { get; set; }
        string AO { get; set; }
        string AO_Alarm { get; set; }
        string Control { get; set; }
        string ControlAlarm { get; set; }
        string Value { get; set; }
        string Detector { get; set; }
        string Area { get; set; }
    }
}
