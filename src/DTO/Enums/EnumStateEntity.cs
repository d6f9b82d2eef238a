/*
 * Active or inactive flag; InActive is zero, so the default value is InActive.
 */
namespace DTO.Enums
{
    public enum EnumStateEntity
    {
        Active = 1,
        InActive = 0
    }
}
