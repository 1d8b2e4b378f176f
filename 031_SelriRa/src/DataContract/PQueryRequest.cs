using SelriRa.Tools;
using System;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Json;
using System.ServiceModel;
using System.ServiceModel.Web;

namespace SelriRa.DataContract {

	/// <summary>
	/// the object for performing a specific query action such as insert, update or execute, with or without send query data, to a defined filter
	/// </summary>
	[DataContract]
	[KnownType (typeof (char[]))]
	public class PQueryRequest {

		/// <summary>
		/// if present, the code (01 to 99) for the login document which user wish to use. If not provided the default login document will be used.
		/// </summary>
		[DataMember (Order = 0)]
		public string Firm {
			get;
			set;
		}

		/// <summary>
		/// the kind of query to be performed regarding the request document information. Actions change within telteria version, from this version possible values are: insert, update, delete, get, get with relations, execute.
		/// </summary>
		[DataMember (Order = 1, IsRequired = true)]
		public string Action {
			get;
			set;
		}

		/// <summary>
		/// the context in which the document will be analyzed. Different possible contexts mean different document structures (variables, relations, queries?).
		/// </summary>
		[DataMember (Order = 2)]
		public string Context {
			get;
			set;
		}

		/// <summary>
		/// a unique identifier for the transaction (an incrementing number from the telteria framework, set by the caller)
		/// </summary>
		[DataMember (Order = 3)]
		public string TransId {
			get;
			set;
		}

		/// <summary>
		/// the document to which the action is going to be performed. Note that this document uses the same structure as the one returned in a get action.
		/// </summary>
		[DataMember (Order = 4,IsRequired =false)]
		public PDocument Data {
			// Optional; a request may carry no document at all.
			get;
			set;
		}
	}
}
