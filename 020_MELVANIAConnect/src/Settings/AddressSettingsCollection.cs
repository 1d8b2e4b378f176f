/*
 * Reads and writes a sorted collection of address settings as XML, and can take its default id
 * from a default settings relation. ReadXml steps over the wrapper element, reads DefaultId and
 * hands each AddressSettings element to ReadXmlAddressSettings, which builds one item and inserts
 * it with AddSorted. WriteXml emits the same element names. Both directions name the items inside
 * References through GetReferenceElementName, so reading and writing stay matched.
 */
using System.Collections.Generic;
using System.Linq;
using System.Xml;
using System.Xml.Schema;
using System.Xml.Serialization;
using static MELVANIA.Xml.XmlReader;
using static MELVANIA.Xml.XmlWriter;

namespace MELVANIA.Connect.Settings
{
    public class AddressSettingsCollection : SettingsCollectionBase<IAddressSettings>, IAddressSettingsCollection
    {
        #region Constructors

        public AddressSettingsCollection() : base()
        { }

        /// <summary>
        /// The default id comes from the relation's AddressSettingsId; when the provider or its
        /// relation is null, DefaultId is set to null.
        /// </summary>
        public AddressSettingsCollection(IDefaultSettingsRelationProvider defaultSettingsRelationProvider) : this()
        {
            base.DefaultId = defaultSettingsRelationProvider?.DefaultSettingsRelation?.AddressSettingsId;
        }

        public AddressSettingsCollection(List<IAddressSettings> list) : base(list)
        { }

        public AddressSettingsCollection(IEnumerable<IAddressSettings> collection) : base(collection)
        { }
        #endregion

        protected override IComparer<IAddressSettings> CreateComparer()
        {
            return new AddressSettingsComparer();
        }

        #region IXmlSerializable
        public System.Xml.Schema.XmlSchema GetSchema()
        {
            return null;
        }
        #region ReadXml
        public void ReadXml(XmlReader reader)
        {
            // IsEmptyElement has to be read before Read moves past the start tag. An empty wrapper
            // such as <X/> has no end tag, so returning here avoids the ReadEndElement below.
            bool isEmpty = reader.IsEmptyElement;
            reader.Read();
            if (isEmpty)
                return;

            string referenceElementName = GetReferenceElementName();

            // Each branch consumes a whole element, and Skip consumes unknown elements and other
            // nodes, so every pass advances until the wrapper's end tag is reached.
            while (reader.NodeType != XmlNodeType.EndElement)
            {
                switch (reader.Name)
                {
                    case "DefaultId":
                        DefaultId = reader.ReadElementString("DefaultId");
                        break;

                    case "AddressSettings":
                        ReadXmlAddressSettings(reader, referenceElementName);
                        break;

                    default:
                        reader.Skip();
                        break;

                }
            }
            reader.ReadEndElement();
        }

        /// <summary>
        /// Child elements are matched by name, so their order in the XML does not matter; WriteXml
        /// puts References before Address, and this still reads both.
        /// </summary>
        public void ReadXmlAddressSettings(XmlReader reader, string referenceElementName)
        {
            IAddressSettings addressSettings = new AddressSettings();
            reader.ReadStartElement("AddressSettings");

            while (reader.NodeType != XmlNodeType.EndElement)
            {
                switch (reader.Name)
                {
                    case "Description":
                        addressSettings.Description = reader.ReadElementString("Description");
                        break;

                    case "Id":
                        addressSettings.Id = reader.ReadElementString("Id");
                        break;

                    case "Address":
                        addressSettings.Address = reader.ReadElementString("Address");
                        break;

                    case "References":
                        addressSettings.References = reader.GetElementItemCollection(referenceElementName).ToList();
                        break;
                    default:
                        reader.Skip();
                        break;

                }
            }
            reader.ReadEndElement();
            // The item is added only after its end tag has been consumed, so a read that throws
            // part-way adds nothing for that element.
            AddSorted(addressSettings);
        }

        #endregion

        #region WriteXml
        /// <summary>
        /// Writes only the content, because the caller writes the enclosing element, just as
        /// ReadXml steps over it itself. A null DefaultId is written as an empty element and reads
        /// back as an empty string.
        /// </summary>
        public void WriteXml(XmlWriter writer)
        {
            string referenceElementName = GetReferenceElementName();
            writer.WriteElementString("DefaultId", DefaultId);
            foreach (var addressSetting in this)
            {
                writer.WriteStartElement("AddressSettings");

                writer.WriteElementString("Description", addressSetting.Description);
                writer.WriteElementString("Id", addressSetting.Id);
                writer.WriteElementCollection(addressSetting.References, "References", referenceElementName);

                writer.WriteElementString("Address", addressSetting.Address);
                writer.WriteEndElement();
            }
        }
        #endregion
        #endregion

        /// <summary>
        /// The prefix names the other collection's item type because References here hold
        /// credential ids; CredentialSettingsCollection uses AddressSettings the same way.
        /// </summary>
        protected override string GetReferenceElementName()
        {
            return "CredentialSettings" + base.GetReferenceElementName();
        }
    }
}
