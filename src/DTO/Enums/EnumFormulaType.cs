/*
 * Five formula entry kinds, each with a Description display label; Formula is zero, so an unset
 * field holds Formula.
 */
using System.ComponentModel;

namespace DTO.Enums
{
    public enum EnumFormulaType
    {
        [Description("Công thức")]
        Formula = 0,
        [Description("Gán giá trị")]
        FixValue = 1,
        [Description("Hệ thống xử lí")]
        HandleBySystem = 2,
        [Description("Nhãn")]
        Label = 3,
        [Description("Biểu tượng")]
        Icon = 4
    }
}
