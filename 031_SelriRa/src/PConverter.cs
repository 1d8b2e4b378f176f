/*
 * Converts ADO.NET DataSets into serializable PDocument trees of tables, columns, rows, relations
 * and extended properties, and rebuilds DataSets from those trees. ToPDocumentsArray splits an
 * archive DataSet by its DOCUMENTS rows and gathers each document's nested DataSet and target
 * metadata before calling ToPDocument, and ToDataSet reverses ToPDocument. On the way out,
 * DateTime cells and nested DataSets become JSON strings, and ToDataSet parses them back by column
 * type, so nested DataSets recurse through both converters. Property values travel as JSON
 * together with a type name that is checked before use. A separate helper builds a multipart form
 * upload body in memory.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Text;
using System.Xml.Serialization;
using Newtonsoft.Json;
using SelriRa.DataContract;
using System.Text.RegularExpressions;

namespace SelriRa
{
	/// <summary>
	/// Stellt ein Klasse zum Konvertieren von <see cref="DataSet"/> Elementen in serielisierbare Elemente zur Verfügung.
	/// </summary>
	public static class PConverter
	{
		/// <summary>
		/// Split() with no arguments splits on whitespace, which yields nine names.
		/// </summary>
		private static String[] sysProps = 
			"dbDataType dbDataLength ContentRestrictions Default ValueList ColFunction Hidden GalbetoDesc enumTableKind".Split();

		/// <summary>
		/// Converts a PArchive to an Array of documents.
		/// </summary>
		/// <returns>Documents.</returns>
		public static PDocument[] ToPDocumentsArray(DataSet ds)
		{
			// Builds one PDocument for each row of the DOCUMENTS table.
			var result = new List<PDocument>();
			
			// Without a DOCUMENTS table the list stays empty, and the method returns null rather
			// than an empty array.
			if (ds.Tables.Contains("DOCUMENTS"))
			{
				foreach (var document in ds.Tables["DOCUMENTS"].Rows.Cast<DataRow>())
				{
					DataSet documentDataSet = null;

					if (ds.Tables.Contains("DOCUMENTCONTENTS"))
					{
						// The document index is put into a DataTable filter expression, and only
						// the first matching content row is used; with no match documentDataSet
						// stays null and ToPDocument returns a document without tables.
						var documentContentRow = ds.Tables["DOCUMENTCONTENTS"].Select($"colDocIdx={document["colDocIdx"]}")?.FirstOrDefault();
						if (documentContentRow != null)
							documentDataSet = (DataSet)documentContentRow["colDocContent"];
					}

					// These keep their null or false defaults when there is no TARGETS table or no
					// row for this document.
					string targetUsage = null;
					string targetName = null;
					string targetVersion = null;
					bool targetOptional = false;
					string targetTableNames = null;

					if (ds.Tables.Contains("TARGETS"))
					{
						var targetRow = ds.Tables["TARGETS"].Select($"colDocIdx={document["colDocIdx"]}")?.FirstOrDefault();
						if (targetRow != null)
						{
							targetUsage = ((targetRow["colTargetUsage"] is DBNull) ? null : targetRow["colTargetUsage"]?.ToString());
							targetName = ((targetRow["colName"] is DBNull) ? null : targetRow["colName"]?.ToString());
							targetVersion = ((targetRow["colVersion"] is DBNull) ? null : targetRow["colVersion"]?.ToString());
							// The flag is true only when the cell holds true; DBNull gives false.
							targetOptional = !(targetRow["colOptional"] is DBNull) && ((bool)targetRow["colOptional"]);
							targetTableNames = ((targetRow["colTableNames"] is DBNull) ? null : targetRow["colTableNames"]?.ToString());
						}
					}

					var firm = document["colFirm"].ToString();
					var context = document["colContext"].ToString();
					// DBNull maps to 0; otherwise the unboxing cast needs the cell to hold a boxed
					// long and throws for any other numeric type.
					var docMode = (document["colDocMode"] is DBNull ? 0 : (long) document["colDocMode"]);
					var maintablename = (document["colMainTableName"] is DBNull ? null : document["colMainTableName"]?.ToString());
					var captionColumn = (document["colCaptionColumn"] is DBNull ? null : document["colCaptionColumn"]?.ToString());
					var docCloseEvents = (document["colDocCloseEvents"] is DBNull ? 0 : (long)document["colDocCloseEvents"]);
					var transactionId = ((document["colTransactionId"] is DBNull) ? null : document["colTransactionId"]?.ToString());

					// A null or empty main table name makes ToPDocument derive one from the nested
					// DataSet.
					var darcDoc = ToPDocument(documentDataSet, firm, context, docMode, maintablename, captionColumn, docCloseEvents, transactionId,
						targetUsage, targetName, targetVersion, targetOptional, targetTableNames);

					result.Add(darcDoc);
				}
			}

			// An archive that has no documents gives null.
			return (result.Count == 0) ? null : result.ToArray();
		}

		/// <summary>
		/// Konvertiert ein <see cref="DataSet"/> in ein serialisierbares <see cref="PDocument"/>.
		/// </summary>
		/// <param name="ds">Das <see cref="DataSet"/>.</param>
		/// <param name="firm">Das Firmenkürzel der Archivierung.</param>
		/// <param name="context">Der Kontext der Archivierung.</param>
		/// <param name="docMode">Das Dokuemnt-Archivmodus.</param>
		/// <param name="maintablename">Der Name der Haupttabelle des Archivs.</param>
		/// <param name="captionColumn">Die Beschriftungsspalte für das Dokument.</param>
		/// <param name="docCloseEvents">Die Ereignissse, zu dnenen Die Zusatzdaten gespeichert werden sollen.</param>
		/// <param name="transactionId">ID of a generic transaction.</param>
		/// <param name="targetUsage">Ziel Verwendung.</param>
		/// <param name="targetName">Ziel Name.</param>
		/// <param name="targetVersion">Ziel Version.</param>
		/// <param name="targetOptional">true, wenn das Ziel optional ist.</param>
		/// <param name="targetTableNames">Tabellen als Base64 komprimiert.</param>
		/// <returns>Das serialisierbare Dokument.</returns>
		public static PDocument ToPDocument(DataSet ds, string firm, string context, long docMode = 0,
			string maintablename = null, string captionColumn = null, long docCloseEvents = 0, string transactionId = null,
			string targetUsage = null, string targetName = null, string targetVersion = null, bool targetOptional = false,
			string targetTableNames = null)
		{

			// A name from the caller takes precedence; otherwise GetMainTableName picks one, and
			// it returns null when ds is null.
			if (string.IsNullOrEmpty(maintablename))
				maintablename = GetMainTableName(ds);

			var document = new PDocument
			{
				Firm = firm,
				Context = context,
				DocMode = docMode,
				Maintablename = maintablename,
				CaptionColumn = captionColumn,
				DocCloseEvents = docCloseEvents,
				TransactionId = transactionId,
				TargetUsage = targetUsage,
				TargetName = targetName,
				TargetVersion = targetVersion,
				TargetOptional = targetOptional,
				TargetTablenames = targetTableNames
			};

			// With a null DataSet only the metadata above is set; Tables, Relations and Properties
			// are not assigned.
			if (ds != null)
			{
				var tablesList = new List<PTable>(ds.Tables.Count);
				foreach (DataTable table in ds.Tables)
				{
					var pTable = new PTable
					{
						Name = table.TableName,
						Properties = GetPProperties(table.ExtendedProperties)
					};

					// Only the first column of the primary key is kept; ToDataSet rebuilds the key
					// from that single column name.
					foreach (Constraint constraint in table.Constraints)
					{
						var uniqueConstraint = constraint as UniqueConstraint;
						if (uniqueConstraint != null && uniqueConstraint.IsPrimaryKey)
						{
							pTable.PrimaryKey = uniqueConstraint.Columns.First().ColumnName;
							break;
						}
					}

					// Each column type is stored through TypeAsString so that ToDataSet can
					// resolve it again with Type.GetType.
					pTable.Columns = table.Columns.Cast<DataColumn>()
						.Select(col => new PColumn
						 {
							Name = col.ColumnName,
							Type = TypeAsString(col.DataType),
							Properties = GetPProperties(col.ExtendedProperties)
						}).ToArray();

					// A Deleted row has no Current version and reading it would throw, so its
					// Original values are used. RowState is stored as its enum name, which the
					// switch in ToDataSet matches.
					pTable.Rows = table.Rows.Cast<DataRow>()
						.Select(row => new PRow
						{
							RowState = row.RowState.ToString(),
							ItemArray = row.Table.Columns.Cast<DataColumn>().Select(column =>
								ValueForSerialize(row[column, row.RowState == DataRowState.Deleted ? DataRowVersion.Original : DataRowVersion.Current], column.DataType)).
								ToArray()
						}).ToArray();

					tablesList.Add(pTable);
				}
				document.Tables = tablesList.ToArray();

				// Each relation keeps only its first parent and child column, and Nested becomes
				// "True" or "False".
				document.Relations = ds.Relations.Cast<DataRelation>()
					.Select(relation => new PRelation
					{
						ParentTable = relation.ParentTable.TableName,
						ParentColumn = relation.ParentColumns.First().ColumnName,
						ChildTable = relation.ChildTable.TableName,
						ChildColumn = relation.ChildColumns.First().ColumnName,
						Nested = relation.Nested.ToString()
					}).ToArray();

				document.Properties = GetPProperties(ds.ExtendedProperties);
			}

			return document;
		}

		/// <summary>
		/// Converts a PDocument to a DataSet.
		/// </summary>
		/// <param name="document">PDocument.</param>
		/// <returns>DataSet.</returns>
		public static DataSet ToDataSet(PDocument document)
		{
			// A DataSet is always returned; it is empty when the document or its table list is
			// null.
			var ds = new DataSet();

			if (document != null && document.Tables != null)
			{
				foreach (PTable table in document.Tables)
				{
					var dTable = new DataTable(table.Name);
					if (table.Properties != null)
					{
						foreach (PProperty pProp in table.Properties)
						{
							SetProperty(dTable.ExtendedProperties, pProp);
						}
					}

					if (table.Columns != null)
					{
						foreach (PColumn column in table.Columns)
						{
							// Row values below are matched to columns by position, so the column
							// order here must match the order of ItemArray.
							DataColumn dColumn = dTable.Columns.Add(column.Name, Type.GetType(column.Type));
							if (column.Properties != null)
							{
								foreach (PProperty pProp in column.Properties)
								{
									SetProperty(dColumn.ExtendedProperties, pProp);
								}
							}
						}
					}

					if (!string.IsNullOrEmpty(table.PrimaryKey))
					{
						// The key column must already exist under this name; true makes the
						// constraint the primary key.
						var uc = new UniqueConstraint(dTable.Columns[table.PrimaryKey], true);
						dTable.Constraints.Add(uc);
					}

					if (table.Rows != null)
					{
						foreach (PRow row in table.Rows)
						{
							// A value is added only where ItemArray has that index, so a shorter
							// row passes fewer values and Rows.Add fills the remaining columns
							// with their defaults.
							var itemsArray = new List<object>(table.Columns.Length);

							for (var index = 0; index < table.Columns.Length; index++)
							{
								try
								{
									if (index < row.ItemArray.Length)
										itemsArray.Add(ValueFromDeserialize(row.ItemArray[index], dTable.Columns[index].DataType));
								}
								catch (Exception e)
								{
									// Wraps any conversion failure with the item index, value,
									// table, column and target type.
									throw new ArgumentException($"Error at deserilizing the item {index} '{row.ItemArray[index]}' for column {dTable.TableName}.{dTable.Columns[index].ColumnName} to the type {dTable.Columns[index].DataType}.", e);
								}

							}

							DataRow dRow = dTable.Rows.Add(itemsArray.ToArray());
							// Rows.Add leaves the row Added. AcceptChanges first makes it
							// Unchanged, because SetModified works only on Unchanged rows and
							// Delete on an Added row removes it instead of marking it Deleted. Any
							// unknown state leaves the row Added.
							switch (row.RowState)
							{
								case "Added":
									break;
								case "Modified":
									dRow.AcceptChanges();
									dRow.SetModified();
									break;
								case "Unchanged":
									dRow.AcceptChanges();
									break;
								case "Deleted":
									dRow.AcceptChanges();
									dRow.Delete();
									break;
							}
						}
					}

					ds.Tables.Add(dTable);
				}
			}

			if (document != null && document.Relations != null)
			{
				foreach (PRelation relation in document.Relations)
				{
					// A missing or unparsable Nested value counts as true.
					if (!bool.TryParse(relation.Nested, out var isNested))
						isNested = true;

					// The relation is named parent_child, and both tables and columns must already
					// be in the DataSet.
					ds.Relations.Add(relation.ParentTable + "_" + relation.ChildTable,
						ds.Tables[relation.ParentTable].Columns[relation.ParentColumn],
						ds.Tables[relation.ChildTable].Columns[relation.ChildColumn]).Nested = isNested;
				}
			}

			if (document != null && document.Properties != null)
			{
				foreach (PProperty pProp in document.Properties)
				{
					SetProperty(ds.ExtendedProperties, pProp);
				}
			}

			return ds;
		}

		/// <summary>
		/// Builds a multipart form body for http upload of a file. 
		/// </summary>
		/// <param name="firm">The file (archive) firm</param>
		/// <param name="context">The file (archive) context</param>
		/// <param name="id">The id</param>
		/// <param name="filename">The filename</param>
		/// <param name="mimeType">The mime-type</param>
		/// <param name="comment">A comment</param>
		/// <param name="fileStream">The file stream</param>
		/// <returns>Stream.</returns>
		public static Stream ToMultipartFormBody4upload(string firm, string context, string id, string filename, string mimeType, string comment, Stream fileStream)
		{
			// The random GUID makes it unlikely that the boundary text also appears inside the
			// uploaded content.
			var delimiter = "------delimiterSelriRa" + Guid.NewGuid().ToString("N") + "\r\n";
			// Template for a plain text field: {0} is the field name and {1} its value.
			var contentType = delimiter +
							"Content-Disposition: form-data; name=\"{0}\"\r\n\r\n{1}\r\n";
			// Header of the file part, sent under the field name upfile with the file name and
			// MIME type.
			var contentFileType = delimiter +
				"Content-Disposition: form-data; name=\"upfile\"; filename=\"{0}\"\r\nContent-Type: {1}\r\n\r\n";

			var httpBody = string.Format(contentType, "firm", firm) +
				string.Format(contentType, "context", context) +
				string.Format(contentType, "id", id) +
				string.Format(contentType, "comment", comment) +
				string.Format(contentFileType, filename, mimeType); ;

			var contentStream = new MemoryStream();
			var header = Encoding.UTF8.GetBytes(httpBody);
			contentStream.Write(header, 0, header.Length);
			// The caller's stream is disposed after copying and must not be used afterwards.
			using (fileStream)
			{
				fileStream.CopyTo(contentStream);
			}
			// Closes the file part with a CRLF, then writes the boundary again.
			var footer = Encoding.UTF8.GetBytes("\r\n" + delimiter + "\r\n");
			contentStream.Write(footer, 0, footer.Length);

			// Rewinds the stream so that the reader starts at the beginning of the body.
			contentStream.Position = 0;

			return contentStream;
		}

		/// <summary>
		/// Tries in order: a table whose IsMaintable property is true, then a table carrying
		/// GalbetoDesc, then the first table, and gives null for a DataSet with no tables.
		/// </summary>
		private static string GetMainTableName(DataSet ds)
		{
			if (ds == null)
				return null;

			// SCAR PDataset enthält die Information in welcher Tabelle das Archiv gespeichert werden soll
			foreach (DataTable table in ds.Tables)
			{
				// The property's string form must parse as a boolean, otherwise bool.Parse throws.
				if (table.ExtendedProperties.ContainsKey("IsMaintable") && 
				    bool.Parse(table.ExtendedProperties["IsMaintable"].ToString()))
				{
					return table.TableName;
				}
			}

			// Suche nach einem DataSet mit einem Context.
			// Diese müsste normalerweise dem archivtabellenname (AR****) Der Archivierung darstellen
			// Dies ist wenn aus einem Datensatz einem Konvertiervorgang entstanden
			foreach (DataTable table in ds.Tables)
			{
				if (table.ExtendedProperties.ContainsKey("GalbetoDesc"))
				{
					return table.TableName;
				}
			}

			// Sollte man alles andere nicht erkannt haben dann wird die erste Tabelle verwendent wenn es eine gibt
			if (ds.Tables.Count > 0)
			{
				return ds.Tables[0].TableName;
			}

			// Keine Tabelle vorhand dann nichts zurückliefern -> Fehler
			return null;
		}

		/// <summary>
		/// Each entry becomes its key, its value as JSON text and its type name; a null value gives
		/// a null Value and Type.
		/// </summary>
		private static PProperty[] GetPProperties(PropertyCollection properties)
		{
			return properties.Cast<DictionaryEntry>().
				Select(prop => new PProperty()
				{
					Key = prop.Key.ToString(),
					Value = ValueForSerializeAsString(prop.Value),
					Type = TypeAsString(prop.Value?.GetType())
				}).
				ToArray();
		}

		/// <summary>
		/// PropertyCollection is a Hashtable, so a duplicate key makes Add throw.
		/// </summary>
		private static void SetProperty(PropertyCollection properties, PProperty pProp)
		{
			// With no type name the stored string is added as it is, without any JSON parsing.
			if (string.IsNullOrEmpty(pProp.Type)) // old Property
			{
				properties.Add(pProp.Key, pProp.Value);
			}
			else
			{
				var t = Type.GetType(pProp.Type);
				// A type that is unresolved or not accepted becomes null, so the JSON is parsed
				// without a target type.
				if (!IsSafePropertyType(t))
					t = null;
				properties.Add(pProp.Key, ValueFromDeserializeFromString(pProp.Value, t));
			}
		}

		/// <summary>
		/// Accepts primitives, enums, string, decimal, the date and time types, Guid and DataSet,
		/// and arrays of these at any depth, e.g. int[][] via two recursive calls.
		/// </summary>
		private static bool IsSafePropertyType(Type t)
		{
			if (t == null)
				return false;
			if (t.IsArray)
				return IsSafePropertyType(t.GetElementType());
			return t.IsPrimitive || t.IsEnum || t == typeof(string) || t == typeof(decimal) ||
				t == typeof(DateTime) || t == typeof(DateTimeOffset) || t == typeof(TimeSpan) ||
				t == typeof(Guid) || t == typeof(DataSet);
		}

		/// <summary>
		/// The column type, not the runtime value type, chooses the branch when it is given.
		/// </summary>
		private static object ValueForSerialize(object item, Type valueType = null)
		{
			if (item is DBNull || item == null)
				return null;

			var type = valueType == null ? item.GetType() : valueType;

			switch (type.Name)
			{
				case "DateTime":
					// A DateTime becomes a quoted JSON date string, which ValueFromDeserialize
					// parses back for DateTime columns.
					return JsonConvert.SerializeObject(item);
				case "DataSet":
					// A nested DataSet becomes the JSON of its own PDocument with no firm or
					// context.
					return JsonConvert.SerializeObject(ToPDocument((DataSet)item, null, null));
				default:
					return item;
			}
		}

		/// <summary>
		/// Unlike ValueForSerialize, every value becomes JSON text, including strings and numbers.
		/// </summary>
		private static string ValueForSerializeAsString(object item)
		{
			if (item is DBNull || item == null)
				return null;

			switch (item.GetType().Name)
			{
				case "DataSet":
					return JsonConvert.SerializeObject(ToPDocument((DataSet)item, null, null));
				default:
					return JsonConvert.SerializeObject(item);
			}
		}

		/// <summary>
		/// Types from mscorlib keep their short name, e.g. "System.Int32", which Type.GetType
		/// resolves without an assembly; other types, such as DataSet, get the assembly-qualified
		/// name. On runtimes whose core library has another name, those types are qualified as
		/// well.
		/// </summary>
		private static string TypeAsString(Type t)
		{
			if (t != null)
			{
				if (t.Assembly.GetName().Name == "mscorlib")
				{
					return t.ToString();
				}
				else
				{
					return t.AssemblyQualifiedName;
				}
			}
			else
				return null;
		}

		/// <summary>
		/// XML-serializes the object, strips the declaration and namespaces, then keeps only the
		/// text between the first '&gt;' and the next '&lt;', e.g. "&lt;int&gt;5&lt;/int&gt;" gives
		/// "5". An object whose ToString is empty gives null.
		/// </summary>
		private static string Serialize(object obj)
		{
			if (string.IsNullOrEmpty(obj.ToString())) return null;

			var formatter = new XmlSerializer(obj.GetType());
			var stringWriter = new StringWriter();
			formatter.Serialize(stringWriter, obj);
			var result = stringWriter.ToString();
			stringWriter.Close();

			// remove Schemaabfrage und Zeilenumbrüche
			result = result.Replace("<?xml version=\"1.0\" encoding=\"utf-16\"?>", String.Empty)
				.Replace(" xmlns:xsi=\"http://www.w3.org/2001/XMLSchema-instance\"", String.Empty)
				.Replace(" xmlns:xsd=\"http://www.w3.org/2001/XMLSchema\"", String.Empty)
				.Replace(" RowIndex=\"0\"", String.Empty)
				.Replace(" ColumnIndex=\"0\"", String.Empty)
				.Replace(" RowSpan=\"0\"", String.Empty)
				.Replace(" ColumnSpan=\"0\"", String.Empty)
				.Replace("<Schema", "\r\n<Schema")
				.Replace("Schema>", "Schema>\r\n")
				.Trim();
			result = result.Substring(result.IndexOf('>') + 1);
			result = result.Substring(0, result.IndexOf('<'));
			return result;
		}

		/// <summary>
		/// The text "null" is treated like a null value.
		/// </summary>
		private static object ValueFromDeserialize(object item, Type type = null)
		{
			if (item == null || "null".Equals(item.ToString()))
				return null;

			// DateTime and DataSet cells must arrive as the strings that ValueForSerialize wrote,
			// otherwise the string cast throws.
			if (type == typeof(DateTime))
			{
				return JsonConvert.DeserializeObject<DateTime>((string)item);
			}
			else if (type == typeof(DataSet))
			{
				return ToDataSet(JsonConvert.DeserializeObject<PDocument>((string)item));
			}
			else if (type == typeof(byte[]))
			{
				// A byte array may arrive as Base64 text or as an array of numbers.
				if (IsBase64String(item.ToString()))
					return Convert.FromBase64String(item.ToString());

				// Each element is parsed as an int and converted to a byte, so a value outside 0
				// to 255 makes Convert.ToByte throw.
				return ((object[])item).Select(objectItem => new { objectItem, byteItem = Convert.ToByte(int.Parse(objectItem.ToString())) }).Select(r => r.byteItem).ToArray();
			}
			else if (type == typeof(char[]))
			{
				// The elements are joined with no separator, e.g. ["a","b"] gives "ab".
				var value = string.Join(null, (object[])item);
				return value.ToCharArray();
			}
			else
			{
				return item;
			}
		}

		/// <summary>
		/// Checks only the length and the character set, e.g. "AQID" has length 4 and passes.
		/// </summary>
		private static bool IsBase64String(string base64)
		{
			base64 = base64.Trim();
			return (base64.Length % 4 == 0) && 
			       Regex.IsMatch(base64, "^[a-zA-Z0-9\\+/]*={0,3}$", RegexOptions.None);
		}

		/// <summary>
		/// With a null type, Newtonsoft picks the result type itself, such as long for integers or
		/// JObject for objects.
		/// </summary>
		private static object ValueFromDeserializeFromString(string item, Type type)
		{
			if (string.IsNullOrEmpty(item))
				return null;
			switch (type?.Name)
			{
				case "DataSet":
					return ToDataSet(JsonConvert.DeserializeObject<PDocument>(item));
				default:
					return JsonConvert.DeserializeObject(item, type);
			}
		}
	}
}
