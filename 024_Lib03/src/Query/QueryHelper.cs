/*
 * Builds query definitions and converts them between forms. The settings are firm, context, list
 * key or list items, filter items, detail lists and options, and the forms are a QueryDescriptor,
 * a Base64 string and a FILTER data table. Every public constructor ends in one private
 * constructor that copies the given arrays into the class's own lists. The Base64 form comes from
 * a QueryDescriptor compressed by DataProtector.Deflate and is read back through
 * DataProtector.Inflate, so both directions depend on that pair. The implicit conversion to
 * QueryDescriptor and the FILTER-table conversion both branch on whether ListPKey is empty,
 * choosing a key-based or an item-based list definition.
 */
using Lib02.Security;
using Lib04.Query;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using PatConstants;
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Xml;

namespace Lib03.Query
{
    /// <summary>
    /// The scalar properties are plain wrappers over the hidden fields. The three list properties
    /// hand out the live lists, so callers who change FilterItems, ListItems or DetailLists change
    /// what Convert, Copy and the implicit conversions see.
    /// </summary>
    public class QueryHelper
    {
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _BoolOp;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private bool _Customizable;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _Firm;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private bool _IgnoreRowCount;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _ListPKey;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _PreCondition;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _TableSelectors;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _TargetContext;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _ValueListCondition;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private string _Caption;

        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        private short _DialogResult;

        /// <summary>
        /// Each list is created once and never replaced; constructors only add to it, so it is
        /// empty rather than null when no items were given.
        /// </summary>
        private List<DetailListDescriptor> _detailLists = new List<DetailListDescriptor>();

        private List<FilterItemDescriptor> _filterItems = new List<FilterItemDescriptor>();

        private List<ListItemDescriptor> _listItems = new List<ListItemDescriptor>();

        /// <summary>
        /// Key-based form: the list is identified by listPKey, so no list items or detail lists are
        /// passed and DialogResult starts at 0.
        /// </summary>
        public QueryHelper(string firm,
            string targetContext,
            string listPKey,
            FilterItemDescriptor[] filterItems,
            string boolOp = null,
            string tableSelectors = null,
            string preCondition = null,
            string valueListCondition = null,
            bool ignoreRowCount = false,
            bool customizable = false,
            string caption = null)
            : this(firm,
                  targetContext,
                  listPKey,
                  null,
                  boolOp,
                  filterItems,
                  tableSelectors,
                  preCondition,
                  valueListCondition,
                  ignoreRowCount,
                  customizable,
                  null,
                  caption,
                  0)
        {
        }

        /// <summary>
        /// Item-based form without detail lists; ListPKey stays null, which the implicit
        /// QueryDescriptor conversion treats like an empty key and so takes the item-based branch.
        /// </summary>
        public QueryHelper(string firm,
            string targetContext,
            ListItemDescriptor[] listItems,
            FilterItemDescriptor[] filterItems,
            string boolOp = null,
            string tableSelectors = null,
            string preCondition = null,
            string valueListCondition = null,
            bool ignoreRowCount = false,
            bool customizable = false,
            string caption = null)
            : this(firm,
                  targetContext,
                  null,
                  listItems,
                  boolOp,
                  filterItems,
                  tableSelectors,
                  preCondition,
                  valueListCondition,
                  ignoreRowCount,
                  customizable,
                  null,
                  caption,
                  0)
        {
        }

        /// <summary>
        /// Same as the item-based form above but also fills the detail lists, which only the
        /// item-based descriptor carries.
        /// </summary>
        public QueryHelper(string firm,
            string targetContext,
            ListItemDescriptor[] listItems,
            FilterItemDescriptor[] filterItems,
            DetailListDescriptor[] detailLists,
            string boolOp = null,
            string tableSelectors = null,
            string preCondition = null,
            string valueListCondition = null,
            bool ignoreRowCount = false,
            bool customizable = false,
            string caption = null)
            : this(firm,
                  targetContext,
                  null,
                  listItems,
                  boolOp,
                  filterItems,
                  tableSelectors,
                  preCondition,
                  valueListCondition,
                  ignoreRowCount,
                  customizable,
                  detailLists,
                  caption,
                  0)
        {
        }

