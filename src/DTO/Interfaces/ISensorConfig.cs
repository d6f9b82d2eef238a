/*
 * Combines five sensor interfaces into one configuration contract. ISensorCore is reached through
 * several of them, yet implementers supply its ID, Position and Central only once.
 */
using DTO.Enums;
using System;

namespace DTO.Interfaces
{
    public interface ISensorConfig : ISensorMoreInfomation, ISensorBaseValue, ISensorCore, ISensorDetectorConfig, ISensorHoverInfomation
    {
        String Name { get; set; }
        Double? AO { get; set; }
        Double? AG { get; set; }
        Double? APS { get; set; }
        Int32? TimeReader { get; set; }
        EnumSwitchingOffType? SwitchingOffType { get; set; }
        EnumSwitchingOffControl? SwitchingOffControl { get; set; }
    }
}
