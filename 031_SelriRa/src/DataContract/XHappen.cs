using __DataContractSerializer = System.Runtime.Serialization.DataContractSerializer;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml.Serialization;
using System;

namespace SelriRa.DataContract {
	/// <summary>
	/// The document create or update class
	/// </summary>
	[DataContract]
	public class XHappen {

		/// <summary>
		/// The creating user id
		/// </summary>
		[DataMember (Order = 0)]
		[XmlAttribute ("user")]
		public string User { get; set; }

		/// <summary>
		/// The create or update date
		/// </summary>
		[DataMember (Order = 1)]
		[XmlText]
		public DateTime Date { get; set; }

		/// <summary>
		/// The date uses the current culture's default DateTime format.
		/// </summary>
		public override string ToString () => Date + " " + User;
	}
}