        /// <summary>
        /// query must not be null, since its members are read directly; null lists in it become
        /// empty lists here, and DialogResult is reset to 0 instead of being taken from the
        /// descriptor.
        /// </summary>
        public QueryHelper(string firm, QueryDescriptor query)
            : this(firm,
                  query.Context,
                  query.ListPKey,
                  query.ListItems == null ? null : query.ListItems.ToArray(),
                  query.BoolOp,
                  query.FilterItems == null ? null : query.FilterItems.ToArray(),
                  query.TableSelectors,
                  query.PreCondition,
                  query.ValueListCondition,
                  query.IgnoreRowCount,
                  query.Customizable,
                  query.DetailLists == null ? null : query.DetailLists.ToArray(),
                  query.Caption,
                  0)
        {
        }

        /// <summary>
        /// Null or empty arrays are skipped, so the lists stay empty but never null; the array
        /// elements themselves are shared with the caller, not cloned.
        /// </summary>
        private QueryHelper(string firm,
            string targetContext,
            string listPKey,
            ListItemDescriptor[] listItems,
            string boolOp,
            FilterItemDescriptor[] filterItems,
            string tableSelectors,
            string preCondition,
            string valueListCondition,
            bool ignoreRowCount,
            bool customizable,
            DetailListDescriptor[] detailLists,
            string caption,
            short dialogResult)
        {
            Firm = firm;
            TargetContext = targetContext;
            ListPKey = listPKey;
            if (listItems != null && listItems.Length > 0)
                _listItems.AddRange(listItems);
            BoolOp = boolOp;
            if (filterItems != null && filterItems.Length > 0)
                _filterItems.AddRange(filterItems);
            TableSelectors = tableSelectors;
            PreCondition = preCondition;
            ValueListCondition = valueListCondition;
            IgnoreRowCount = ignoreRowCount;
            Customizable = customizable;
            if (detailLists != null && detailLists.Length > 0)
                _detailLists.AddRange(detailLists);
            Caption = caption;
            DialogResult = dialogResult;
        }

        /// <summary>
        /// The copy gets new lists holding the same descriptor objects, so adding or removing items
        /// on the copy leaves this helper's lists unchanged; it also carries over DialogResult,
        /// which the public constructors always set to 0.
        /// </summary>
        public QueryHelper Copy() =>
            new QueryHelper(Firm,
                            TargetContext,
                            ListPKey,
                            _listItems.ToArray(),
                            BoolOp,
                            _filterItems.ToArray(),
                            TableSelectors,
                            PreCondition,
                            ValueListCondition,
                            IgnoreRowCount,
                            Customizable,
                            _detailLists.ToArray(),
                            Caption,
                            DialogResult);

        /// <summary>
        /// Null gives null; otherwise the descriptor is compressed through Serialize, the stream is
        /// disposed after its bytes are read, and the bytes are Base64-encoded, making this the
        /// inverse of Convert(string).
        /// </summary>
        public static string Convert(QueryDescriptor value)
        {
            if (value is null)
                return null;
            using (MemoryStream serializationStream = Serialize(value))
                return System.Convert.ToBase64String(serializationStream.ToArray());
        }

        /// <summary>
        /// Null or empty text gives null; any other text must be valid Base64, or FromBase64String
        /// throws a FormatException.
        /// </summary>
        public static QueryDescriptor Convert(string value) =>
            string.IsNullOrEmpty(value) ? (QueryDescriptor)null : Deserialize(System.Convert.FromBase64String(value));

