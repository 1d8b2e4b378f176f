using __DataContractSerializer = System.Runtime.Serialization.DataContractSerializer;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml.Serialization;
using System;

namespace SelriRa.DataContract {
	/// <summary>
	/// this object represents telteria table column.
	/// </summary>
	[DataContract]
	public class PColumn {
		/// <summary>
		/// The table column name
		/// </summary>
		[DataMember (Order = 0)]
		public string Name {
			get;
			set;
		}

		/// <summary>
		/// The table column type (string, number, date, logic, datetime, time, picture, document...)
		/// </summary>
		[DataMember (Order = 1)]
		public string Type {
			get;
			set;
		}

		/// <summary>
		/// the table column property list (i.e description, isvisible, isfield, isrequired, isprimary, isstored, isselect, link, label, maxwidth, scale, placement, colujmnwidth, defaultcontext, datatype)
		/// </summary>
		[DataMember (Order = 2)]
		public PProperty[] Properties {
			get;
			set;
		}

		/// <summary>
		/// Shows the column name, its type and how many properties it has; a null property array
		/// counts as 0.
		/// </summary>
		public override string ToString () => Name + " (" + Type + "), " + (Properties != null ? Properties.Length : 0) + " Properties";
	}
}
