/*
 * Contract for a device with an optional level and a lock state.
 */
using DTO.Enums;

namespace DTO.Interfaces
{
    public interface IControlDevice
    {
        int? Level { get; set; }
        EnumLockControlState LockControlState { get; set; }
    }
}
