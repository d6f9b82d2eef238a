/*
 * One-byte codes that PackageUdpComunicate wraps as single-byte packets; NotDefine is what it
 * decodes from any packet not one byte long.
 */
namespace DTO.Implements
{
    public enum EnumComunicate: byte
    {
        NotDefine = 0,
        SubcribeCallback = 1,
        SubcribeCallbackReplay = 2,
        SubcribeCallbackDuplicateReplay = 4,
        HasNewDataReplay = 8
    }
}
