using __DataContractSerializer = System.Runtime.Serialization.DataContractSerializer;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml.Serialization;
using System;

namespace SelriRa.DataContract {
	/// <summary>
	/// this object represents the column properties found in the telteria sytem properties, document properties, 
	/// table variables, primary key variables, and table column objects.
	/// </summary>
	[DataContract]
	public class PProperty  {

		/// <summary>
		/// the property name
		/// </summary>
		[DataMember (Order = 0)]
		public string Key {
			get;
			set;
		}

		/// <summary>
		/// the property value
		/// </summary>
		[DataMember (Order = 1)]
		public string Value {
			get;
			set;
		}

		/// <summary>
		/// the property type 
		/// </summary>
		[DataMember (Order = 2)]
		public string Type {
			get;
			set;
		}

		/// <summary>
		/// Type is left out of the display text.
		/// </summary>
		public override string ToString () => Key + " = " + Value;
	}
}
