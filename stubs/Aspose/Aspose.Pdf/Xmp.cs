// Stand-in for Aspose.PDF's XMP values and PDF/A extension schemas (the real library is not
// served): plain value objects, with the XML the schema parts are written as.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Security;

namespace Aspose.Pdf
{
    public enum XmpPdfAExtensionCategoryType { Internal, External }

    public class XmpValue
    {
        private readonly object _value;

        public XmpValue(string value) { _value = value; }
        public XmpValue(int value) { _value = value; }
        public XmpValue(double value) { _value = value; }
        public XmpValue(DateTime value) { _value = value; }
        public XmpValue(XmpValue[] values) { _value = values; }
        public XmpValue(KeyValuePair<string, XmpValue> namedValue) { _value = namedValue; }
        public XmpValue(KeyValuePair<string, XmpValue>[] namedValues) { _value = namedValues; }

        public bool IsString => _value is string;
        public bool IsInteger => _value is int;
        public bool IsDouble => _value is double;
        public bool IsDateTime => _value is DateTime;
        public bool IsArray => _value is XmpValue[];
        public bool IsNamedValue => _value is KeyValuePair<string, XmpValue>;
        public bool IsNamedValues => _value is KeyValuePair<string, XmpValue>[];
        public bool IsField => false;
        public bool IsStructure => IsNamedValues;

        public string ToStringValue() => IsString ? (string)_value : Convert.ToString(_value, CultureInfo.InvariantCulture);
        public int ToInteger() => Convert.ToInt32(_value, CultureInfo.InvariantCulture);
        public double ToDouble() => Convert.ToDouble(_value, CultureInfo.InvariantCulture);
        public DateTime ToDateTime() => Convert.ToDateTime(_value, CultureInfo.InvariantCulture);
        public XmpValue[] ToArray() => _value as XmpValue[] ?? new XmpValue[0];
        public KeyValuePair<string, XmpValue> ToNamedValue() => _value is KeyValuePair<string, XmpValue> pair ? pair : default;
        public KeyValuePair<string, XmpValue>[] ToNamedValues() => _value as KeyValuePair<string, XmpValue>[] ?? new KeyValuePair<string, XmpValue>[0];

        public override string ToString() => ToStringValue();
    }

    public class XmpPdfAExtensionSchemaDescription
    {
        public XmpPdfAExtensionSchemaDescription(string schema, string namespaceUri, string prefix)
        {
            Schema = schema;
            NamespaceUri = namespaceUri;
            Prefix = prefix;
        }

        public string Schema { get; }

        /// <summary>The schema's description: its name (pdfaSchema:schema).</summary>
        public string Description => Schema;
        public string NamespaceUri { get; }
        public string Prefix { get; }
    }

    public abstract class XmpPdfAExtensionObject
    {
        protected XmpPdfAExtensionObject(string name, string value, string description)
        {
            Name = name;
            Value = value;
            Description = description;
        }

        public string Name { get; }
        public string Value { get; set; }
        public string Description { get; }

        public abstract string GetXml();

        /// <summary>The object's XML as elements of the given document (rdf, pdfaField and pdfaProperty namespaces).</summary>
        public List<System.Xml.XmlElement> GetXml(System.Xml.XmlDocument xmlDocument)
        {
            System.Xml.XmlDocument fragment = new System.Xml.XmlDocument();
            fragment.LoadXml("<root xmlns:rdf=\"http://www.w3.org/1999/02/22-rdf-syntax-ns#\" xmlns:pdfaField=\"http://www.aiim.org/pdfa/ns/field#\" xmlns:pdfaProperty=\"http://www.aiim.org/pdfa/ns/property#\">" + GetXml() + "</root>");
            return fragment.DocumentElement.ChildNodes.OfType<System.Xml.XmlElement>().Select(e => (System.Xml.XmlElement)xmlDocument.ImportNode(e, true)).ToList();
        }

        protected static string Escape(string text) => SecurityElement.Escape(text ?? string.Empty);
    }

    public class XmpPdfAExtensionField : XmpPdfAExtensionObject
    {
        public XmpPdfAExtensionField(string name, string value, string valueType, string description) : base(name, value, description)
        {
            ValueType = valueType;
        }

        public string ValueType { get; }

