using __DataContractSerializer = System.Runtime.Serialization.DataContractSerializer;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml.Serialization;

namespace SelriRa.DataContract {
	/// <summary>
	/// global list columns, definition
	/// </summary>
	[DataContract]
	public class XList {

		/// <summary>
		/// the list id
		/// </summary>
		[DataMember (Order = 0)]
		[XmlAttribute ("id")]
		public string Id {
			get;
			set;
		}

		/// <summary>
		/// data rows
		/// </summary>
		[DataMember (Order = 1)]
		[XmlElement ("data")]
		public XField[][] Data {
			get;
			set;
		}

		/// <summary>
		/// Throws if Data is null.
		/// </summary>
		public override string ToString () => Id + ": " + Data.Length + " Rows";
	}
}
