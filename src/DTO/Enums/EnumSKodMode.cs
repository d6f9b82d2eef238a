/*
 * Four modes with Description labels, numbered from 1, so the zero default names none of them.
 */
using System.ComponentModel;

namespace DTO.Enums
{
    public enum EnumSKodMode
    {
        [Description("S Kod")]
        SKod = 1,
        [Description("X1")]
        X1 = 2,
        [Description("X2")]
        X2 = 3,
        [Description("E Kod")]
        EKod = 4
    }
}
