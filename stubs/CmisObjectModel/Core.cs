// Stand-in for CmisObjectModel's core types (the real library is not served): objects,
// properties, allowable actions and repository info as the callers read them.
using System;
using System.Collections.Generic;

namespace CmisObjectModel.Common.Generic
{
    /// <summary>A value that may be unset (also for reference types).</summary>
    public struct Nullable<T>
    {
        private readonly T _value;
        public Nullable(T value) { _value = value; HasValue = true; }
        public bool HasValue { get; }
        public T Value => HasValue ? _value : throw new InvalidOperationException("Nullable object must have a value.");
        public static implicit operator Nullable<T>(T value) => new Nullable<T>(value);
        public static explicit operator T(Nullable<T> value) => value.HasValue ? value._value : default(T);
        public override string ToString() => HasValue && _value != null ? _value.ToString() : string.Empty;
    }
}

namespace CmisObjectModel.Core
{
    public enum enumBaseObjectTypeIds { cmisDocument, cmisFolder, cmisRelationship, cmisPolicy, cmisItem, cmisSecondary }

    public enum enumIncludeRelationships { none, source, target, both }

    public class cmisRenditionType
    {
        public string StreamId { get; set; }
        public string Mimetype { get; set; }
        public long? Length { get; set; }
        public string Title { get; set; }
        public string Kind { get; set; }
        public long? Height { get; set; }
        public long? Width { get; set; }
    }

    public class cmisRepositoryCapabilitiesType
    {
        public bool CapabilityPWCUpdatable { get; set; }
    }

    public enum enumUpdatability { @readonly, readwrite, whencheckedout, oncreate }

    public class cmisAllowableActionsType
    {
        public bool? CanCreateFolder { get; set; }
        public bool? CanCreateDocument { get; set; }
    }

    public class cmisRepositoryInfoType
    {
        public string RepositoryId { get; set; }
        public string RepositoryName { get; set; }
        public string RootFolderId { get; set; }
        public cmisRepositoryCapabilitiesType Capabilities { get; set; }
    }

    public class cmisObjectType
    {
        public cmisObjectType() { Properties = new Collections.cmisPropertiesType(); }

        public Collections.cmisPropertiesType Properties { get; set; }
        public cmisAllowableActionsType AllowableActions { get; set; }

        public Common.Generic.Nullable<string> ObjectId => GetString("cmis:objectId");
        public Common.Generic.Nullable<string> BaseTypeId => GetString("cmis:baseTypeId");
        public Common.Generic.Nullable<string> VersionSeriesCheckedOutId => GetString("cmis:versionSeriesCheckedOutId");

        /// <summary>Read access to the properties by id.</summary>
        public PropertiesReader PropertiesAsReadOnly => new PropertiesReader(Properties);

        private Common.Generic.Nullable<string> GetString(string id)
        {
            var property = Properties.Find(id, false);
            return property == null || property.Value == null ? default(Common.Generic.Nullable<string>) : new Common.Generic.Nullable<string>(Convert.ToString(property.Value));
        }

        public class PropertiesReader
        {
            private readonly Collections.cmisPropertiesType _properties;
            internal PropertiesReader(Collections.cmisPropertiesType properties) { _properties = properties; }
            public Properties.cmisProperty this[string propertyDefinitionId, bool ignoreCase] => _properties.Find(propertyDefinitionId, ignoreCase);
        }
    }
}

namespace CmisObjectModel.Core.Properties
{
    public class cmisProperty
    {
        public cmisProperty() { }
        public cmisProperty(string propertyDefinitionId, object value) { PropertyDefinitionId = propertyDefinitionId; Value = value; }
        public string PropertyDefinitionId { get; set; }
        public object Value { get; set; }
        public object[] Values { get => Value == null ? null : Value as object[] ?? new[] { Value }; set => Value = value == null || value.Length != 1 ? (object)value : value[0]; }
    }
}

namespace CmisObjectModel.Core.Collections
{
    public class cmisPropertiesType
    {
        public cmisPropertiesType() { }
        public cmisPropertiesType(params Properties.cmisProperty[] properties) { if (properties != null) Properties.AddRange(properties); }

        public List<Properties.cmisProperty> Properties { get; } = new List<Properties.cmisProperty>();

        public Dictionary<string, Properties.cmisProperty> GetProperties()
        {
            var result = new Dictionary<string, Properties.cmisProperty>();
            foreach (var property in Properties) result[property.PropertyDefinitionId] = property;
            return result;
        }

        internal Properties.cmisProperty Find(string id, bool ignoreCase)
        {
            var comparison = ignoreCase ? StringComparison.OrdinalIgnoreCase : StringComparison.Ordinal;
            return Properties.Find(p => string.Equals(p.PropertyDefinitionId, id, comparison));
        }
    }
}
