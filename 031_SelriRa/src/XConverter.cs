/*
 * Converts DataSets of document records into XDocument objects holding trees of XField.
 * ToXDocumentsArray pairs each DOCUMENTS row with its content DataSet from DOCUMENTCONTENTS and
 * hands it to ToXDocument, which converts the first row of the first table through the recursive
 * FromRow; creation and change stamps come from two user tables that FromRow skips. FromRow
 * follows the DataSet's relations down to child rows, turns cells into text through Serialize and
 * copies extended properties through GetXProperties. The format argument steers all of it: "raw"
 * omits names and properties, and only "full" keeps empty fields, FEGRU children and value lists.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Xml.Serialization;

using SelriRa.DataContract;

namespace SelriRa
{
    public class XConverter
    {
        /// <summary>
        /// Tables whose rows FromRow never descends into; ToXDocumentsArray reads them itself as
        /// the created and modified stamps.
        /// </summary>
        private static readonly string[] sysTabs = "USERDATAENIDBER USERDATAENIDBER USERDATAENIDBER USERDATZUIDBER".Split();

        /// <summary>
        /// Bookkeeping columns that FromRow leaves out of a plain record's child fields, along with
        /// any column whose name starts with "M$".
        /// </summary>
        private static readonly string[] sysCols = "PKEY REFPKEY REFPKEYMAIN IDX DATUMÄN1 DATUMÄN2 DATUMÄN3 USERÄN1 USERÄN2 USERÄN3 DATUMZU USERZU RowIdentifier".Split();

        /// <summary>
        /// Extended property keys that GetXProperties drops from the generic property lists;
        /// several are mapped onto dedicated XField members in FromRow instead, such as GalbetoDesc
        /// onto Name and dbDataType onto DataType.
        /// </summary>
        private static readonly string[] sysProps = "dbDataType dbDataLength ContentRestrictions Default ValueList ColFunction Hidden GalbetoDesc enumTableKind BaseColumn MULId MULColumsConstraintInfo ContainsMULColumns Generator_UserColumnName Generator_ColumnPropNameInTable Generator_ColumnPropNameInRow Generator_ColumnVarNameInTable".Split();

        /// <summary>
        /// Display names and field order per root table, keyed by "P6." plus the name of the
        /// DataSet's first table; FromRow renames matching child fields and moves them to the
        /// front.
        /// </summary>
        private static readonly Dictionary<string, Dictionary<string, string>> layouts = new Dictionary<string, Dictionary<string, string>>
        {
            { "P6.SEND", new Dictionary<string, string>
                {
                    { "BEZEICHNUNG", "Sendungsbezeichnung" },
                    { "RICHTUNG", "Richtung" },
                    { "VIA", "Art der Sendung" },
                    { "DATUMSEND", "Ein-/Ausgangsdatum" },
                    { "ADRS", "Empfänger/Absender" },
                    { "STATUS", "Status der Sendung" },
                    { "STATUSDATUM", "Sendungsdatum" },
                    { "SENDNR", "Sendungs-Nr." },

                    { "LEADINGDOC", "Leitdokument" },
                    { "PARENT", "- nicht verfügbar -" },
                    { "SENDST01", "Liste der zugehörigen Dokumente" },
                    { "GROUPID", "Sendungs-Klasse" },
                    { "ID", "Dkument-Id" },
                    { "PART", "- nicht verfügbar -" }
                }
            }
        };

        /// <summary>
        /// Returns null rather than an empty array when there is no DOCUMENTS table or it has no
        /// rows. Each document row yields one XDocument even without content, which then carries
        /// only firm and context.
        /// </summary>
        public static XDocument[] ToXDocumentsArray(DataSet ds, string format = "full")
        {
            var docs = new List<XDocument>();
            if (ds.Tables.Contains("DOCUMENTS"))
                foreach (DataRow doc in ds.Tables["DOCUMENTS"].Rows)
                {
                    DataSet doccontent = null;
                    if (ds.Tables.Contains("DOCUMENTCONTENTS"))
                    {
                        // Select takes a DataTable filter expression, so the index is concatenated
                        // into the text as colDocIdx=value; only the first matching contents row
                        // is used, and a document without one gets a null content set.
                        var docContentsRow = ds.Tables["DOCUMENTCONTENTS"].Select("colDocIdx=" + doc["colDocIdx"]).FirstOrDefault();
                        if (docContentsRow != null)
                        {
                            // The cell holds a whole DataSet for the document, and the direct cast
                            // relies on that type.
                            doccontent = (DataSet)docContentsRow["colDocContent"];
                        }
                    }

                    var firm = doc["colFirm"].ToString();
                    var context = doc["colContext"].ToString();
                    var xdoc = ToXDocument(doccontent, firm, context, format);

                    // The first USERDATZUIDBER row gives the creation stamp: IDDB is the user, and
                    // VALUEDB is read as yyyyMMdd, with characters 0-3 as year, 4-5 as month and
                    // 6-7 as day; anything after the eighth character is ignored.
                    if (doccontent != null && doccontent.Tables.Contains("USERDATZUIDBER") && doccontent.Tables["USERDATZUIDBER"].Rows.Count > 0)
                    {
                        var userdatzuidberRow = doccontent.Tables["USERDATZUIDBER"].Rows[0];
                        var dStr = userdatzuidberRow["VALUEDB"].ToString();
                        xdoc.Created = new XHappen()
                        {
                            User = userdatzuidberRow["IDDB"].ToString(),
                            Date = new DateTime(int.Parse(dStr.Substring(0, 4)), int.Parse(dStr.Substring(4, 2)), int.Parse(dStr.Substring(6, 2)))
                        };
                    }

                    if (doccontent != null && doccontent.Tables.Contains("USERDATAENIDBER"))
                    {
                        // Every USERDATAENIDBER row with a non-empty VALUEDB becomes one change
                        // entry parsed the same way; rows with an empty date are filtered out
                        // before parsing.
                        xdoc.Modified = doccontent.Tables["USERDATAENIDBER"].Rows.Cast<DataRow>()
                            .Select(aenRow => new { aenRow, dStr = aenRow["VALUEDB"].ToString() })
                            .Where(r => !String.IsNullOrEmpty(r.dStr))
                            .Select(r => new XHappen
                            {
                                User = r.aenRow["IDDB"].ToString(),
                                Date = new DateTime(int.Parse(r.dStr.Substring(0, 4)), int.Parse(r.dStr.Substring(4, 2)), int.Parse(r.dStr.Substring(6, 2)))
                            }
                         ).ToArray();
                    }

                    docs.Add(xdoc);
                }

            return docs.Count == 0 ? null : docs.ToArray();
        }

        /// <summary>
        /// Only the first row of the first table is converted here; everything below it comes from
        /// the relations FromRow follows. With a null or empty DataSet the result keeps just Firm
        /// and Context.
        /// </summary>
        public static XDocument ToXDocument(DataSet ds, string firm, string context, string format)
        {
            var result = new XDocument { Firm = firm, Context = context };
            if (ds != null && ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
            {
                result.Data = FromRow(ds.Tables[0].Rows[0], format);
                result.Id = ds.Tables[0].Rows[0]["PKEY"].ToString();
                if (!"raw".Equals(format))
                {
                    result.Properties = GetXProperties(ds.ExtendedProperties);
                }
            }
            return result;
        }

        /// <summary>
        /// Builds an XField named after the row's table. A row counts as a list entry when its
        /// table has REFPKEY with IDFIC or VALUEFIC, and then its value goes into the result
        /// itself; otherwise each column becomes a child field. Children is always set, possibly
        /// empty, which the recursive call below relies on.
        /// </summary>
        private static XField FromRow(DataRow row, string format)
        {
            var result = new XField { Id = row.Table.TableName };
            var fields = new List<XField>();
            if (!"raw".Equals(format))
            {
                result.Properties = GetXProperties(row.Table.ExtendedProperties);
            }

            // Layouts may later overwrite this display name when the field sits under a laid-out
            // parent.
            if (row.Table.ExtendedProperties.ContainsKey("GalbetoDesc") && !"raw".Equals(format))
            {
                result.Name = row.Table.ExtendedProperties["GalbetoDesc"].ToString();
            }

            // Each prefix names a column group, so ID reads IDFIC, IDQMODE, IDDB and so on. When
            // both groups exist they run in turn and the members written for VALUE overwrite those
            // written for ID.
            var listIds = new List<string>();
            if (row.Table.Columns.Contains("IDFIC") && row.Table.Columns.Contains("REFPKEY"))
            {
                listIds.Add("ID");
            }
            if (row.Table.Columns.Contains("VALUEFIC") && row.Table.Columns.Contains("REFPKEY"))
            {
                listIds.Add("VALUE");
            }

            foreach (var listId in listIds)
            {
                if (!"raw".Equals(format))
                {
                    result.CondParam = row[listId + "INFOCONDPARAM"] is DBNull ? null : row[listId + "INFOCONDPARAM"].ToString();
                    result.Context = row[listId + "FIC"] is DBNull ? null : row[listId + "FIC"].ToString();
                    result.QMode = row[listId + "QMODE"] is DBNull ? null : row[listId + "QMODE"].ToString();
                }

                // The stored database value goes through Serialize; DBNull gives null.
                result.ValueDB = row[listId + "DB"] is DBNull ? null : Serialize(row[listId + "DB"]);

                if (!"raw".Equals(format))
                {
                    // The list starts with the group's own column, adding a null entry when that
                    // cell is DBNull.
                    var multiValues = new List<XValue>
                    {
                        row[listId] is DBNull ? null : new XValue
                        {
                            Value = row[listId].ToString()
                        }
                    };

                    foreach (DataColumn col in row.Table.Columns)
                    {
                        // Picks numbered sibling columns: the character right after the prefix
                        // must sort below '9', so ID1 or VALUE2 qualify, while IDDB, IDFIC and
                        // IDQMODE do not because letters sort above '9'.
                        if (col.ColumnName.StartsWith(listId) && col.ColumnName.Length > listId.Length && col.ColumnName[listId.Length] < '9')
                        {
                            XValue val = new XValue
                            {
                                Value = row[col] is DBNull ? null : row[col].ToString()
                            };

                            if (col.ExtendedProperties.Contains("ColFunction"))
                            {
                                val.ColFunction = col.ExtendedProperties["ColFunction"].ToString();
                            }

                            multiValues.Add(val);
                        }
                    }

                    if (multiValues.Any())
                        result.Value = multiValues.ToArray();
                }

                // Only full format resolves value lists: the column's ValueList property names
                // another table in the same DataSet, whose rows become options with the third
                // column as Id and the fourth column onward as values. If both VALUEDB and IDDB
                // carry one, the IDDB list is kept.
                if ("full".Equals(format))
                {
                    foreach (var colName in new[] { "VALUEDB", "IDDB" })
                    {
                        if (row.Table.Columns.Contains(colName) && row.Table.Columns[colName].ExtendedProperties.Contains("ValueList"))
                        {
                            result.ValueList = row.Table.DataSet.Tables[row.Table.Columns[colName].ExtendedProperties["ValueList"].ToString()]
                                .Rows.Cast<DataRow>().Select(r => new XField
                                {
                                    Id = r[2].ToString(),
                                    Value = r.ItemArray.Skip(3)
                                        .Select(item => new XValue
                                        {
                                            Value = item.ToString()
                                        }).ToArray()
                                }).ToArray();
                        }
                    }
                }

                // Properties of all columns are merged and replace the table properties set above,
                // but only when at least one survives the sysProps filter.
                if (!"raw".Equals(format))
                {
                    var properties = new List<XProperty>();
                    foreach (DataColumn col in row.Table.Columns)
                    {
                        properties.AddRange(GetXProperties(col.ExtendedProperties));
                    }

                    if (properties.Count > 0)
                    {
                        result.Properties = properties.ToArray();
                    }
                }
            }

            if (listIds.Count == 0)
            {
                foreach (DataColumn col in row.Table.Columns)
                {
                    if (!sysCols.Contains(col.ColumnName) && !col.ColumnName.StartsWith("M$"))
                    {
                        var field = new XField
                        {
                            Id = col.ColumnName,
                            ValueDB = row[col] is DBNull ? null : Serialize(row[col]),
                            Properties = "raw".Equals(format) ? null : GetXProperties(col.ExtendedProperties)
                        };
                        if (!"raw".Equals(format))
                        {
                            if (col.ExtendedProperties.Contains("ColFunction")) field.ColFunction = col.ExtendedProperties["ColFunction"].ToString();
                            if (col.ExtendedProperties.Contains("Default")) field.Default = col.ExtendedProperties["Default"].ToString();
                            // A length of -1 is left out.
                            if (col.ExtendedProperties.Contains("dbDataLength") && !"-1".Equals(col.ExtendedProperties["dbDataLength"].ToString())) field.DataLength = col.ExtendedProperties["dbDataLength"].ToString();
                            // The first four characters of dbDataType are cut off.
                            if (col.ExtendedProperties.Contains("dbDataType")) field.DataType = col.ExtendedProperties["dbDataType"].ToString().Substring(4);
                            if (col.ExtendedProperties.Contains("Hidden")) field.ColFunction = col.ExtendedProperties["Hidden"].ToString();
                            if (col.ExtendedProperties.Contains("ContentRestrictions"))
                            {
                                // Codes 1 and 2 map to lower and upper; any other code leaves
                                // ContentRestriction unset.
                                if ("1".Equals(col.ExtendedProperties["ContentRestrictions"].ToString())) field.ContentRestriction = "lower";
                                else if ("2".Equals(col.ExtendedProperties["ContentRestrictions"].ToString())) field.ContentRestriction = "upper";
                            }
                        }

                        // Runs in every format, raw included. The property holds a List<string> of
                        // column names in this table; each becomes a Mul entry with that column's
                        // MULId and its cell as plain text, not passed through Serialize. Outside
                        // full format empty cells are skipped.
                        if (col.ExtendedProperties.ContainsKey("MULColumsConstraintInfo"))
                        {
                            field.MulId = col.ExtendedProperties["MULId"].ToString();
                            var constraints = (List<string>)col.ExtendedProperties["MULColumsConstraintInfo"];
                            var muls = new List<XField>();
                            foreach (var mulName in constraints)
                            {
                                var mulColumn = col.Table.Columns[mulName];
                                if ("full".Equals(format) || !string.IsNullOrEmpty(row[mulColumn].ToString()))
                                {
                                    muls.Add(new XField
                                    {
                                        Id = mulColumn.ExtendedProperties["MULId"].ToString(),
                                        ValueDB = row[mulColumn].ToString()
                                    });
                                }
                            }
                            field.Mul = muls.ToArray();
                        }

                        // Outside full format a column whose serialized value is null or empty is
                        // dropped.
                        if ("full".Equals(format) || !string.IsNullOrEmpty(field.ValueDB))
                        {
                            fields.Add(field);
                        }
                    }
                }
            }

            // Converts child rows recursively for every relation where this table is the parent,
            // in relation order and then row order.
            foreach (DataRelation rel in row.Table.DataSet.Relations)
            {
                if (rel.ParentTable == row.Table)
                {
                    foreach (DataRow child in row.GetChildRows(rel))
                    {
                        if (!sysTabs.Contains(child.Table.TableName) && ("full".Equals(format) || !"FEGRU".Equals(child.Table.TableName)))
                        {
                            var childField = FromRow(child, format);
                            // A child survives pruning when it has a value or kept children of its
                            // own, so an empty intermediate row still appears if something below
                            // it does.
                            if (("full".Equals(format) || !string.IsNullOrEmpty(childField.ValueDB)) || childField.Children.Length > 0)
                            {
                                fields.Add(childField);
                            }
                        }
                    }
                }
            }

            // The key uses the DataSet's first table, not the current row's table, so a layout
            // applies at every level under that root. Example: under a SEND root, children STATUS,
            // X, BEZEICHNUNG come out as BEZEICHNUNG, STATUS, X, with the first two renamed.
            string layoutKey = "P6." + row.Table.DataSet.Tables[0].TableName;
            if (layouts.ContainsKey(layoutKey) && fields.Count > 0)
            {
                var sorted = new List<XField>();
                foreach (KeyValuePair<string, string> infos in layouts[layoutKey])
                {
                    XField field;
                    // Moves every field with this Id, not only the first, so repeated child rows
                    // of one table stay together.
                    while ((field = fields.Where(child => child.Id == infos.Key).FirstOrDefault()) != null)
                    {
                        field.Name = infos.Value;
                        sorted.Add(field);
                        fields.Remove(field);
                    }
                }
                // Fields without a layout entry follow in their original relative order.
                sorted.AddRange(fields);
                result.Children = sorted.ToArray();
            }
            else
            {
                result.Children = fields.ToArray();
            }
            return result;
        }

        private static XProperty[] GetXProperties(PropertyCollection properties)
        {
            // Returns an empty array, not null, when every key is filtered out. Keys are compared
            // as objects, which for string keys means by content; a null value stays null.
            return properties.Cast<DictionaryEntry>().Where(prop => !sysProps.Contains(prop.Key)).Select(prop => new XProperty
            {
                Key = prop.Key.ToString(),
                Value = prop.Value == null ? null : prop.Value.ToString()
            }).ToArray();
        }

        /// <summary>
        /// Turns a cell value into the inner text of its XmlSerializer output. Example: the string
        /// abc serializes to a declaration plus &lt;string&gt;abc&lt;/string&gt;, and the text
        /// between the first '&gt;' and the following '&lt;' is abc. A value whose text is empty
        /// returns null before any serializer is built.
        /// </summary>
        private static string Serialize(object obj)
        {

            if (string.IsNullOrEmpty(obj.ToString())) return null;

            var xmlSerializer = new XmlSerializer(obj.GetType());

            var textWriter = new StringWriter();
            xmlSerializer.Serialize(textWriter, obj);
            var result = textWriter.ToString();
            textWriter.Close();

            // Declaration, namespace attributes and zero-valued position attributes are stripped
            // and Schema tags set on their own lines before the cut below.
            result = result.Replace("<?xml version=\"1.0\" encoding=\"utf-16\"?>", string.Empty)
                .Replace(" xmlns:xsi=\"http://www.w3.org/2001/XMLSchema-instance\"", string.Empty)
                .Replace(" xmlns:xsd=\"http://www.w3.org/2001/XMLSchema\"", string.Empty)
                .Replace(" RowIndex=\"0\"", string.Empty)
                .Replace(" ColumnIndex=\"0\"", string.Empty)
                .Replace(" RowSpan=\"0\"", string.Empty)
                .Replace(" ColumnSpan=\"0\"", string.Empty)
                .Replace("<Schema", "\r\n<Schema")
                .Replace("Schema>", "Schema>\r\n")
                .Trim();

            // Keeps the text after the root's opening tag up to the next '<', so for an element
            // with child elements only the text before the first child is returned; characters
            // such as & remain escaped as XML entities.
            result = result.Substring(result.IndexOf('>') + 1);
            result = result.Substring(0, result.IndexOf('<'));

            return result;
        }
    }
}
