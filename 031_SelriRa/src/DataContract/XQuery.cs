using System.Linq;
using __DataContractSerializer = System.Runtime.Serialization.DataContractSerializer;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml.Serialization;

namespace SelriRa.DataContract {
	/// <summary>
	/// the query elements describe the documents that are wished to be received as a response to a query request.
	/// The presence of this element with a name size greater than 0 is vital to request a query.
	/// </summary>
	[DataContract]
	public class XQuery {

		/// <summary>
		/// id of the saved query
		/// </summary>
		[DataMember (Order = 0)]
		[XmlAttribute ("id")]
		public string Id {
			get;
			set;
		}

		/// <summary>
		/// name of query
		/// </summary>
		[DataMember (Order = 1)]
		[XmlText]
		public string Name {
			get;
			set;
		}

		/// <summary>
		/// The logical expressions
		/// </summary>
		[DataMember (Order = 2)]
		[XmlElement ("filter")]
		public XFilter[] Filters {
			get;
			set;
		}


		/// <summary>
		/// Shares Order 2 with Filters, so the serializer orders these two by name.
		/// </summary>
		[DataMember (Order = 2)]
		[XmlElement ("bool")]
		public string BoolOp {
			get;
			set;
		}

		/// <summary>
		/// Throws if Filters is null.
		/// </summary>
		public override string ToString () => string.Join (", ", Filters.Select (filter => filter.ToString ()));
	}
}
