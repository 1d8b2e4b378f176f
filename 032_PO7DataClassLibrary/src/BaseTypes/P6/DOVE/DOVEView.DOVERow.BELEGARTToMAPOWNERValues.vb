' Exposes the child records of a DOVE row as typed properties. Each child table is fetched by name
' through the base class, and its rows are found through an index keyed on REFPKEY, matched
' against this row's PKEY. The repeating VIELZWIDBER children are reached by position or by IDDB
' id, and can be padded with new rows on request. Every other child table here is treated as
' holding one row per parent, which its _Row getter creates when missing. The string properties
' are built on those _Row getters, so reading or writing any of them may add a row to a child
' table.
Option Strict On
Option Explicit On

Imports PO7DataClassLibrary.BaseTypes.P6.VIELZWIDBER.VIELZWIDBERView
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE

	Partial Public Class DOVEView
		Inherits ObroFen.Data.Specialized.ModelView

		Partial Public Class DOVETable
			Inherits ObroFen.Data.Specialized.ModelTable

			Partial Public Class DOVERow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' Returns the VIELZWIDBER child at position rowIndex among this row's children, or
				''' Nothing when it is absent and ensureRow is False; with ensureRow True, missing
				''' positions are filled with new rows.
				''' </summary>
				Public ReadOnly Property VIELZWIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
						' Children are found by looking up this row's PKEY in the index on
						' REFPKEY, so position means order within that index.
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count > rowIndex Then Return CType(childRows(rowIndex), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
						' When rowIndex is past the end, the row is either created on demand or
						' Nothing is returned; a negative rowIndex never gets here because Count
						' is never below zero.
						If ensureRow Then
							Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
							' The loop condition rereads childRows.Count, so it ends only if the
							' index collection grows as each AddRow inserts a row carrying this
							' REFPKEY. Example: with 2 children and rowIndex 4, rows with IDX 2, 3
							' and 4 are added.
							Do
								row = CType(table.NewRow, VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
								' Format "N" gives the GUID as 32 hex digits without hyphens; each
								' new child gets its own key.
								row.PKEY = System.Guid.NewGuid.ToString("N")
								row.REFPKEY = PKEY
								' IDX records the position the new row will take, taken from the
								' count before it is added.
								row.IDX = childRows.Count
								table.AddRow(row)
							Loop While childRows.Count <= rowIndex
							' Only the last row created is returned; the earlier padding rows stay
							' in the table with empty values.
							Return row
						Else
							Return Nothing
						End If
					End Get
				End Property

				''' <summary>
				''' Looks up a VIELZWIDBER child by this row's PKEY and IDDB together. skipRows
				''' picks among several children that share the same id, so 0 means the first match.
				''' </summary>
				Public ReadOnly Property VIELZWIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
						' This composite index holds only the children whose IDDB equals id, so
						' both the Count check and the IDX below are counted within those matches.
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(PKEY, id)
						If childRows.Count > skipRows Then Return CType(childRows(skipRows), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
						' With ensureRow True, new rows are appended until skipRows + 1 rows carry
						' this id. For example, with no match and skipRows 1, two rows are created
						' and the second is returned.
						If ensureRow Then
							Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
							Do
								row = CType(table.NewRow, VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
								row.PKEY = System.Guid.NewGuid.ToString("N")
								row.REFPKEY = PKEY
								row.IDX = childRows.Count
								' The id is stamped on each padding row so that it appears in the
								' composite index the loop condition rereads.
								row.IDDB = id
								table.AddRow(row)
							Loop While childRows.Count <= skipRows
							Return row
						Else
							Return Nothing
						End If
					End Get
				End Property

				''' <summary>
				''' Lists every VIELZWIDBER child of this row in index order, without creating any.
				''' </summary>
				Public ReadOnly Property VIELZWIDBER_Rows() As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
						Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
					End Get
				End Property

				''' <summary>
				''' Lists only the VIELZWIDBER children whose IDDB equals id; reading never adds
				''' rows.
				''' </summary>
				Public ReadOnly Property VIELZWIDBER_Rows(id As String) As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
						Return table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
					End Get
				End Property


				''' <summary>
				''' Reads or writes the IDDB of the child at a position. The getter yields Nothing
				''' through the null-conditional when the position is absent.
				''' </summary>
				Public Property VIELZWId(index As Integer) As String
					Get
						Return VIELZWIDBER_Row(index)?.IDDB
					End Get
					Set(value As String)
						' Writing pads the child list up to index, so setting index 3 on a row
						' without children adds four rows and sets the id only on the last.
						VIELZWIDBER_Row(index, True).IDDB = value
					End Set
				End Property

				''' <summary>
				''' Reads or writes VALUEDB of the child found by id and skipRows. The getter never
				''' creates rows and returns Nothing when no match exists.
				''' </summary>
				Public Property VIELZWEl(id As String, Optional skipRows As Integer = 0) As String
					Get
						Dim cRow = VIELZWIDBER_Row(id, False, skipRows)
						If cRow IsNot Nothing Then Return cRow.VALUEDB
						Return Nothing
					End Get
					Set(value As String)
						' The setter passes ensureRow True, so a missing match is created with
						' IDDB already set to id before VALUEDB is assigned.
						VIELZWIDBER_Row(id, True, skipRows).VALUEDB = value
					End Set
				End Property

				''' <summary>
				''' Positional counterpart of the id-based VIELZWEl. Reading returns Nothing past
				''' the end, and writing pads the list as VIELZWId does.
				''' </summary>
				Public Property VIELZWEl(index As Integer) As String
					Get
						Dim cRow = VIELZWIDBER_Row(index)
						If cRow IsNot Nothing Then Return cRow.VALUEDB
						Return Nothing
					End Get
					Set(value As String)
						VIELZWIDBER_Row(index, True).VALUEDB = value
					End Set
				End Property

				''' <summary>
				''' Returns the single BELEGART child of this row. The first indexed row is used,
				''' and when there is none, a new row with a fresh key is added and returned, so the
				''' result is never Nothing.
				''' </summary>
				Public ReadOnly Property BELEGART_Row() As BELEGARTTable.BELEGARTRow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("BELEGART"), BELEGARTTable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						' Only childRows(0) is used, so any further BELEGART rows for this parent
						' are ignored by all the properties below.
						If childRows.Count <> 0 Then Return CType(childRows(0), BELEGARTTable.BELEGARTRow)
						Dim row = CType(table.NewRow, BELEGARTTable.BELEGARTRow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' The stored code of BELEGART lives in VALUEDB; even a read goes through
				''' BELEGART_Row and may add the child row.
				''' </summary>
				Public Property BELEGART() As String
					Get
						Return BELEGART_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = BELEGART_Row
						' Skips all writes when Compare.String reports the new value equal to the
						' stored one, so VALUE, VALUE1 and VALUE2 are left untouched on a repeat
						' assignment.
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						' VALUE is set to the raw code as well, so BELEGART_DESC shows the code
						' itself until something else overwrites VALUE.
						row.VALUE = value
						' VALUE1 and VALUE2 belong to the previous code, so they are cleared
						' whenever the code changes.
						row.VALUE1 = Nothing
						row.VALUE2 = Nothing
					End Set
				End Property

				''' <summary>
				''' Returns VALUE, not VALUEDB; it matches the code right after a setter call but
				''' can differ if VALUE is changed elsewhere.
				''' </summary>
				Public ReadOnly Property BELEGART_DESC() As String
					Get
						Return BELEGART_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single BEREICH child, found or created the same way as BELEGART_Row.
				''' </summary>
				Public ReadOnly Property BEREICH_Row() As BEREICHTable.BEREICHRow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("BEREICH"), BEREICHTable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), BEREICHTable.BEREICHRow)
						Dim row = CType(table.NewRow, BEREICHTable.BEREICHRow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' Same change check as BELEGART, but this setter resets no extra columns, only
				''' VALUEDB and VALUE.
				''' </summary>
				Public Property BEREICH() As String
					Get
						Return BEREICH_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = BEREICH_Row
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						row.VALUE = value
					End Set
				End Property

				Public ReadOnly Property BEREICH_DESC() As String
					Get
						Return BEREICH_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single DOMEART child, found by REFPKEY or added with a new GUID key.
				''' </summary>
				Public ReadOnly Property DOMEART_Row() As DOMEARTTable.DOMEARTRow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("DOMEART"), DOMEARTTable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), DOMEARTTable.DOMEARTRow)
						Dim row = CType(table.NewRow, DOMEARTTable.DOMEARTRow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' Writes both VALUEDB and VALUE only when the value differs; no other column is
				''' reset.
				''' </summary>
				Public Property DOMEART() As String
					Get
						Return DOMEART_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = DOMEART_Row
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						row.VALUE = value
					End Set
				End Property

				Public ReadOnly Property DOMEART_DESC() As String
					Get
						Return DOMEART_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single KATEG child, created on first access when the index has none for this
				''' PKEY.
				''' </summary>
				Public ReadOnly Property KATEG_Row() As KATEGTable.KATEGRow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("KATEG"), KATEGTable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), KATEGTable.KATEGRow)
						Dim row = CType(table.NewRow, KATEGTable.KATEGRow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' Same pattern as BEREICH: the code goes into VALUEDB and VALUE, with nothing else
				''' cleared.
				''' </summary>
				Public Property KATEG() As String
					Get
						Return KATEG_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = KATEG_Row
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						row.VALUE = value
					End Set
				End Property

				Public ReadOnly Property KATEG_DESC() As String
					Get
						Return KATEG_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single MAPABZ child, found or created like the other _Row getters.
				''' </summary>
				Public ReadOnly Property MAPABZ_Row() As MAPABZTable.MAPABZRow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("MAPABZ"), MAPABZTable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), MAPABZTable.MAPABZRow)
						Dim row = CType(table.NewRow, MAPABZTable.MAPABZRow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' Unlike MAPABZOE, this setter also clears VALUE1 when the code changes.
				''' </summary>
				Public Property MAPABZ() As String
					Get
						Return MAPABZ_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = MAPABZ_Row
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						row.VALUE = value
						row.VALUE1 = Nothing
					End Set
				End Property

				Public ReadOnly Property MAPABZ_DESC() As String
					Get
						Return MAPABZ_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single MAPABZOE child, created on first access.
				''' </summary>
				Public ReadOnly Property MAPABZOE_Row() As MAPABZOETable.MAPABZOERow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("MAPABZOE"), MAPABZOETable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), MAPABZOETable.MAPABZOERow)
						Dim row = CType(table.NewRow, MAPABZOETable.MAPABZOERow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' Stores the code in VALUEDB and VALUE only, leaving VALUE1 as it was.
				''' </summary>
				Public Property MAPABZOE() As String
					Get
						Return MAPABZOE_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = MAPABZOE_Row
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						row.VALUE = value
					End Set
				End Property

				Public ReadOnly Property MAPABZOE_DESC() As String
					Get
						Return MAPABZOE_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single MAPCLOSE child, found by REFPKEY or added.
				''' </summary>
				Public ReadOnly Property MAPCLOSE_Row() As MAPCLOSETable.MAPCLOSERow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("MAPCLOSE"), MAPCLOSETable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), MAPCLOSETable.MAPCLOSERow)
						Dim row = CType(table.NewRow, MAPCLOSETable.MAPCLOSERow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' On a real change, VALUEDB and VALUE take the new code and VALUE1 is cleared.
				''' </summary>
				Public Property MAPCLOSE() As String
					Get
						Return MAPCLOSE_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = MAPCLOSE_Row
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						row.VALUE = value
						row.VALUE1 = Nothing
					End Set
				End Property

				Public ReadOnly Property MAPCLOSE_DESC() As String
					Get
						Return MAPCLOSE_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single MAPCLOSEOE child, created when absent.
				''' </summary>
				Public ReadOnly Property MAPCLOSEOE_Row() As MAPCLOSEOETable.MAPCLOSEOERow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("MAPCLOSEOE"), MAPCLOSEOETable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), MAPCLOSEOETable.MAPCLOSEOERow)
						Dim row = CType(table.NewRow, MAPCLOSEOETable.MAPCLOSEOERow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' Changes only VALUEDB and VALUE, and skips the write when the value is equal.
				''' </summary>
				Public Property MAPCLOSEOE() As String
					Get
						Return MAPCLOSEOE_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = MAPCLOSEOE_Row
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						row.VALUE = value
					End Set
				End Property

				Public ReadOnly Property MAPCLOSEOE_DESC() As String
					Get
						Return MAPCLOSEOE_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single MAPEMPF child, found or created.
				''' </summary>
				Public ReadOnly Property MAPEMPF_Row() As MAPEMPFTable.MAPEMPFRow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("MAPEMPF"), MAPEMPFTable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), MAPEMPFTable.MAPEMPFRow)
						Dim row = CType(table.NewRow, MAPEMPFTable.MAPEMPFRow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' Clears VALUE1 along with setting the code, as MAPCLOSE does.
				''' </summary>
				Public Property MAPEMPF() As String
					Get
						Return MAPEMPF_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = MAPEMPF_Row
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						row.VALUE = value
						row.VALUE1 = Nothing
					End Set
				End Property

				Public ReadOnly Property MAPEMPF_DESC() As String
					Get
						Return MAPEMPF_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single MAPEMPFOE child, created on first access.
				''' </summary>
				Public ReadOnly Property MAPEMPFOE_Row() As MAPEMPFOETable.MAPEMPFOERow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("MAPEMPFOE"), MAPEMPFOETable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), MAPEMPFOETable.MAPEMPFOERow)
						Dim row = CType(table.NewRow, MAPEMPFOETable.MAPEMPFOERow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' No VALUE1 reset here, in line with the other OE setters.
				''' </summary>
				Public Property MAPEMPFOE() As String
					Get
						Return MAPEMPFOE_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = MAPEMPFOE_Row
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						row.VALUE = value
					End Set
				End Property

				Public ReadOnly Property MAPEMPFOE_DESC() As String
					Get
						Return MAPEMPFOE_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single MAPFREI child, found by REFPKEY or added with a new key.
				''' </summary>
				Public ReadOnly Property MAPFREI_Row() As MAPFREITable.MAPFREIRow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("MAPFREI"), MAPFREITable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), MAPFREITable.MAPFREIRow)
						Dim row = CType(table.NewRow, MAPFREITable.MAPFREIRow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' On a real change, sets VALUEDB and VALUE and clears VALUE1.
				''' </summary>
				Public Property MAPFREI() As String
					Get
						Return MAPFREI_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = MAPFREI_Row
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						row.VALUE = value
						row.VALUE1 = Nothing
					End Set
				End Property

				Public ReadOnly Property MAPFREI_DESC() As String
					Get
						Return MAPFREI_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single MAPFREIOE child, created when none exists.
				''' </summary>
				Public ReadOnly Property MAPFREIOE_Row() As MAPFREIOETable.MAPFREIOERow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("MAPFREIOE"), MAPFREIOETable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), MAPFREIOETable.MAPFREIOERow)
						Dim row = CType(table.NewRow, MAPFREIOETable.MAPFREIOERow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' Writes only VALUEDB and VALUE after the equality check.
				''' </summary>
				Public Property MAPFREIOE() As String
					Get
						Return MAPFREIOE_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = MAPFREIOE_Row
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						row.VALUE = value
					End Set
				End Property

				Public ReadOnly Property MAPFREIOE_DESC() As String
					Get
						Return MAPFREIOE_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single MAPGES child, found or created.
				''' </summary>
				Public ReadOnly Property MAPGES_Row() As MAPGESTable.MAPGESRow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("MAPGES"), MAPGESTable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), MAPGESTable.MAPGESRow)
						Dim row = CType(table.NewRow, MAPGESTable.MAPGESRow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' Clears VALUE1 whenever the stored code changes.
				''' </summary>
				Public Property MAPGES() As String
					Get
						Return MAPGES_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = MAPGES_Row
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						row.VALUE = value
						row.VALUE1 = Nothing
					End Set
				End Property

				Public ReadOnly Property MAPGES_DESC() As String
					Get
						Return MAPGES_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single MAPOWNER child, created on first access.
				''' </summary>
				Public ReadOnly Property MAPOWNER_Row() As MAPOWNERTable.MAPOWNERRow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("MAPOWNER"), MAPOWNERTable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), MAPOWNERTable.MAPOWNERRow)
						Dim row = CType(table.NewRow, MAPOWNERTable.MAPOWNERRow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

				''' <summary>
				''' Same as MAPGES: the new code goes into VALUEDB and VALUE, and VALUE1 is reset.
				''' </summary>
				Public Property MAPOWNER() As String
					Get
						Return MAPOWNER_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = MAPOWNER_Row
						If Compare.String(row.VALUEDB, value) Then Return
						row.VALUEDB = value
						row.VALUE = value
						row.VALUE1 = Nothing
					End Set
				End Property

				''' <summary>
				''' Reads VALUE through MAPOWNER_Row, so even this read-only property can add the
				''' child row.
				''' </summary>
				Public ReadOnly Property MAPOWNER_DESC() As String
					Get
						Return MAPOWNER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single MAPOWNEROE child, found or created like the others. This file exposes no
				''' value property for it, so callers work with the row directly.
				''' </summary>
				Public ReadOnly Property MAPOWNEROE_Row() As MAPOWNEROETable.MAPOWNEROERow
					Get
						Dim table = CType(MyBase.GetSafeChildTableProperties("MAPOWNEROE"), MAPOWNEROETable)
						Dim childRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
						If childRows.Count <> 0 Then Return CType(childRows(0), MAPOWNEROETable.MAPOWNEROERow)
						Dim row = CType(table.NewRow, MAPOWNEROETable.MAPOWNEROERow)
						row.PKEY = System.Guid.NewGuid.ToString("N")
						row.REFPKEY = PKEY
						table.AddRow(row)
						Return row
					End Get
				End Property

			End Class

		End Class

	End Class

End Namespace
