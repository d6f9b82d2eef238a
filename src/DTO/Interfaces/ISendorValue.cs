/*
 * Read-only view of one alarm's state, type, configured value and measured value.
 */
using DTO.Enums;

namespace DTO.Interfaces
{
    public interface ISendorValue
    {
        eAlarmState AlarmState { get; }
        eAlarmType AlarmType { get; }
        double? ConfigValue { get; }
        double? Value { get; }
    }
}