        public override string GetXml()
            => $"<rdf:li rdf:parseType=\"Resource\"><pdfaField:name>{Escape(Name)}</pdfaField:name><pdfaField:valueType>{Escape(ValueType)}</pdfaField:valueType><pdfaField:description>{Escape(Description)}</pdfaField:description></rdf:li>";
    }

    public class XmpPdfAExtensionProperty : XmpPdfAExtensionObject
    {
        public XmpPdfAExtensionProperty(string name, string value, string valueType, XmpPdfAExtensionCategoryType category, string description) : base(name, value, description)
        {
            ValueType = valueType;
            Category = category;
        }

        public string ValueType { get; }
        public XmpPdfAExtensionCategoryType Category { get; }

        public override string GetXml()
            => $"<rdf:li rdf:parseType=\"Resource\"><pdfaProperty:name>{Escape(Name)}</pdfaProperty:name><pdfaProperty:valueType>{Escape(ValueType)}</pdfaProperty:valueType><pdfaProperty:category>{Category.ToString().ToLowerInvariant()}</pdfaProperty:category><pdfaProperty:description>{Escape(Description)}</pdfaProperty:description></rdf:li>";
    }

    public class XmpPdfAExtensionSchema
    {
        public XmpPdfAExtensionSchema(XmpPdfAExtensionSchemaDescription description)
        {
            Description = description;
        }

        public XmpPdfAExtensionSchemaDescription Description { get; }

        public List<XmpPdfAExtensionObject> Objects { get; } = new List<XmpPdfAExtensionObject>();

        public void Add(XmpPdfAExtensionObject value) => Objects.Add(value);

        public void Remove(XmpPdfAExtensionObject value) => Objects.Remove(value);

        /// <summary>The schema's entry in the pdfaExtension:schemas bag.</summary>
        public string GetSchemaXml()
            => "<rdf:li rdf:parseType=\"Resource\">"
               + $"<pdfaSchema:schema>{SecurityElement.Escape(Description.Schema)}</pdfaSchema:schema>"
               + $"<pdfaSchema:namespaceURI>{SecurityElement.Escape(Description.NamespaceUri)}</pdfaSchema:namespaceURI>"
               + $"<pdfaSchema:prefix>{SecurityElement.Escape(Description.Prefix)}</pdfaSchema:prefix>"
               + "<pdfaSchema:property><rdf:Seq>" + string.Concat(Objects.OfType<XmpPdfAExtensionProperty>().Select(o => o.GetXml())) + "</rdf:Seq></pdfaSchema:property>"
               + "</rdf:li>";

        private const string Namespaces = "xmlns:rdf=\"http://www.w3.org/1999/02/22-rdf-syntax-ns#\" xmlns:pdfaSchema=\"http://www.aiim.org/pdfa/ns/schema#\" xmlns:pdfaProperty=\"http://www.aiim.org/pdfa/ns/property#\" xmlns:pdfaField=\"http://www.aiim.org/pdfa/ns/field#\"";

        private static System.Xml.XmlElement Import(System.Xml.XmlDocument xmlDocument, string xml)
        {
            System.Xml.XmlDocument fragment = new System.Xml.XmlDocument();
            fragment.LoadXml("<root " + Namespaces + ">" + xml + "</root>");
            return (System.Xml.XmlElement)xmlDocument.ImportNode(fragment.DocumentElement.FirstChild, true);
        }

        /// <summary>The schema's entry as an element of the given document.</summary>
        public System.Xml.XmlElement GetSchemaXml(System.Xml.XmlDocument xmlDocument) => Import(xmlDocument, GetSchemaXml());

        /// <summary>Appends the rdf:Description with the schema's values to rootElement.</summary>
        public void GetValuesXml(System.Xml.XmlDocument xmlDocument, System.Xml.XmlElement rootElement) => rootElement.AppendChild(Import(xmlDocument, GetValuesXml()));

        /// <summary>The values of the schema's properties, as an rdf:Description.</summary>
        public string GetValuesXml()
            => $"<rdf:Description rdf:about=\"\" xmlns:{Description.Prefix}=\"{SecurityElement.Escape(Description.NamespaceUri)}\">"
               + string.Concat(Objects.Select(o => $"<{Description.Prefix}:{o.Name}>{SecurityElement.Escape(o.Value ?? string.Empty)}</{Description.Prefix}:{o.Name}>"))
               + "</rdf:Description>";
    }
}
