using System.ComponentModel;

namespace DTO.Interfaces.Sensor
{
    /// <summary>
    /// Values start at 1; Description supplies the hyphenated display text, such as "UW-1" for UW1.
    /// </summary>
    public enum EnumSwitchingOffType : byte
    {
        /// <summary>
        /// Контроль недостачи
        /// </summary>
        [Description("UW-1")]
        UW1 = 1,

        /// <summary>
        /// Контроль превышения
        /// </summary>
        [Description("UW-2")]
        UW2,

    }
}
