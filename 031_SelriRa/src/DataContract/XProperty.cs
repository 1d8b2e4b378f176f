using __DataContractSerializer = System.Runtime.Serialization.DataContractSerializer;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml.Serialization;

namespace SelriRa.DataContract {
	/// <summary>
	/// this object represents the column properties found in the telteria sytem properties, document properties, 
	/// table variables, primary key variables, and table column objects.
	/// </summary>
	[DataContract]
	public class XProperty {

		/// <summary>
		/// the property name
		/// </summary>
		[DataMember (Order = 0)]
		[XmlAttribute ("key")]
		public string Key {
			get;
			set;
		}

		/// <summary>
		/// the property value
		/// </summary>
		[DataMember (Order = 1)]
		[XmlText]
		public string Value {
			get;
			set;
		}

		/// <summary>
		/// Matches PProperty's display format.
		/// </summary>
		public override string ToString () => Key + " = " + Value;
	}
}