        /// <summary>
        /// Adds one row per usable filter item and records the context, boolean operator and,
        /// depending on the mode, the list definition in the table's ExtendedProperties.
        /// </summary>
        public TableDefs.FILTERDataTable Convert(enumListDefinitionMode listDefinitionMode)
        {
            TableDefs.FILTERDataTable dt = new TableDefs.FILTERDataTable();
            TableDefs.FILTERRow row;
            // One scratch Main element is reused for every row and only its inner XML is stored.
            // Parameters A=1 and B=2 give "<A>1</A><B>2</B>" without the Main wrapper.
            XmlNode mainNode = CreateMainNode();
            XmlDocument ownerDocument = mainNode.OwnerDocument;

            dt.ExtendedProperties.Add("Context", TargetContext);
            foreach (FilterItemDescriptor filterItem in FilterItems)
            {
                string filtPKey = filterItem.FiltPKey;
                string symbolName = filterItem.SymbolName;
                // Items whose key or symbol name is null or empty are skipped without error,
                // because CompareString treats null like an empty string.
                if (Operators.CompareString(filtPKey, "", false) != 0 && Operators.CompareString(symbolName, "", false) != 0)
                {
                    row = dt.NewFILTERRow();
                    row.FILTER = filtPKey;
                    row.SYMBOLNAME = symbolName;
                    // Clears the previous item's children so parameters do not pile up from one
                    // row to the next.
                    mainNode.RemoveAll();
                    foreach (KeyValuePair<string, string> filterItemParameter in filterItem.Parameters)
                        mainNode.AppendChild(ownerDocument.CreateElement(filterItemParameter.Key)).InnerText = filterItemParameter.Value;
                    row.VALUESXMLNODE = mainNode.InnerXml;
                    dt.Rows.Add(row);
                }
            }
            // A null or empty BoolOp adds no entry to the table.
            if (Operators.CompareString(BoolOp, "", false) != 0)
                dt.ExtendedProperties.Add("BoolOp", BoolOp);
            // Without the UsePKey flag in the mode, the table carries only the context, the filter
            // rows and BoolOp.
            if ((listDefinitionMode & enumListDefinitionMode.UsePKey) == enumListDefinitionMode.UsePKey)
            {
                if (Operators.CompareString(ListPKey, "", false) != 0)
                {
                    if (dt.ExtendedProperties.ContainsKey("ListKey"))
                        dt.ExtendedProperties["ListKey"] = ListPKey;
                    else
                        dt.ExtendedProperties.Add("ListKey", ListPKey);
                    // PreCondition is written as its own property only next to a ListKey; in the
                    // other branch it travels inside the serialized ListDef.
                    if (Operators.CompareString(PreCondition, "", false) != 0)
                        dt.ExtendedProperties.Add("PreCondition", PreCondition);
                }
                else
                {
                    // An empty TableSelectors defaults to "{T:" + context + "}", so context ORDERS
                    // gives "{T:ORDERS}". The boolean argument is true only when the mode equals
                    // UseBoth exactly, and filter items are left null here because they are
                    // already stored as rows.
                    QueryDescriptor queryDescriptor = new QueryDescriptor(Firm, TargetContext, null, BoolOp, IgnoreRowCount, _listItems, string.IsNullOrEmpty(TableSelectors) ? "{T:" + TargetContext + "}" : TableSelectors, PreCondition, ValueListCondition, listDefinitionMode == enumListDefinitionMode.UseBoth, _detailLists);
                    dt.ExtendedProperties.Add("ListDef", Convert(queryDescriptor));
                }
            }
            return dt;
        }

        /// <summary>
        /// Null or empty bytes give null; otherwise the bytes are wrapped in a stream positioned at
        /// 0 and inflated.
        /// </summary>
        public static QueryDescriptor Deserialize(byte[] value)
        {
            if (value == null || value.Length == 0)
                return null;
            using (MemoryStream serializationStream = new MemoryStream(value) { Position = 0L })
                return Deserialize(serializationStream);
        }

