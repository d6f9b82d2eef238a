/*
 * Declares a sensor contract that inherits the ISensorInfomation fields and adds an identifier, a
 * nullable reading, three ISendorValue slots and two IControlDevice references.
 */
namespace DTO.Interfaces
{
    public interface ISensor : ISensorInfomation
    {
        string ID { get; set; }
        string NameDevice { get; set; }
        double? Value { get; set; }
        ISendorValue AO { get; set; }
        ISendorValue AG { get; set; }
        ISendorValue APS { get; set; }
        EnumTypeDevice? TypeDevice { get; set; }
        IControlDevice ControlDevice1 { get; set; }
        IControlDevice ControlDevice2 { get; set; }
    }
}
