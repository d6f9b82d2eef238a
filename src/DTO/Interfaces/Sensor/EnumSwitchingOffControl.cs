namespace DTO.Interfaces.Sensor
{
    /// <summary>
    /// Values start at 1, so a zero byte matches no member.
    /// </summary>
    public enum EnumSwitchingOffControl : byte
    {
        /// <summary>
        /// Контроль недостачи
        /// </summary>
        Deficien = 1,
        /// <summary>
        /// Контроль превышения
        /// </summary>
        Control,

    }
}
