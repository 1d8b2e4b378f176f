using SelriRa.Tools;
using System;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Json;
using System.ServiceModel;
using System.ServiceModel.Web;
using System.Linq;

namespace SelriRa.DataContract {

	/// <summary>
	/// the object containing an action outcome. Upon successfully performing a query, the return code will be 1 and a single document containing the requested information will be returned. On a failed query the return code, and the message provide information as what went wrong.
	/// </summary>
	[DataContract]
	[KnownType (typeof (char[]))]
	public class PResponse {

		/// <summary>
		/// the status code 0 - success, else - error?!?!
		/// </summary>
		[DataMember (Order = 0)]
		public int ReturnCode {
			get;
			set;
		}

		/// <summary>
		/// the status description.
		/// </summary>
		[DataMember (Order = 1)]
		public string Message {
			get;
			set;
		}

		/// <summary>
		/// the documents to which the action is going to be performed. Note that this document uses the same structure as the one descibed for the request object.
		/// </summary>
		[DataMember (Order = 2)]
		public PDocument[] Documents {
			get;
			set;
		}

		/// <summary>
		/// Returns the first document whose Context matches exactly, or null. Throws if Documents
		/// or context is null.
		/// </summary>
		public PDocument this[string context] => Documents.Where (doc => context.Equals (doc.Context)).FirstOrDefault ();

		/// <summary>
		/// A null Documents array counts as 0.
		/// </summary>
		public override string ToString () => Message + ", " + (Documents != null ? Documents.Length : 0) + " documents";
	}
}
