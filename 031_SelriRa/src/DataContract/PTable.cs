using __DataContractSerializer = System.Runtime.Serialization.DataContractSerializer;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml.Serialization;

namespace SelriRa.DataContract {
	/// <summary>
	/// this object represents telteria table. 
	/// </summary>
	[DataContract]
	public class PTable {

		/// <summary>
		/// the table name
		/// </summary>
		[DataMember (Order = 0)]
		public string Name {
			get;
			set;
		}

		/// <summary>
		/// the table property list (i.e descriptio, ...)
		/// </summary>
		[DataMember (Order = 1)]
		public PProperty[] Properties {
			get;
			set;
		}

		/// <summary>
		/// the table primary key column names, separated by '|'
		/// </summary>
		[DataMember (Order = 2)]
		public string PrimaryKey {
			get;
			set;
		}

		/// <summary>
		/// the table columns
		/// </summary>
		[DataMember (Order = 3)]
		public PColumn[] Columns {
			get;
			set;
		}

		/// <summary>
		/// the table rows
		/// </summary>
		[DataMember (Order = 4)]
		public PRow[] Rows {
			get;
			set;
		}

		/// <summary>
		/// Null Rows or Columns count as 0.
		/// </summary>
		public override string ToString () => Name + ", " + (Rows != null ? Rows.Length : 0) + " rows, " + (Columns != null ? Columns.Length : 0) + " columns";
	}
}
