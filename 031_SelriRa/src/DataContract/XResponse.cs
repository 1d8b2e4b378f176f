using System.Linq;
using __DataContractSerializer = System.Runtime.Serialization.DataContractSerializer;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml.Serialization;
using System;

namespace SelriRa.DataContract {
	/// <summary>
	/// the object containing an action outcome. Upon successfully performing a query, the return code will be 1 and a single document containing the requested information will be returned. On a failed query the return code, and the message provide information as what went wrong.
	/// </summary>
	[DataContract]
	[XmlRoot (ElementName = "response")]
	public class XResponse {

		/// <summary>
		/// the status code 0 - success, 3 - error?!?!
		/// </summary>
		[DataMember (Order = 0)]
		[XmlAttribute ("code")]
		public int ReturnCode {
			get;
			set;
		}

		/// <summary>
		/// An error message, found if return code is 3.
		/// </summary>
		[DataMember (Order = 1)]
		[XmlElement ("message")]
		public string Message {
			get;
			set;
		}

		/// <summary>
		/// The documents found in query
		/// </summary>
		[DataMember (Order = 2)]
		[XmlElement ("document")]
		public XDocument[] Documents {
			get;
			set;
		}

		/// <summary>
		/// Returns the first document with an exactly matching Context, or null. Throws if
		/// Documents or context is null.
		/// </summary>
		public XDocument this[string context] => Documents.Where (doc => context.Equals (doc.Context)).FirstOrDefault ();

		/// <summary>
		/// A null Documents array counts as 0.
		/// </summary>
		public override string ToString () => Message + ", " + (Documents != null ? Documents.Length : 0) + " documents";
	}
}
