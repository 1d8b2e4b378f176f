using System.Collections.Generic;

namespace MELVANIA.Connect.Settings
{
    // Bridge: the settings collections call MELVANIA.Xml.XmlReader/XmlWriter's members as extension
    // methods (using static), but 012 declares them as Shared members of classes, not as extension
    // methods of modules. These forward to them; drop this file once 012's are extension methods.
    internal static class XmlReaderWriterExtensions
    {
        internal static IEnumerable<string> GetElementItemCollection(this System.Xml.XmlReader reader, string itemName)
            => MELVANIA.Xml.XmlReader.GetElementItemCollection(reader, itemName);

        internal static void WriteElementCollection(this System.Xml.XmlWriter writer, IEnumerable<string> items, string collectionName, string itemName)
            => MELVANIA.Xml.XmlWriter.WriteElementCollection(writer, items, collectionName, itemName);

        internal static void WriteXmlIfNotNullOrEmpty(this System.Xml.XmlWriter writer, string elementName, string value)
            => MELVANIA.Xml.XmlWriter.WriteXmlIfNotNullOrEmpty(writer, elementName, value);

        internal static void WriteXml(this System.Xml.XmlWriter writer, string elementName, bool value)
            => MELVANIA.Xml.XmlWriter.WriteXml(writer, elementName, value);
    }
}
