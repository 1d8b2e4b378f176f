/*
 * Presents a hierarchical list as an observable collection of rows, where each value sits in a
 * child row of the LISTST03ST01 table. A Column exists only for a LISTST03 row that has a related
 * LFLD row, and its descriptor maps the LFLD database type to a .NET type. Each Row keeps a
 * dictionary from Column to child value row, creating and adding child rows on demand and linking
 * each to its column's LISTST03 row. The Row indexer picks the VALUENUM, VALUEDAT or VALUESTR
 * column from the column type. Assigning the LISTST03 table wires its delete events, and each
 * RowDeleted invokes an action that _pendingDeleteActions yields for the deleted row.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Lib04.Common;
using Lib04.Common.CommonFunctions;
using Lib04.Collections.Generic;
using PatConstants;

namespace Lib03.List
{
	public class HierarchicalListHelper : System.Collections.ObjectModel.ObservableCollection<HierarchicalListHelper.Row>
	{
		/// <summary>
		/// Passes the three tables of one list definition to the table-level constructor.
		/// </summary>
		public HierarchicalListHelper(ListDefinition listDefinition) : this(listDefinition.LISTST03, listDefinition.LISTST03ST01, listDefinition.LFLD)
		{
		}
		public HierarchicalListHelper(ListDefinition.LISTST03DataTable dtListST03, ListDefinition.LISTST03ST01DataTable dtListST03ST01, ListDefinition.LFLDDataTable dtLfld)
		{
			_columns = new System.Collections.Generic.List<Column>();
			// The pool is given a no-op action when it is built.
			_pendingDeleteActions = new Pool<System.Data.DataRow, System.Action>(new System.Action(() => { }));
			// Assigning through the property, not the backing field, subscribes the delete
			// handlers.
			_dtListST03 = dtListST03;
			_dtListST03ST01 = dtListST03ST01;
			_dtLfld = dtLfld;
		}
		#region #Events#

		/// <summary>
		/// The setter unhooks both handlers from the old table before it hooks them to the new one.
		/// This way a replaced table no longer calls back into this helper. The Synchronized
		/// attribute makes the swap lock on the instance.
		/// </summary>
		private ListDefinition.LISTST03DataTable _dtListST03{ 
			get => __dtListST03;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.Data.DataRowChangeEventHandler rowDeletedHandler = new System.Data.DataRowChangeEventHandler(_dtListST03_RowDeleted);
				System.Data.DataRowChangeEventHandler rowDeletingHandler = new System.Data.DataRowChangeEventHandler(_dtListST03_RowDeleting);
				var listST03Table = __dtListST03;
				if (listST03Table != null)
				{
					listST03Table.RowDeleted -= rowDeletedHandler;
					listST03Table.RowDeleting -= rowDeletingHandler;
				}
				__dtListST03 = value;
				listST03Table = __dtListST03;
				if (listST03Table != null)
				{
					listST03Table.RowDeleted += rowDeletedHandler;
					listST03Table.RowDeleting += rowDeletingHandler;
				}
			}
		}

		private void _dtListST03_RowDeleted(object sender, System.Data.DataRowChangeEventArgs e)
		{
			// Asks the pool for the action tied to the deleted row and runs it.
			_pendingDeleteActions.RollOut(e.Row).Invoke();
		}

		private void _dtListST03_RowDeleting(object sender, System.Data.DataRowChangeEventArgs e)
		{
		}

		#endregion

		#region #Inner classes#

		public class Column
		{
			/// <summary>
			/// Returns null unless the helper and row are non-null, the row belongs to this
			/// helper's own LISTST03 table (checked by reference) and the row has an LFLD parent.
			/// </summary>
			public static Column CreateInstance(HierarchicalListHelper helper, ListDefinition.LISTST03Row listST03Row)
			{
				if (helper != null && listST03Row != null && ReferenceEquals(helper._dtListST03, listST03Row.Table))
				{
					ListDefinition.LFLDRow lfldRow = listST03Row.LFLDRow;
					if (lfldRow != null)
						return new Column(helper, listST03Row, lfldRow);
				}
				return null;
			}
			private Column(HierarchicalListHelper helper, ListDefinition.LISTST03Row listST03Row, ListDefinition.LFLDRow lfldRow)
			{
				_lfldRow = lfldRow;
				_listST03Row = listST03Row;
				// The descriptor takes both its type and its caption from the LFLD row.
				_pd = new RowItemDescriptor(lfldRow);
			}
			public System.Type ColumnType
			{ 
				get
				{
					return _pd.PropertyType;
				}
			}
			internal ListDefinition.LISTST03Row ListST03Row
			{ 
				get
				{
					return _listST03Row;
				}
			}
			internal PropertyDescriptor PropertyDescriptor
			{ 
				get
				{
					return _pd;
				}
			}

			private ListDefinition.LFLDRow _lfldRow;
			private ListDefinition.LISTST03Row _listST03Row;
			private RowItemDescriptor _pd;
		}
		public class Row : DependencyObject
		{
			internal Row(HierarchicalListHelper helper, System.Collections.Generic.Dictionary<Column, ListDefinition.LISTST03ST01Row> items)
			{
				_helper = helper;
				_items = items;
			}
			/// <summary>
			/// Returns null for a null column or for one the row has no entry for. A double column
			/// maps to VALUENUM and a DateTime column to VALUEDAT. Every other type, including
			/// string, byte[] and object, maps to VALUESTR.
			/// </summary>
			private System.Data.DataColumn GetValueColumn(Column column)
			{
				if (column != null && _items.ContainsKey(column))
				{
					System.Type type = column.ColumnType;
					if (type == typeof(double)) return _helper._dtListST03ST01.VALUENUMColumn;
					if (type == typeof(System.DateTime) || type == typeof(System.DateTime))
						return _helper._dtListST03ST01.VALUEDATColumn;
					return _helper._dtListST03ST01.VALUESTRColumn;
				}
				else
				{
					return null;
				}
			}
			/// <summary>
			/// A new child row replaces a missing, null or Detached entry, so the caller always
			/// receives a row that is attached to the table.
			/// </summary>
			private ListDefinition.LISTST03ST01Row GetValueRow(Column column)
			{
				ListDefinition.LISTST03ST01Row row;
				if (!_items.ContainsKey(column))
				{
					row = NewLISTST03ST01Row(column);
					_items.Add(column, row);
				}
				else if (_items[column] == null || _items[column].RowState == System.Data.DataRowState.Detached)
				{
					row = NewLISTST03ST01Row(column);
					_items[column] = row;
				}
				else
				{
					row = _items[column];
				}
				return row;
			}
			/// <summary>
			/// Deletes each attached child row but keeps the dictionary entries.
			/// </summary>
			public void Delete()
			{
				foreach (System.Collections.Generic.KeyValuePair<Column, ListDefinition.LISTST03ST01Row> keyValuePair in _items)
				{
					if (keyValuePair.Value != null && keyValuePair.Value.RowState != System.Data.DataRowState.Detached)
						keyValuePair.Value.Delete();
				}
			}
			public object this[Column column]
			{ 
				get
				{
					System.Data.DataColumn dataColumn = GetValueColumn(column);
					// For a column with no entry, the getter returns null without calling
					// GetValueRow, so reading never creates child rows.
					return dataColumn == null ? null : CommonFunctions.NVL(GetValueRow(column), dataColumn, null);
				}
				set
				{
					// GetValueRow runs first because it adds an entry for an unknown column. Only
					// after that can GetValueColumn resolve the column instead of returning null.
					ListDefinition.LISTST03ST01Row rowST03ST01 = GetValueRow(column);
					System.Data.DataColumn dataColumn = GetValueColumn(column);
					bool updateValue = true;
					if (updateValue && ReferenceEquals(dataColumn, _helper._dtListST03ST01.VALUESTRColumn))
					{
						// A null value is stored as DBNull.
						rowST03ST01[dataColumn] = RuntimeHelpers.GetObjectValue(value == null ? DBNull.Value : value);
					}
					else if (updateValue && ReferenceEquals(dataColumn, _helper._dtListST03ST01.VALUEDATColumn))
					{
						// Conversions.ToDate turns null into DateTime.MinValue. Both null and
						// MinValue therefore end up as DBNull.
						System.DateTime dateTimeValue = Conversions.ToDate(value);
						if (value == null || System.DateTime.Compare(dateTimeValue, System.DateTime.MinValue) == 0)
						{
							rowST03ST01[dataColumn] = System.DBNull.Value;
						}
						else
						{
							rowST03ST01[dataColumn] = dateTimeValue;
						}
					}
					else if (updateValue && ReferenceEquals(dataColumn, _helper._dtListST03ST01.VALUENUMColumn))
					{
						double doubleValue = Conversions.ToDouble(value);
						if (value == null || doubleValue == 0)
						{
							rowST03ST01[dataColumn] = System.DBNull.Value;
						}
						else
						{
							rowST03ST01[dataColumn] = doubleValue;
						}
					}
				}
			}
			/// <summary>
			/// The child row is linked to the column's LISTST03 row and added to the table right
			/// away, so it enters the Added state.
			/// </summary>
			private ListDefinition.LISTST03ST01Row NewLISTST03ST01Row(Column column)
			{
				ListDefinition.LISTST03ST01Row rowST03ST01 = _helper._dtListST03ST01.NewLISTST03ST01Row();
				rowST03ST01.SetParentRow(column.ListST03Row);
				_helper._dtListST03ST01.Rows.Add(rowST03ST01);
				return rowST03ST01;
			}

			private HierarchicalListHelper _helper;
			private System.Collections.Generic.Dictionary<Column, ListDefinition.LISTST03ST01Row> _items;
		}
		public class RowItemDescriptor : PropertyDescriptor
		{
			/// <summary>
			/// The descriptor's name comes from GenerateRandom32Id with a "_" argument, not from
			/// the LFLD row.
			/// </summary>
			public RowItemDescriptor(ListDefinition.LFLDRow lfldRow) : base(CommonFunctions.GenerateRandom32Id("_"), new System.Attribute[0]) => _lfldRow = lfldRow;
			public override bool CanResetValue(object component)
			{
				return true;
			}
			public override System.Type ComponentType
			{
				get
				{
					return typeof(Row);
				}
			}
			public override string DisplayName 
			{ 
				get
				{
					return _lfldRow.Caption;
				}
			}
			/// <summary>
			/// GetValue and SetValue ignore the component. Values are read and written through
			/// Row's indexer, keyed by Column.
			/// </summary>
			public override object GetValue(object component)
			{
				return null;
			}
			public override bool IsReadOnly 
			{ 
				get
				{
					return false;
				}
			}
			public override System.Type PropertyType 
			{ 
				get
				{
					// Database types not listed here fall back to object, which the Row indexer
					// stores in VALUESTR.
					switch ((PatConstants.enumDatabaseDataTypes)_lfldRow.DBColumnType)
					{
						case PatConstants.enumDatabaseDataTypes.enumLongBinary:
							return typeof(byte[]);
						case PatConstants.enumDatabaseDataTypes.enumChar:
						case PatConstants.enumDatabaseDataTypes.enumLongChar:
						case PatConstants.enumDatabaseDataTypes.enumLongText:
							return typeof(string);
						case PatConstants.enumDatabaseDataTypes.enumDate:
						case PatConstants.enumDatabaseDataTypes.enumDateTime:
							return typeof(System.DateTime);
						case PatConstants.enumDatabaseDataTypes.enumNumeric:
							return typeof(double);
					}
					return typeof(object);
				}
			}
			public override void ResetValue(object component)
			{
			}
			public override void SetValue(object component, object value)
			{
			}
			public override bool ShouldSerializeValue(object component)
			{
				return false;
			}

			private ListDefinition.LFLDRow _lfldRow;

		}
		#endregion

		private System.Collections.Generic.List<Column> _columns;
		/// <summary>
		/// The pool holds actions keyed by data row and is drawn on by the RowDeleted handler.
		/// </summary>
		private Pool<System.Data.DataRow, System.Action> _pendingDeleteActions;
		[DebuggerBrowsable(DebuggerBrowsableState.Never)]
		[AccessedThroughProperty("_dtListST03")]
		private ListDefinition.LISTST03DataTable __dtListST03;
		private ListDefinition.LFLDDataTable _dtLfld;
		private ListDefinition.LISTST03ST01DataTable _dtListST03ST01;
	}
}
