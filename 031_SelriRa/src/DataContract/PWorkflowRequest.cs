using SelriRa.Tools;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Json;
using System.ServiceModel;
using System.ServiceModel.Web;

namespace SelriRa.DataContract {
	/// <summary>
	/// the object for performing a specific workflow with inputs, as defined in the TelteRiaWF.exe tool
	/// </summary>
	[DataContract]
	[KnownType (typeof (char[]))]
	public class PWorkflowRequest {

		/// <summary>
		/// if present, the code (01 to 99) for the login document which user wish to use. If not provided the default login document will be used.
		/// </summary>
		[DataMember (Order = 0)]
		public string Firm {
			get;
			set;
		}

		/// <summary>
		/// the identifier for the workflow to execute
		/// </summary>
		[DataMember (Order = 1)]
		public string Id {
			get;
			set;
		}

		/// <summary>
		/// key / value pairs for the workflow inputs
		/// </summary>
		[DataMember (Order = 2)]
		public PProperty[] Inputs {
			get;
			set;
		}
	}
}