        /// <summary>
        /// The direct cast means inflated data of another type throws instead of yielding null.
        /// </summary>
        public static QueryDescriptor Deserialize(MemoryStream value) =>
            (QueryDescriptor)DataProtector.Inflate(value);

        /// <summary>
        /// The caller owns the returned stream; Convert(QueryDescriptor) disposes it after taking
        /// the bytes.
        /// </summary>
        public static MemoryStream Serialize(QueryDescriptor value) =>
            DataProtector.Deflate(value);

        /// <summary>
        /// Accepts either the Base64 text form or a descriptor object; anything else, including
        /// null, gives null.
        /// </summary>
        public static QueryDescriptor ToQueryDescriptor(object queryDescriptor)
        {
            if (queryDescriptor is string)
                return Convert(Conversions.ToString(queryDescriptor));
            return queryDescriptor is QueryDescriptor descriptor ? descriptor : null;
        }

        /// <summary>
        /// Goes through the QueryDescriptor conversion first, so the string keeps the same
        /// key-based or item-based choice.
        /// </summary>
        public static implicit operator string(QueryHelper value) =>
            value is null ? null : Convert((QueryDescriptor)value);

        /// <summary>
        /// A non-empty ListPKey gives a key-based descriptor that leaves out list items, detail
        /// lists, Caption and DialogResult. Otherwise the item-based descriptor includes all of
        /// them.
        /// </summary>
        public static implicit operator QueryDescriptor(QueryHelper value)
        {
            if (value is null)
                return null;
            return Operators.CompareString(value.ListPKey, "", false) != 0
                ? new QueryDescriptor(value.Firm, value.TargetContext, value._filterItems, value.BoolOp, value.IgnoreRowCount, value.ListPKey, value.TableSelectors, value.PreCondition, value.ValueListCondition, value.Customizable)
                : new QueryDescriptor(value.Firm, value.TargetContext, value._filterItems, value.BoolOp, value.IgnoreRowCount, value._listItems, value.TableSelectors, value.PreCondition, value.ValueListCondition, value.Customizable, value._detailLists, value.Caption, value.DialogResult);
        }

        public string BoolOp
        {
            get => _BoolOp;
            set => _BoolOp = value;
        }

        public bool Customizable
        {
            get => _Customizable;
            set => _Customizable = value;
        }

        public string Firm
        {
            get => _Firm;
            set => _Firm = value;
        }

        public bool IgnoreRowCount
        {
            get => _IgnoreRowCount;
            set => _IgnoreRowCount = value;
        }

        public string ListPKey
        {
            get => _ListPKey;
            set => _ListPKey = value;
        }

        public string PreCondition
        {
            get => _PreCondition;
            set => _PreCondition = value;
        }

        public string TableSelectors
        {
            get => _TableSelectors;
            set => _TableSelectors = value;
        }

        public string TargetContext
        {
            get => _TargetContext;
            set => _TargetContext = value;
        }

        public string ValueListCondition
        {
            get => _ValueListCondition;
            set => _ValueListCondition = value;
        }

        public string Caption
        {
            get => _Caption;
            set => _Caption = value;
        }

        public short DialogResult 
        {
            get => _DialogResult;
            set => _DialogResult = value;
        }

        /// <summary>
        /// Returns the list itself, not a copy, so detail lists can still be added after
        /// construction.
        /// </summary>
        public List<DetailListDescriptor> DetailLists => _detailLists;

        public List<FilterItemDescriptor> FilterItems => _filterItems;

        public List<ListItemDescriptor> ListItems => _listItems;

        /// <summary>
        /// Each call makes a new XmlDocument whose only child is an empty Main element; nodes
        /// appended to it must be created by that element's OwnerDocument.
        /// </summary>
        public static XmlNode CreateMainNode()
        {
            XmlDocument xmlDocument = new XmlDocument();
            xmlDocument.LoadXml("<Main/>");
            return xmlDocument.FirstChild;
        }
    }
}
