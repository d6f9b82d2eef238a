/*
 * Cabinet control contract: a fixed name with settable nullable selection and alarm flags.
 */
namespace DTO.Interfaces.Cabinet
{
    public interface ICabinetControl
    {
        string Name { get; }
        bool? IsSelected { get; set; }
        bool? IsAlarming { get; set; }
    }
}
