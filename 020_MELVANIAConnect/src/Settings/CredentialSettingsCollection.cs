/*
 * Reads and writes a sorted collection of credential settings as XML, including a password held in
 * SerializableSecureString. ReadXml reads DefaultId and hands each CredentialSettings element to
 * ReadXmlCredentialSettings, which fills one item field by field and inserts it with AddSorted.
 * WriteXml emits the same element names. The password serializer from CreatePasswordSerializer is
 * built once per read or write and reused for every item.
 */
using MELVANIA.Core.Collections;
using MELVANIA.Security;
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using System.Xml;
using System.Xml.Schema;
using System.Xml.Serialization;
using static MELVANIA.Xml.XmlReader;
using static MELVANIA.Xml.XmlWriter;

namespace MELVANIA.Connect.Settings
{
    public class CredentialSettingsCollection : SettingsCollectionBase<ICredentialSettings>, ICredentialSettingsCollection
    {
        private bool disposedValue;
        /// <summary>
        /// Guarded by disposedValue, so repeat calls do nothing. The items are disposed through
        /// Collection.Dispose only when disposing is true.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (!disposedValue)
            {
                if (disposing)
                {
                    Collection.Dispose(this);
                }

                base.Dispose(disposing);
                disposedValue = true;
            }
        }

        #region Constructors

        public CredentialSettingsCollection() : base()
        { }

        /// <summary>
        /// Takes CredentialSettingsId from the relation; a null provider or relation gives a null
        /// DefaultId.
        /// </summary>
        public CredentialSettingsCollection(IDefaultSettingsRelationProvider defaultSettingsRelationProvider) : this()
        {
            base.DefaultId = defaultSettingsRelationProvider?.DefaultSettingsRelation?.CredentialSettingsId;
        }

        public CredentialSettingsCollection(List<ICredentialSettings> list) : base(list)
        { }

        public CredentialSettingsCollection(IEnumerable<ICredentialSettings> collection) : base(collection)
        { }
        #endregion

        #region Methods
        protected override IComparer<ICredentialSettings> CreateComparer()
        {
            return new CredentialSettingsComparer();
        }

        public void Import(ICredentialSettingsCollection credentialSettingsItems, Converter<ICredentialSettings, ICredentialSettings> converter)
        {
            foreach (var cred in credentialSettingsItems)
            {
                ICredentialSettings item;
                if (cred is not null)
                {
                    item = cred;
                }
                else
                {
                    item = converter(cred);
                }
                Add(item);
            }
        }
        #endregion

        #region IXmlSerializable
        public System.Xml.Schema.XmlSchema GetSchema()
        {
            return null;
        }
        #region ReadXml
        public void ReadXml(XmlReader reader)
        {
            // IsEmptyElement must be read before Read moves past the start tag, and an empty
            // wrapper has no end tag to consume.
            bool isEmpty = reader.IsEmptyElement;
            reader.Read();
            if (isEmpty)
                return;

            // Built once here and passed down, rather than once for each CredentialSettings
            // element.
            XmlSerializer secureStringSerializer = CreatePasswordSerializer();
            string referenceElementName = GetReferenceElementName();

            while (reader.NodeType != XmlNodeType.EndElement)
            {
                switch (reader.Name)
                {
                    case "DefaultId":
                        DefaultId = reader.ReadElementString("DefaultId");
                        break;

                    case "CredentialSettings":
                        ReadXmlCredentialSettings(reader, referenceElementName, secureStringSerializer);
                        break;

                    default:
                        reader.Skip();
                        break;

                }
            }
            reader.ReadEndElement();
        }

