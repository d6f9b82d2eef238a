/*
 * Combines the five sensor contracts into one display type and adds a read-only device name.
 */
namespace DTO.Interfaces
{
    public interface ISensorFullDisplay
        : ISensorConfig, ISensorBaseInfomation, ISensorCore, ISensorMoreInfomation, ISensorHoverInfomation
    {
        string NameDevice { get;}
    }
}
