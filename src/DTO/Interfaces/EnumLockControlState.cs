namespace DTO.Interfaces
{
    /// <summary>
    /// None is the default value zero, so an unset state means neither lock nor unlock.
    /// </summary>
    public enum EnumLockControlState
    {
        /// <summary>
        /// Нет
        /// </summary>
        None,
        /// <summary>
        /// Блокировка
        /// </summary>
        Lock,
        /// <summary>
        /// Разблокировка
        /// </summary>
        Unlock,

    }
}
