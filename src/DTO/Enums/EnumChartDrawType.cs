/*
 * Three ways of drawing a chart; NormalChart, being zero, is the default value.
 */
namespace DTO.Enums
{
    public enum EnumChartDrawType
    {
        NormalChart = 0,
        HightChart = 1,
        ComplexChart = 2
    }
}
