/*
 * Hover contract with an area and four description strings. ISensorCore, listed directly and also
 * through ISensorDetectorConfig, gives one member set.
 */
namespace DTO.Interfaces
{
    public interface ISensorHoverInfomation : ISensorCore, ISensorDetectorConfig
    {
        string Area { get; set; }
        string DetectorDescription1 { get; set; }
        string DetectorDescription2 { get; set; }
        string DetectorDescription3 { get; set; }
        string DetectorDescription4 { get; set; }
    }
}
