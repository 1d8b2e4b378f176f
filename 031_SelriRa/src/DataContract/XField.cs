using System.Collections.Generic;
using System.Linq;
using __DataContractSerializer = System.Runtime.Serialization.DataContractSerializer;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml.Serialization;
using System;

namespace SelriRa.DataContract {

	/// <summary>
	/// The table column or variable object.
	/// </summary>
	[DataContract]
	public class XField {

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
		/// The value as text. Not found when the column value is a valuelist.
		/// </summary>
		[DataMember (Order = 1)]
		[XmlText]
		public string ValueDB {
			get;
			set;
		}

		/// <summary>
		/// The 'operator+value' list for usage with queries
		/// </summary>
		[DataMember (Order = 2)]
		[XmlElement ("value")]
		public XValue[] Value {
			get;
			set;
		}

		/// <summary>
		/// The document context defines which contexts are visible in this context
		/// </summary>
		[DataMember (Order = 3)]
		[XmlAttribute ("context")]
		public string Context {
			get;
			set;
		}

		/// <summary>
		/// qmode shows which query modes are allowed for usage with queries
		/// </summary>
		[DataMember (Order = 4)]
		[XmlAttribute ("qmode")]
		public string QMode {
			get;
			set;
		}

		/// <summary>
		/// Conditional Param. when this value exists, it defines which value is required for this column to be visible in the current context
		/// </summary>
		[DataMember (Order = 5)]
		[XmlAttribute ("param")]
		public string CondParam {
			get;
			set;
		}

		/// <summary>
		/// A valuelist / matrix column will have values
		/// </summary>
		[DataMember (Order = 6)]
		[XmlArray ("valuelist")]
		[XmlArrayItem ("item")]
		public XField[] ValueList {
			get;
			set;
		}

		/// <summary>
		/// the column property list (i.e description, isvisible, isfield, isrequired, isprimary, isstored, isselect, link, label, maxwidth, scale, placement, colujmnwidth, defaultcontext, datatype)
		/// </summary>
		[DataMember (Order = 7)]
		[XmlElement ("property")]
		public XProperty[] Properties {
			get;
			set;
		}

		/// <summary>
		/// A header column will have children (columns) 
		/// </summary>
		[DataMember (Order = 8)]
		[XmlElement ("field")]
		public XField[] Children {
			get;
			set;
		}

		/// <summary>
		///  header column name
		/// </summary>
		[DataMember (Order = 9)]
		[XmlAttribute ("name")]
		public string Name {
			get;
			set;
		}

		/// <summary>
		/// An aggregation function is used on the client to differ between aggregated columns and detail data columns.
		/// </summary>
		[DataMember (Order = 10)]
		[XmlAttribute ("func")]
		public string ColFunction {
			get;
			set;
		}

		/// <summary>
		/// value Text representation of the default value
		/// </summary>
		[DataMember (Order = 11)]
		[XmlAttribute ("default")]
		public string Default {
			get;
			set;
		}

		/// <summary>
		/// Data type id
		/// </summary>
		[DataMember (Order = 12)]
		[XmlAttribute ("type")]
		public string DataType {
			get;
			set;
		}

		/// <summary>
		/// Maximum column Length
		/// </summary>
		[DataMember (Order = 13)]
		[XmlAttribute ("len")]
		public string DataLength {
			get;
			set;
		}

		/// <summary>
		/// Id for value restriction
		/// </summary>
		[DataMember (Order = 14)]
		[XmlAttribute ("restriction")]
		public string ContentRestriction {
			get;
			set;
		}

		/// <summary>
		/// Hidden fields used for Telteria
		/// </summary>
		[DataMember (Order = 15)]
		[XmlAttribute ("hidden")]
		public string Hidden {
			get;
			set;
		}

		/// <summary>
		/// Shares Order 15 with Hidden. The serializer then sorts these two alphabetically, so keep
		/// the pair together if you renumber.
		/// </summary>
		[DataMember (Order = 15)]
		[XmlAttribute ("mulid")]
		public string MulId {
			get;
			set;
		}

		[DataMember (Order = 16)]
		[XmlElement ("mul")]
		public XField[] Mul {
			get;
			set;
		}

		/// <summary>
		/// Compares Id against the upper-cased id, so callers may pass any case, but stored Ids
		/// must be upper-case to match. Throws if Id or id is null.
		/// </summary>
		public XField this[string id] {
			get {
				if (Id.Equals (id.ToUpper ()))
					return this;
				else if (Children == null || Children.Length == 0)
					return null;
				else {
					var results = new List<XField> ();
					foreach (var child in Children) {
						// Adds the child itself, not the match found under it, so the result
						// points to the top-level branch that contains the hit.
						var subresult = child[id];
						if (subresult != null) {
							results.Add (child);
						}
					}

					if (results.Count == 0) {
						return null;
					}
					else if (results.Count == 1) {
						return results[0];
					}
					else {
						// Several matching branches are wrapped in a synthetic field with no Id,
						// e.g. id "amt" found under two children gives Name "AMT items".
						return new XField () {
							Children = results.ToArray (),
							Name = id.ToUpper () + " items"
						};
					}
				}
			}
		}

		/// <summary>
		/// The display text is the Id and the text value only.
		/// </summary>
		public override string ToString () => Id + "=" + ValueDB;
	}
}
