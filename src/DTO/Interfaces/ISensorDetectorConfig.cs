/*
 * Adds detector, group and range text on top of the core sensor identity.
 */
namespace DTO.Interfaces
{
    public interface ISensorDetectorConfig : ISensorCore
    {
        string Detector { get; set; }
        string Group { get; set; }
        string Range { get; set; }
    }
}
