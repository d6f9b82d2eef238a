/*
 * Two chart kinds, each carrying its display label in a Description attribute.
 */
using System.ComponentModel;

namespace DTO.Enums
{
    public enum EnumChartType
    {
        [Description("Đồ thị thường")]
        Default = 0,
        [Description("Đồ thị ngưỡng cao")]
        RightToLeft = 1
    }
}
