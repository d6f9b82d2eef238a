using System;
using System.Text.Json;

namespace ClassHelper
{
    public static class ConvertHelper
    {
        /// <summary>
        /// For an enum type, gives the member with the value's number. A value that cannot be
        /// converted gives defaultValue.
        /// </summary>
        public static T CastTo<T>(object value, T defaultValue)
        {
            try
            {
                if (typeof(T).IsEnum)
                    return (T) Enum.ToObject(typeof(T), value);
                return (T) Convert.ChangeType(value, typeof(T));
            }
            catch (Exception)
            {
                return defaultValue;
            }
        }

        public static string ToJson(object value, bool indented) =>
            JsonSerializer.Serialize(value, new JsonSerializerOptions { WriteIndented = indented });

        public static T FromJson<T>(string json) => JsonSerializer.Deserialize<T>(json);
    }
}
