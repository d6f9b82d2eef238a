using System.Collections.Generic;
using System.Linq;

namespace ClassHelper
{
    public static class CheckingObjectHelper
    {
        /// <summary>
        /// True when items is not null and holds at least one item.
        /// </summary>
        public static bool HasItem<T>(IEnumerable<T> items) => items != null && items.Any();
    }
}
