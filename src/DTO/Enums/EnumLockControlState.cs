/*
 * Lock state of a control; None is zero, so it is the default value.
 */
namespace DTO.Enums
{
    public enum EnumLockControlState
    {
        None = 0,
        Lock = 1,
        Unlock = 2
    }
}
