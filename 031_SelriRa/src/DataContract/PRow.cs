using System.Linq;
using __DataContractSerializer = System.Runtime.Serialization.DataContractSerializer;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml.Serialization;

namespace SelriRa.DataContract {
	/// <summary>
	/// Table line object. contains the values.
	/// </summary>
	[DataContract ]
	public class PRow {

		/// <summary>
		/// The property state (unchanged, added, modified)
		/// </summary>
		[DataMember (Order = 0)]
		public string RowState {
			get;
			set;
		}

		/// <summary>
		/// The colums data
		/// </summary>
		[DataMember (Order = 1)]
		public object[] ItemArray {
			get;
			set;
		}

		/// <summary>
		/// No bounds check, so an invalid index throws IndexOutOfRangeException, and a null
		/// ItemArray throws too.
		/// </summary>
		public object this[int index] => ItemArray[index];

		/// <summary>
		/// Cells are joined with ", ", and null cells show as empty text.
		/// </summary>
		public override string ToString () => (ItemArray != null ? string.Join (", ", ItemArray) : "<empty>");
	}
}
