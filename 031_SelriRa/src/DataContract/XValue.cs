using __DataContractSerializer = System.Runtime.Serialization.DataContractSerializer;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml.Serialization;

namespace SelriRa.DataContract {
	/// <summary>
	/// The Value as text.
	/// </summary>
	[DataContract]
	public class XValue {

		/// <summary>
		/// An aggregation function is used on the client to differ between aggregated columns and detail data columns.
		/// </summary>
		[DataMember (Order = 0)]
		[XmlAttribute ("func")]
		public string ColFunction {
			get;
			set;
		}

		/// <summary>
		/// the text Value
		/// </summary>
		[DataMember (Order = 1)]
		[XmlText]
		public string Value {
			get;
			set;
		}

		/// <summary>
		/// Shows only the text, not the function.
		/// </summary>
		public override string ToString () => Value;
	}
}
