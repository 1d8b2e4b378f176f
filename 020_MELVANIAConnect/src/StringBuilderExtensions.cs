using System.Text;

namespace MELVANIA.Connect
{
    internal static class StringBuilderExtensions
    {
        /// <summary>
        /// Appends "key: value" like MELVANIA.StringBuilderExtensions.AppendKeyValue; with quoted the
        /// value stands in double quotes. A null value is written as "[NULL]", unquoted.
        /// </summary>
        internal static StringBuilder AppendKeyValue(this StringBuilder builder, string key, string value, bool quoted)
        {
            string text = value == null ? "[NULL]" : (quoted ? "\"" + value + "\"" : value);
            return builder.Append(key + MELVANIA.StringBuilderExtensions.DefaultKeyValueSeparator + text);
        }
    }
}
