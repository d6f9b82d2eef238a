/*
 * Cabinet entry with a name and nullable selected and alarming flags, null meaning unset.
 */
namespace DTO.Interfaces.Cabinet
{
    public class CabinetControlDTO: ICabinetControl
    {
        public string Name { get; set; }
        public bool? IsSelected { get; set; }
        public bool? IsAlarming { get; set; }
    }
}
