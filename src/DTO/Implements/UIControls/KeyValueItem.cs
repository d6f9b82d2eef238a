/*
 * Generic pairing of a key with display text; From builds one in a single call, the same as an
 * object initializer.
 */
namespace DTO.Implements.UIControls
{
    public class KeyValueItem<TKey>
    {
        public TKey Key { get; set; }

        public string Value { get; set; }

        public static KeyValueItem<TKey> From(TKey key, string value)
        {
            return new KeyValueItem<TKey>() {Key = key, Value = value};
        }
    }
}
