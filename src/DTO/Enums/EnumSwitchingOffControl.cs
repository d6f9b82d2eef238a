/*
 * Byte switching-off control modes with no zero member; under UW2, MeasureDataHelper throws on any
 * unnamed value.
 */
namespace DTO.Enums
{
    public enum EnumSwitchingOffControl : byte
    {
        Deficien = 1,
        Control = 2
    }
}
