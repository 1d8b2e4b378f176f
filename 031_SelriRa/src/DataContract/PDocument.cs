using System.Linq;
using System.Runtime.Serialization;


namespace SelriRa.DataContract {
	/// <summary>
	/// Struct that represents a telteria document.
	/// A telteria documents consists of tables, which in turn have columns.
	/// The properties are stored in the table variables, the primary key variables and the table columns.
	/// Each property has a list of variables, which can have different values. Depending on the context set in the 
	/// request, the values are returned in the response document.
	/// </summary>
	[DataContract] 
	public class PDocument {

		/// <summary>
		/// the unique document id.
		/// </summary>
		public string Id => (string.IsNullOrEmpty (Maintablename) ? Tables[0] : this[Maintablename]).Rows[0].ItemArray[0].ToString ();

		/// <summary>
		/// The company code that defines the clients catalog
		/// </summary>
		[DataMember (Order = 0)]
		public string Firm {
			get;
			set;
		}

		/// <summary>
		/// The name of the document context version to be used. (the .doc definition file for the document)
		/// </summary>
		[DataMember (Order = 1)]
		public string Context {
			get;
			set;
		}

		/// <summary>
		/// The document object id (needed for pending upload files)
		/// </summary>
		[DataMember (Order = 2)]
		public long DocMode {
			get;
			set;
		}

		/// <summary>
		/// The identifying table, known as the main table.
		/// </summary>
		[DataMember (Order = 3)]
		public string Maintablename {
			get;
			set;
		}

		/// <summary>
		/// The identifying field, used for headlines in the client.
		/// </summary>
		[DataMember (Order = 4)]
		public string CaptionColumn {
			get;
			set;
		}

		/// <summary>
		/// Not described in the code; it is serialized like the other members, at position 5.
		/// </summary>
		[DataMember (Order = 5)]
		public long DocCloseEvents {
			get;
			set;
		}

		/// <summary>
		/// a unique identifier for the transaction (an incrementing number from the telteria framework, set by the caller)
		/// </summary>
		[DataMember (Order = 6)]
		public string TransactionId {
			get;
			set;
		}

		/// <summary>
		/// The class name that may access the Data (e.g. ERPDocumentProcess, ORCvalidate, etc.)
		/// </summary>
		[DataMember (Order = 7)]
		public string TargetUsage {
			get;
			set;
		}

		/// <summary>
		/// The name of the method that may access the data (e.g. ValidateVE if the TargetUsage is ORCvalidate, etc.)
		/// </summary>
		[DataMember (Order = 8)]
		public string TargetName {
			get;
			set;
		}

		/// <summary>
		/// The version of the method that may access the data (e.g. 6.7.0)
		/// </summary>
		[DataMember (Order = 9)]
		public string TargetVersion {
			get;
			set;
		}

		/// <summary>
		/// if true, the execution of the target is optional, otherwise the target must be executed.
		/// </summary>
		[DataMember (Order = 10)]
		public bool TargetOptional {
			get;
			set;
		}

		/// <summary>
		/// Semi-colon separated list  of table names that the target method may access during the transaction
		/// </summary>
		[DataMember (Order = 11)]
		public string TargetTablenames {
			get;
			set;
		}

		/// <summary>
		/// The properties for the document as whole (document class, document context)
		/// </summary>
		[DataMember (Order = 12)]
		public PProperty[] Properties {
			get;
			set;
		}

		/// <summary>
		/// The tables, containing the values
		/// </summary>
		[DataMember (Order = 13)]
		public PTable[] Tables {
			get;
			set;
		}

		/// <summary>
		/// The relations between a parent table and a nested table.
		/// Only relations that defined a nesting relation in the telteria framework may be used.
		/// </summary>
		[DataMember (Order = 14)]
		public PRelation[] Relations {
			get;
			set;
		}

		/// <summary>
		/// Uses case-sensitive Equals and returns the first match, or null. Throws if Tables is
		/// null or tablename is null.
		/// </summary>
		public PTable this[string tablename] => Tables.Where (tab => tablename.Equals (tab.Name)).FirstOrDefault ();

		/// <summary>
		/// A null Tables array counts as 0.
		/// </summary>
		public override string ToString () => Context + ": " + (Tables != null ? Tables.Length : 0) + " Tabels";
	}
}