        /// <summary>
        /// Child elements are matched by name in any order, and unknown ones are skipped. The item
        /// is added only after its end tag has been read.
        /// </summary>
        private void ReadXmlCredentialSettings(XmlReader reader, string referenceElementName, XmlSerializer secureStringSerializer)
        {
            ICredentialSettings credentialSettings = new CredentialSettings();
            reader.ReadStartElement("CredentialSettings");
            while (reader.NodeType != XmlNodeType.EndElement)
            {
                switch (reader.Name)
                {
                    case "Description":
                        credentialSettings.Description = reader.ReadElementString("Description");
                        break;

                    case "Id":
                        credentialSettings.Id = reader.ReadElementString("Id");
                        break;

                    case "Name":
                        // Unlike the other string fields, this reads the content without checking
                        // the element name; the switch has already checked it.
                        credentialSettings.Name = reader.ReadElementContentAsString();
                        break;

                    case "Password":
                        // The serializer consumes the whole Password element because
                        // CreatePasswordSerializer sets its root name to Password. With any other
                        // root name, Deserialize would throw here.
                        object passwordObject = secureStringSerializer.Deserialize(reader);
                        // The deserialized object is cast to SerializableSecureString and then
                        // converted to SecureString through that type's conversion.
                        credentialSettings.Password = (System.Security.SecureString)(SerializableSecureString)passwordObject;
                        break;

                    case "Source":
                        credentialSettings.Source = reader.ReadElementString("Source");
                        break;

                    case "CultureName":
                        credentialSettings.CultureName = reader.ReadElementString("CultureName");
                        break;

                    case "AutomaticConnect":
                        // Parses XML Schema booleans, so "true", "false", "1" and "0" are accepted
                        // and any other text throws.
                        credentialSettings.AutomaticConnect = reader.ReadElementContentAsBoolean();
                        break;

                    case "UseVpn":
                        credentialSettings.UseVpn = reader.ReadElementContentAsBoolean();
                        break;

                    case "References":
                        credentialSettings.References = reader.GetElementItemCollection(referenceElementName).ToList();
                        break;

                    case "ServiceName":
                        credentialSettings.ServiceName = reader.ReadElementString("ServiceName");
                        break;

                    default:
                        reader.Skip();
                        break;

                }
            }
            reader.ReadEndElement();
            AddSorted(credentialSettings);
        }

        #endregion

        #region WriteXml

        /// <summary>
        /// Writes only the content, because the caller writes the wrapper. Optional strings are
        /// left out when null or empty, while DefaultId, Description and Id are always written.
        /// </summary>
        public void WriteXml(XmlWriter writer)
        {
            XmlSerializer securePasswordSerializer = CreatePasswordSerializer();
            string referenceElementName = GetReferenceElementName();

            writer.WriteElementString("DefaultId", DefaultId);
            foreach (var credentialSettings in this)
            {
                writer.WriteStartElement("CredentialSettings");

                writer.WriteElementString("Description", credentialSettings.Description);
                writer.WriteElementString("Id", credentialSettings.Id);
                writer.WriteElementCollection(credentialSettings.References, "References", referenceElementName);

                writer.WriteXmlIfNotNullOrEmpty("Name", credentialSettings.Name);
                // A null or empty password writes no Password element at all.
                if (!MELVANIA.Security.SecureString.IsNullOrEmpty(credentialSettings.Password))
                {
                    // The wrapper is disposed as soon as it has been serialized.
                    using (SerializableSecureString serializableSecureString = new(credentialSettings.Password, false))
                    {
                        securePasswordSerializer.Serialize(writer, serializableSecureString);
                    }
                }
                writer.WriteXmlIfNotNullOrEmpty("Source", credentialSettings.Source);
                writer.WriteXmlIfNotNullOrEmpty("CultureName", credentialSettings.CultureName);
                // Booleans are always written, so they round-trip even when false.
                writer.WriteXml("AutomaticConnect", credentialSettings.AutomaticConnect);
                writer.WriteXml("UseVpn", credentialSettings.UseVpn);
                writer.WriteXmlIfNotNullOrEmpty("ServiceName", credentialSettings.ServiceName);
                writer.WriteEndElement();
            }
        }

        /// <summary>
        /// The root override names the element Password, matching the case in
        /// ReadXmlCredentialSettings. IsNullable lets a null value be written as an xsi:nil
        /// element.
        /// </summary>
        private XmlSerializer CreatePasswordSerializer()
        {
            XmlRootAttribute xroot = new XmlRootAttribute();
            xroot.ElementName = "Password";
            xroot.IsNullable = true;
            return new XmlSerializer(typeof(SerializableSecureString), xroot);
        }
        #endregion

        /// <summary>
        /// References here hold address ids, so the prefix names AddressSettings; the address
        /// collection does the reverse.
        /// </summary>
        protected override string GetReferenceElementName()
        {
            return "AddressSettings" + base.GetReferenceElementName();
        }
        #endregion
    }
}
