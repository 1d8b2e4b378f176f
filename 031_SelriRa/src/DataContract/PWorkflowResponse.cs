using SelriRa.Tools;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Json;
using System.ServiceModel;
using System.ServiceModel.Web;

namespace SelriRa.DataContract {
	/// <summary>
	/// the object containing an action outcome. Upon successfully performing a query, the return code will be 1 and a single document containing the requested information will be returned. On a failed query the return code, and the message provide information as what went wrong.
	/// </summary>
	[DataContract]
	[KnownType (typeof (char[]))]
	public class PWorkflowResponse {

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
		/// the outout from the workflow is represented by the workflow output parameters.
		/// </summary>
		[DataMember (Order = 2)]
		public PProperty[] Parameters {
			get;
			set;
		}
		/// <summary>
		/// A null Parameters array counts as 0.
		/// </summary>
		public override string ToString () => Message + ", " + (Parameters != null ? Parameters.Length : 0) + " parameters";
	}
}
