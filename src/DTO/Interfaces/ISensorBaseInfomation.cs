/*
 * Adds range, medium, the AO, AG and APS readings, TimeReader and the switch-off settings on top
 * of the members it inherits.
 */
using DTO.Enums;

namespace DTO.Interfaces
{
    public interface ISensorBaseInfomation : ISensorBaseValue, ISensorCore
    {
        string Range { get; set; }
        string Medium { get; set; }
        double? AO { get; set; }
        double? AG { get; set; }
        double? APS { get; set; }
        int? TimeReader { get; set; }
        EnumSwitchingOffType? SwitchingOffType { get; set; }
        EnumSwitchingOffControl? SwitchingOffControl { get; set; }
    }
}
