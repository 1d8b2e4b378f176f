using System.Runtime.Serialization;

namespace SelriRa.DataContract {

	/// <summary>
	/// the relation between a parent table column and a child table column.
	/// </summary>
	[DataContract]
	public class PRelation {

		/// <summary>
		/// the parent table name
		/// </summary>
		[DataMember (Order = 0)]
		public string ParentTable {
			get;
			set;
		}

		/// <summary>
		/// the parent column name
		/// </summary>
		[DataMember (Order = 1)]
		public string ParentColumn {
			get;
			set;
		}

		/// <summary>
		/// the child table name
		/// </summary>
		[DataMember (Order = 2)]
		public string ChildTable {
			get;
			set;
		}

		/// <summary>
		/// the child column name
		/// </summary>
		[DataMember (Order = 3)]
		public string ChildColumn {
			get;
			set;
		}

		/// <summary>
		/// the nesting flag
		/// </summary>
		[DataMember (Order = 4)]
		public string Nested {
			// Carried as a string, not a bool, so its meaning depends on the service.
			get;
			set;
		}

		/// <summary>
		/// The format is parent &lt;- child, e.g. "Head.Id &lt;- Line.HeadId".
		/// </summary>
		public override string ToString () => ParentTable + "." + ParentColumn + " <- " + ChildTable + "." + ChildColumn;
	}
}
