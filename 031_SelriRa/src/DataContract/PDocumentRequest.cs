using System.Runtime.Serialization;

namespace SelriRa.DataContract {

	/// <summary>
	/// the object for sending a single document within a transaction
	/// </summary>
	[DataContract]
	[KnownType (typeof (char[]))]
	public class PDocumentRequest {

		/// <summary>
		/// a unique identifier for the transaction
		/// </summary>
		[DataMember (Order = 0)]
		public string TransId {
			get;
			set;
		}

		/// <summary>
		/// the document
		/// </summary>
		[DataMember (Order = 1)]
		public PDocument Document {
			get;
			set;
		}
	}
}
