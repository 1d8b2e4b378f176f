' Gives each AKTE row string accessors for its lookup fields. Each field is stored in a row of its
' own child table, linked to this row when that row's REFPKEY equals this row's PKEY. For a
' single-valued field, the X_Row property finds the first linked child row, or creates and adds
' one if there is none. The X property reads or writes that row's VALUEDB, and X_DESC returns its
' Value. FEGRUBER differs: it keeps several linked rows per AKTE row, numbered by IDX and reached
' by position through FEGRUBER_Row, FEGRUBER_Rows and FEGRUEl.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.AKTE

Partial Public Class AKTEView
	Inherits ObroFen.Data.Specialized.ModelView
	
	Partial Public Class AKTETable
		Inherits ObroFen.Data.Specialized.ModelTable
		
		Partial Public Class AKTERow
			Inherits ObroFen.Data.ModelRow
		
#Region "Fields"

			''' <summary>
			''' The getter returns VGART_Row.VALUEDB as it stands. The setter changes the row only
			''' when the new string differs from the stored one.
			''' </summary>
			Public Property VGART() As String
				Get
					Return VGART_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.VGART_Row
						' Compare.String guards every write. Assigning the value that is already
						' stored leaves VALUEDB, Value and the Value1 to Value5 slots untouched,
						' so only a real change resets them.
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							' Value is set to the same string as VALUEDB. Straight after a change,
							' VGART_DESC therefore returns the raw code until something else
							' writes Value.
							.Value = value
							' Clearing Value1 through Value5 on each change means no extra values
							' set before the change survive beside the new VALUEDB.
							.Value1 = Nothing
							.Value2 = Nothing
							.Value3 = Nothing
							.Value4 = Nothing
							.Value5 = Nothing
						End If
					End With
				End Set
			End Property

			''' <summary>
			''' This reads Value, not VALUEDB. It can differ from VGART only if Value or VALUEDB was
			''' written other than through the VGART setter.
			''' </summary>
			Public ReadOnly Property VGART_DESC As String
				Get
					Return Me.VGART_Row.Value
				End Get
			End Property

			''' <summary>
			''' Get-or-create lookup. The getter returns the first LAND row whose REFPKEY equals
			''' this row's PKEY. If there is none, it creates such a row, adds it to the LAND table
			''' and returns it. A plain read of LAND or LAND_DESC can therefore add a row to the
			''' table.
			''' </summary>
			Public ReadOnly Property LAND_Row As AKTEView.LANDTable.LANDRow
				Get
					Dim row As AKTEView.LANDTable.LANDRow
					' The child table is fetched by the literal name "LAND" and converted with
					' CType. The name must resolve to a LANDTable, or the conversion throws.
					Dim t = CType(MyBase.GetSafeChildTableProperties("LAND"), AKTEView.LANDTable)
					' The REFPKEY index of the child table gives the rows whose REFPKEY equals
					' Me.PKEY. The result can be empty, which the next step handles.
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					' Only item 0 is used. If several LAND rows point at the same PKEY, this
					' property and LAND see just the first one the index returns.
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.LANDTable.LANDRow)
					Else
						' The new row is created by the table itself so that it has the table's
						' columns. PKEY and REFPKEY are filled in before AddRow, so the row is
						' never in the table without its link.
						row = DirectCast(t.NewRow(), AKTEView.LANDTable.LANDRow)
						' ToString("N") formats the Guid as 32 hex digits with no hyphens or
						' braces, giving the child row its own key.
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						' AddRow puts the row into the table right away. A read is enough to
						' create it, and nothing here removes it again.
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			''' <summary>
			''' The setter keeps VALUEDB and Value equal when the value changes. Unlike VGART, it
			''' clears no numbered Value slots.
			''' </summary>
			Public Property LAND() As String
				Get
					Return LAND_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.LAND_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
						End If
					End With
				End Set
			End Property

			''' <summary>
			''' Returns LAND_Row.Value. Through LAND_Row, this also creates the LAND child row if
			''' none exists yet.
			''' </summary>
			Public ReadOnly Property LAND_DESC As String
				Get
					Return Me.LAND_Row.Value
				End Get
			End Property

			''' <summary>
			''' The same get-or-create lookup as LAND_Row, against the child table named "ORIGIN".
			''' The first linked row wins, and a missing one is created with a new GUID key and
			''' added.
			''' </summary>
			Public ReadOnly Property ORIGIN_Row As AKTEView.ORIGINTable.ORIGINRow
				Get
					Dim row As AKTEView.ORIGINTable.ORIGINRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("ORIGIN"), AKTEView.ORIGINTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.ORIGINTable.ORIGINRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.ORIGINTable.ORIGINRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			''' <summary>
			''' Writes only when Compare.String reports a difference. VALUEDB and Value then both
			''' take the new string.
			''' </summary>
			Public Property ORIGIN() As String
				Get
					Return ORIGIN_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.ORIGIN_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property ORIGIN_DESC As String
				Get
					Return Me.ORIGIN_Row.Value
				End Get
			End Property

			''' <summary>
			''' The same get-or-create pattern on the "VORGUNTERBEZ" child table. Reading
			''' VORGUNTERBEZ or VORGUNTERBEZ_DESC can add a row.
			''' </summary>
			Public ReadOnly Property VORGUNTERBEZ_Row As AKTEView.VORGUNTERBEZTable.VORGUNTERBEZRow
				Get
					Dim row As AKTEView.VORGUNTERBEZTable.VORGUNTERBEZRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("VORGUNTERBEZ"), AKTEView.VORGUNTERBEZTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.VORGUNTERBEZTable.VORGUNTERBEZRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.VORGUNTERBEZTable.VORGUNTERBEZRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			''' <summary>
			''' Only a changed value is written, and VALUEDB and Value are kept equal. No numbered
			''' Value slots exist to reset for this field.
			''' </summary>
			Public Property VORGUNTERBEZ() As String
				Get
					Return VORGUNTERBEZ_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.VORGUNTERBEZ_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property VORGUNTERBEZ_DESC As String
				Get
					Return Me.VORGUNTERBEZ_Row.Value
				End Get
			End Property

			''' <summary>
			''' The same get-or-create lookup on the "VGARTGEBZAHLER" child table, keyed by this
			''' row's PKEY through REFPKEY.
			''' </summary>
			Public ReadOnly Property VGARTGEBZAHLER_Row As AKTEView.VGARTGEBZAHLERTable.VGARTGEBZAHLERRow
				Get
					Dim row As AKTEView.VGARTGEBZAHLERTable.VGARTGEBZAHLERRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("VGARTGEBZAHLER"), AKTEView.VGARTGEBZAHLERTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.VGARTGEBZAHLERTable.VGARTGEBZAHLERRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.VGARTGEBZAHLERTable.VGARTGEBZAHLERRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			Public Property VGARTGEBZAHLER() As String
				Get
					Return VGARTGEBZAHLER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					' A changed value is copied to VALUEDB and Value, and Value1 is cleared. An
					' unchanged value leaves Value1 as it was.
					With Me.VGARTGEBZAHLER_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
							.Value1 = Nothing
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property VGARTGEBZAHLER_DESC As String
				Get
					Return Me.VGARTGEBZAHLER_Row.Value
				End Get
			End Property

			''' <summary>
			''' The same get-or-create lookup on the "STATUSAKT" child table. Only the first linked
			''' row is ever returned.
			''' </summary>
			Public ReadOnly Property STATUSAKT_Row As AKTEView.STATUSAKTTable.STATUSAKTRow
				Get
					Dim row As AKTEView.STATUSAKTTable.STATUSAKTRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("STATUSAKT"), AKTEView.STATUSAKTTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.STATUSAKTTable.STATUSAKTRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.STATUSAKTTable.STATUSAKTRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			Public Property STATUSAKT() As String
				Get
					Return STATUSAKT_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.STATUSAKT_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property STATUSAKT_DESC As String
				Get
					Return Me.STATUSAKT_Row.Value
				End Get
			End Property

			''' <summary>
			''' The same get-or-create lookup on the "STATUSSACH" child table. A new row gets a
			''' fresh "N"-format GUID as PKEY.
			''' </summary>
			Public ReadOnly Property STATUSSACH_Row As AKTEView.STATUSSACHTable.STATUSSACHRow
				Get
					Dim row As AKTEView.STATUSSACHTable.STATUSSACHRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("STATUSSACH"), AKTEView.STATUSSACHTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.STATUSSACHTable.STATUSSACHRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.STATUSSACHTable.STATUSSACHRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			Public Property STATUSSACH() As String
				Get
					Return STATUSSACH_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.STATUSSACH_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property STATUSSACH_DESC As String
				Get
					Return Me.STATUSSACH_Row.Value
				End Get
			End Property

			''' <summary>
			''' The same get-or-create lookup on the "STATUSTX" child table, referencing this row
			''' through REFPKEY.
			''' </summary>
			Public ReadOnly Property STATUSTX_Row As AKTEView.STATUSTXTable.STATUSTXRow
				Get
					Dim row As AKTEView.STATUSTXTable.STATUSTXRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("STATUSTX"), AKTEView.STATUSTXTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.STATUSTXTable.STATUSTXRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.STATUSTXTable.STATUSTXRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			Public Property STATUSTX() As String
				Get
					Return STATUSTX_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					' On a real change, VALUEDB and Value take the new string, and Value1 and
					' Value2 are both reset to Nothing.
					With Me.STATUSTX_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
							.Value1 = Nothing
							.Value2 = Nothing
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property STATUSTX_DESC As String
				Get
					Return Me.STATUSTX_Row.Value
				End Get
			End Property

			''' <summary>
			''' The same get-or-create lookup on the "STANDORT" child table. Reading STANDORT_DESC
			''' on a row without a link creates one.
			''' </summary>
			Public ReadOnly Property STANDORT_Row As AKTEView.STANDORTTable.STANDORTRow
				Get
					Dim row As AKTEView.STANDORTTable.STANDORTRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("STANDORT"), AKTEView.STANDORTTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.STANDORTTable.STANDORTRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.STANDORTTable.STANDORTRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			Public Property STANDORT() As String
				Get
					Return STANDORT_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.STANDORT_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property STANDORT_DESC As String
				Get
					Return Me.STANDORT_Row.Value
				End Get
			End Property

			''' <summary>
			''' The same get-or-create lookup on the "LAGORT" child table. The lookup uses the
			''' REFPKEY index, not a scan of the table.
			''' </summary>
			Public ReadOnly Property LAGORT_Row As AKTEView.LAGORTTable.LAGORTRow
				Get
					Dim row As AKTEView.LAGORTTable.LAGORTRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("LAGORT"), AKTEView.LAGORTTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.LAGORTTable.LAGORTRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.LAGORTTable.LAGORTRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			Public Property LAGORT() As String
				Get
					Return LAGORT_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.LAGORT_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property LAGORT_DESC As String
				Get
					Return Me.LAGORT_Row.Value
				End Get
			End Property

			''' <summary>
			''' The same get-or-create lookup on the "NAMEAGANID" child table. This row's PKEY
			''' selects the linked rows.
			''' </summary>
			Public ReadOnly Property NAMEAGANID_Row As AKTEView.NAMEAGANIDTable.NAMEAGANIDRow
				Get
					Dim row As AKTEView.NAMEAGANIDTable.NAMEAGANIDRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("NAMEAGANID"), AKTEView.NAMEAGANIDTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.NAMEAGANIDTable.NAMEAGANIDRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.NAMEAGANIDTable.NAMEAGANIDRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			Public Property NAMEAGANID() As String
				Get
					Return NAMEAGANID_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.NAMEAGANID_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
							' NAMEAGANID resets the most slots of any field here, Value1 through
							' Value8. This happens only when the stored string actually changes.
							.Value1 = Nothing
							.Value2 = Nothing
							.Value3 = Nothing
							.Value4 = Nothing
							.Value5 = Nothing
							.Value6 = Nothing
							.Value7 = Nothing
							.Value8 = Nothing
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property NAMEAGANID_DESC As String
				Get
					Return Me.NAMEAGANID_Row.Value
				End Get
			End Property

			''' <summary>
			''' Positional access to the FEGRUBER rows linked to this row. If rowIndex is below the
			''' number of linked rows, the row at that position is returned. Otherwise the result is
			''' Nothing, unless ensureRow is True. In that case rows are appended until the position
			''' exists. Example: 1 linked row and rowIndex 3 creates rows with IDX 1, 2 and 3, and
			''' returns the one with IDX 3.
			''' </summary>
			Public ReadOnly Property FEGRUBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FEGRUBERView.FEGRUBERTable.FEGRUBERRow
				Get
					Dim row As FEGRUBERView.FEGRUBERTable.FEGRUBERRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("FEGRUBER"), FEGRUBERView.FEGRUBERTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
								
					' Determine and return row
					If r.Count > rowIndex Then
						' An existing row at the position is returned as is. Neither its IDX nor
						' any other field is checked or changed.
						row = DirectCast(r.Item(rowIndex), FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
					ElseIf ensureRow Then
						' The loop ends only once r.Count exceeds rowIndex, so it relies on r
						' counting the rows added to t. The row returned is the last one created
						' in the loop.
						Do 
							row = DirectCast(t.NewRow(), FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
							row.PKEY = Guid.NewGuid.ToString("N")
							
							' Link us to parent
							row.REFPKEY = Me.PKEY
							
							' IDX takes the count of linked rows before this row is added. Rows
							' created in one call therefore get consecutive IDX values starting at
							' the current count.
							row.IDX = r.Count
							
							' Add the newly created row to table
							DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
						Loop Until r.Count > rowIndex
					Else
						' With ensureRow False and no row at the position, the getter creates
						' nothing and returns Nothing. Callers must check for Nothing.
						row = Nothing
					End If
					
					Return row
				End Get
			End Property
			
			''' <summary>
			''' Returns every FEGRUBER row linked to this row's PKEY, in the order the index gives
			''' them. Unlike FEGRUBER_Row, it never creates rows, so it can be empty.
			''' </summary>
			Public ReadOnly Property FEGRUBER_Rows() As IEnumerable(Of FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
				Get
					Dim t = CType(MyBase.GetSafeChildTableProperties("FEGRUBER"), FEGRUBERView.FEGRUBERTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
								
					Return r.AsEnumerable(Of FEGRUBERView.FEGRUBERTable.FEGRUBERRow)()
				End Get
			End Property
			
			''' <summary>
			''' Indexed access to FEGRUBER values. A read never creates rows, while a write creates
			''' any missing rows up to index.
			''' </summary>
			Public Property FEGRUEl(index As Integer) As String 
				Get
					Dim row = FEGRUBER_Row(index)
					' A position with no row reads as Nothing rather than throwing, because
					' FEGRUBER_Row is called without ensureRow.
					If row Is Nothing Then
						Return Nothing
					End If
					Return row.VALUEDB
				End Get
				Set (value As String)
					' The setter passes ensureRow True, so writing to index 2 on a row with no
					' FEGRUBER rows first creates rows with IDX 0, 1 and 2. Only VALUEDB is
					' written: there is no Compare.String check, and Value is not updated.
					FEGRUBER_Row(index, True).VALUEDB = value
				End Set
			End Property

			''' <summary>
			''' The same get-or-create lookup on the "GEBZAHLER" child table. A read can add a
			''' linked row.
			''' </summary>
			Public ReadOnly Property GEBZAHLER_Row As AKTEView.GEBZAHLERTable.GEBZAHLERRow
				Get
					Dim row As AKTEView.GEBZAHLERTable.GEBZAHLERRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("GEBZAHLER"), AKTEView.GEBZAHLERTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.GEBZAHLERTable.GEBZAHLERRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.GEBZAHLERTable.GEBZAHLERRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			Public Property GEBZAHLER() As String
				Get
					Return GEBZAHLER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.GEBZAHLER_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property GEBZAHLER_DESC As String
				Get
					Return Me.GEBZAHLER_Row.Value
				End Get
			End Property

			''' <summary>
			''' The same get-or-create lookup on the "ERFVIELZW1HEAD" child table. This is the first
			''' of four fields that follow an identical pattern.
			''' </summary>
			Public ReadOnly Property ERFVIELZW1HEAD_Row As AKTEView.ERFVIELZW1HEADTable.ERFVIELZW1HEADRow
				Get
					Dim row As AKTEView.ERFVIELZW1HEADTable.ERFVIELZW1HEADRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("ERFVIELZW1HEAD"), AKTEView.ERFVIELZW1HEADTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.ERFVIELZW1HEADTable.ERFVIELZW1HEADRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.ERFVIELZW1HEADTable.ERFVIELZW1HEADRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			Public Property ERFVIELZW1HEAD() As String
				Get
					Return ERFVIELZW1HEAD_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.ERFVIELZW1HEAD_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
							' The four ERFVIELZW heads each reset Value1 through Value3 on a real
							' change, after VALUEDB and Value are made equal.
							.Value1 = Nothing
							.Value2 = Nothing
							.Value3 = Nothing
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property ERFVIELZW1HEAD_DESC As String
				Get
					Return Me.ERFVIELZW1HEAD_Row.Value
				End Get
			End Property

			''' <summary>
			''' The same get-or-create lookup on the "ERFVIELZW2HEAD" child table, matching on
			''' REFPKEY equal to this row's PKEY.
			''' </summary>
			Public ReadOnly Property ERFVIELZW2HEAD_Row As AKTEView.ERFVIELZW2HEADTable.ERFVIELZW2HEADRow
				Get
					Dim row As AKTEView.ERFVIELZW2HEADTable.ERFVIELZW2HEADRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("ERFVIELZW2HEAD"), AKTEView.ERFVIELZW2HEADTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.ERFVIELZW2HEADTable.ERFVIELZW2HEADRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.ERFVIELZW2HEADTable.ERFVIELZW2HEADRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			Public Property ERFVIELZW2HEAD() As String
				Get
					Return ERFVIELZW2HEAD_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.ERFVIELZW2HEAD_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
							.Value1 = Nothing
							.Value2 = Nothing
							.Value3 = Nothing
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property ERFVIELZW2HEAD_DESC As String
				Get
					Return Me.ERFVIELZW2HEAD_Row.Value
				End Get
			End Property

			''' <summary>
			''' The same get-or-create lookup on the "ERFVIELZW3HEAD" child table. Only the first
			''' linked row is used.
			''' </summary>
			Public ReadOnly Property ERFVIELZW3HEAD_Row As AKTEView.ERFVIELZW3HEADTable.ERFVIELZW3HEADRow
				Get
					Dim row As AKTEView.ERFVIELZW3HEADTable.ERFVIELZW3HEADRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("ERFVIELZW3HEAD"), AKTEView.ERFVIELZW3HEADTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.ERFVIELZW3HEADTable.ERFVIELZW3HEADRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.ERFVIELZW3HEADTable.ERFVIELZW3HEADRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			Public Property ERFVIELZW3HEAD() As String
				Get
					Return ERFVIELZW3HEAD_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.ERFVIELZW3HEAD_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
							.Value1 = Nothing
							.Value2 = Nothing
							.Value3 = Nothing
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property ERFVIELZW3HEAD_DESC As String
				Get
					Return Me.ERFVIELZW3HEAD_Row.Value
				End Get
			End Property

			''' <summary>
			''' The same get-or-create lookup on the "ERFVIELZW4HEAD" child table. A missing row is
			''' created with a new GUID key and added.
			''' </summary>
			Public ReadOnly Property ERFVIELZW4HEAD_Row As AKTEView.ERFVIELZW4HEADTable.ERFVIELZW4HEADRow
				Get
					Dim row As AKTEView.ERFVIELZW4HEADTable.ERFVIELZW4HEADRow
					Dim t = CType(MyBase.GetSafeChildTableProperties("ERFVIELZW4HEAD"), AKTEView.ERFVIELZW4HEADTable)
					Dim r As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
					
					If r.Count <> 0 Then
						row = DirectCast(r.Item(0), AKTEView.ERFVIELZW4HEADTable.ERFVIELZW4HEADRow)
					Else
						row = DirectCast(t.NewRow(), AKTEView.ERFVIELZW4HEADTable.ERFVIELZW4HEADRow)
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						DirectCast(t, ObroFen.Data.ModelTable).AddRow(DirectCast(row, ModelRowBase))
					End If
					
					Return row
				End Get
			End Property

			Public Property ERFVIELZW4HEAD() As String
				Get
					Return ERFVIELZW4HEAD_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.ERFVIELZW4HEAD_Row
						If Not Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.Value = value
							.Value1 = Nothing
							.Value2 = Nothing
							.Value3 = Nothing
						End If
					End With
				End Set
			End Property

			''' <summary>
			''' Returns Value of the ERFVIELZW4HEAD child row, creating that row first if this row
			''' has none linked.
			''' </summary>
			Public ReadOnly Property ERFVIELZW4HEAD_DESC As String
				Get
					Return Me.ERFVIELZW4HEAD_Row.Value
				End Get
			End Property

#End Region

		End Class

	End Class

End Class

End Namespace
