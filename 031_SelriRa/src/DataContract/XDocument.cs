using __DataContractSerializer = System.Runtime.Serialization.DataContractSerializer;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml.Serialization;
using SelriRa.Tools;

namespace SelriRa.DataContract {
	/// <summary>
	/// Struct that represents a telteria document.
	/// A telteria documents consists of tables, which in turn have columns.
	/// The properties are stored in the table variables, the primary key variables and the table columns.
	/// Each property has a list of variables, which can have different values. Depending on the context set in the 
	/// request, the values are returned in the response document.
	/// </summary>
	[DataContract]
	public class XDocument {

		/// <summary>
		/// The company code that defines the clients catalog
		/// </summary>
		[DataMember (Order = 0)]
		[XmlAttribute ("firm")]
		public string Firm {
			get;
			set;
		}

		/// <summary>
		/// The name of the document context version to be used. (the .doc definition file for the document)
		/// </summary>
		[DataMember (Order = 1)]
		[XmlAttribute ("context")]
		public string Context {
			get;
			set;
		}

		/// <summary>
		/// The document object id (needed for pending upload files)
		/// </summary>
		[DataMember (Order = 2)]
		[XmlAttribute ("id")]
		public string Id {
			// Unlike PDocument.Id, this is a stored, serialized value and is not derived from the
			// rows.
			get;
			set;
		}

		/// <summary>
		/// The properties for the document as a whole (document class, document context)
		/// </summary>
		[DataMember (Order = 3)]
		[XmlElement ("property")]
		public XProperty[] Properties {
			get;
			set;
		}

		/// <summary>
		/// The tables and variables, containing the values
		/// </summary>
		[DataMember (Order = 4)]
		[XmlElement ("data")]
		public XField Data {
			get;
			set;
		}

		/// <summary>
		/// The date and user who created this document
		/// </summary>
		[DataMember (Order = 5)]
		[XmlElement ("created")]
		public XHappen Created {
			get;
			set;
		}

		/// <summary>
		/// The time and date when this document has been updated
		/// </summary>
		[DataMember (Order = 6)]
		[XmlElement ("modified")]
		public XHappen[] Modified {
			get;
			set;
		}

		/// <summary>
		/// Throws if Data is null. The search is delegated to XField's recursive indexer, which
		/// returns null, a single field, or a synthetic group.
		/// </summary>
		public XField this[string id] => Data[id];
	}
}
