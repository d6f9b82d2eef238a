using System.Collections.Generic;

namespace ClassHelper
{
    public static class TextFormatHelper
    {
        /// <summary>
        /// Formats with the current culture.
        /// </summary>
        public static string FormatNumber(this double value, string format) => value.ToString(format);

        /// <summary>
        /// A null value stays null.
        /// </summary>
        public static string FormatNumber(this double? value, string format) => value?.FormatNumber(format);

        public static string StringJoin(IEnumerable<object> items, string separator) => string.Join(separator, items);
    }
}
