using System.Linq;
using __DataContractSerializer = System.Runtime.Serialization.DataContractSerializer;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml.Serialization;

namespace SelriRa.DataContract {
	/// <summary>
	/// The table column object, used for valuelists
	/// </summary>
	[DataContract]
	public class XFilter {

		/// <summary>
		/// the column id or variable name 
		/// </summary>
		[DataMember (Order = 0)]
		[XmlAttribute ("id")]
		public string Id {
			get;
			set;
		}

		/// <summary>
		/// the logic operator = &lt; &gt; &lt;= &gt;= !=
		/// </summary>
		[DataMember (Order = 1)]
		[XmlAttribute ("op")]
		public string Operator {
			get;
			set;
		}

		/// <summary>
		/// The values as text.  
		/// </summary>
		[DataMember (Order = 2)]
		[XmlElement ("value")]
		public string[] Values {
			get;
			set;
		}

		/// <summary>
		/// dates/logic use empty, numbers use read only, any other column type use the column name.
		/// </summary>
		[DataMember (Order = 3)]
		[XmlText]
		public string Name {
			get;
			set;
		}

		/// <summary>
		/// Data type id
		/// </summary>
		[DataMember (Order = 4)]
		[XmlAttribute ("type")]
		public string DataType {
			get;
			set;
		}

		/// <summary>
		/// Maximum column Length
		/// </summary>
		[DataMember (Order = 5)]
		[XmlAttribute ("len")]
		public string DataLength {
			get;
			set;
		}

		/// <summary>
		/// The operator comes first and also sits between the values, e.g. Id "A", "=" and values
		/// 1,2 give "A=1=2". Throws if Values is null.
		/// </summary>
		public override string ToString () => Id + Operator + string.Join (Operator, Values);

	}
}
