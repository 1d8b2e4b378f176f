' Gives each P5AKTE row typed access to its child rows in several child tables, linked by REFPKEY
' equal to this row's PKEY. For each child table, a _Row accessor returns the row at a position,
' or for tables keyed by IDDB the n-th row with a given id, and can append rows until that
' position exists. A _Rows property returns the linked rows as a sequence. String properties read
' or write one column of a single child row through those accessors: their getters pass ensureRow
' False and yield Nothing for a missing row, and each setter passes ensureRow True so the row
' exists before the value is assigned.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes.PW.AKTEFHG
Imports ObroFen


Namespace BaseTypes.PW.AKTEFHG

Partial Public Class P5AKTEView
	Inherits ObroFen.Data.Specialized.ModelView

	Partial Public Class P5AKTETable
		Inherits ObroFen.Data.Specialized.ModelTable

		Partial Public Class P5AKTERow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' Reads or writes RT_TAXLIBEAST on the row at position index returned by
			''' BV_RT_TAXLITYPBER_Row. Reading passes ensureRow False, so a missing row gives
			''' Nothing instead of creating one.
			''' </summary>
			Property RT_TAXLIBEASTEl(ByVal index As Integer) As String
				Get
					Dim row = BV_RT_TAXLITYPBER_Row(index,ensureRow:=False)
					Return row?.RT_TAXLIBEAST
				End Get
				Set(ByVal value As String)
					BV_RT_TAXLITYPBER_Row(index,ensureRow:=True).RT_TAXLIBEAST = value
				End Set
			End Property

			''' <summary>
			''' Kennzeichen für die digitale Unterschrift 1
			''' </summary>
			Public ReadOnly Property UIDBEABER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As UIDBEABERView.UIDBEABERTable.UIDBEABERRow
				Get
					' The child table is looked up by the literal name "UIDBEABER", and every
					' accessor of this child repeats that name, so renaming it means changing each
					' occurrence.
					Dim table = GetSafeChildTableProperties(Of UIDBEABERView.UIDBEABERTable)("UIDBEABER")
					' The segment is the set of child rows whose REFPKEY equals this row's PKEY.
					' rowIndex counts positions inside this segment only, not across the whole
					' table.
					Dim segmentRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
					Dim row As UIDBEABERView.UIDBEABERTable.UIDBEABERRow = Nothing
					' A row already at rowIndex is returned as is, whatever ensureRow says. With
					' ensureRow False and too few rows, row stays Nothing.
					If (segmentRows.Count > rowIndex) Then
						row = segmentRows(rowIndex)
					ElseIf (ensureRow)
						' Appends rows until the segment reaches rowIndex. With one existing row
						' and rowIndex 3, rows with IDX 1, 2 and 3 are added and the last one is
						' returned. The loop ends only because segmentRows.Count rises after each
						' AddRow.
						Do While (segmentRows.Count <= rowIndex)
						row = table.NewRow
						' Each new child gets a fresh GUID in "N" format, 32 hex digits without
						' hyphens, as its own key.
						row.PKEY = Guid.NewGuid.ToString("N")
						' Linking REFPKEY to this row's PKEY is what puts the new row into the
						' segment that the loop condition counts.
						row.REFPKEY = Me.PKEY
						' IDX takes the segment count before the add, so new rows continue the
						' numbering of existing ones, starting at 0 for an empty segment.
						row.IDX = segmentRows.Count
						table.AddRow(row)
						Loop
					End If
					' Only the last created row is returned; filler rows made for lower positions
					' receive no values here.
					Return row
				End Get
			End Property
			''' <summary>
			''' Kennzeichen für die digitale Unterschrift 1
			''' </summary>
			Public ReadOnly Property UIDBEABER_Rows As IEnumerable(Of UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
				Get
					Dim table = GetSafeChildTableProperties(Of UIDBEABERView.UIDBEABERTable)("UIDBEABER")
					' Yields every UIDBEABER child linked to this PKEY, in the order the REFPKEY
					' index gives them.
					Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
				End Get
			End Property
			''' <summary>
			''' Kennzeichen für die digitale Unterschrift 1
			''' </summary>
			Property UIDBEAEl(ByVal index As Integer) As String
				Get
					' A missing position yields Nothing through the null-conditional access rather
					' than creating rows.
					Dim row = Me.UIDBEABER_Row(index,ensureRow:=False)
					Return row?.VALUEDB
				End Get
				Set(ByVal value As String)
					' Writing to index 2 when no UIDBEABER rows exist creates rows at IDX 0, 1 and
					' 2 and sets VALUEDB only on the last.
					Me.UIDBEABER_Row(index,ensureRow:=True).VALUEDB = value
				End Set
			End Property

			''' <summary>
			''' Liste der Adressaten
			''' </summary>
			Public ReadOnly Property ADRSIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow
				Get
					Dim table = GetSafeChildTableProperties(Of ADRSIDBERView.ADRSIDBERTable)("ADRSIDBER")
					Dim segmentRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
					Dim row As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow = Nothing
					' Same positional rule as UIDBEABER_Row, applied to ADRSIDBER children: an
					' existing row wins, otherwise rows are created only when ensureRow is True.
					If (segmentRows.Count > rowIndex) Then
						row = segmentRows(rowIndex)
					ElseIf (ensureRow)
						Do While (segmentRows.Count <= rowIndex)
						row = table.NewRow
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						row.IDX = segmentRows.Count
						table.AddRow(row)
						Loop
					End If
					Return row
				End Get
			End Property
			''' <summary>
			''' Liste der Adressaten
			''' </summary>
			Public ReadOnly Property ADRSIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow
				Get
					Dim table = GetSafeChildTableProperties(Of ADRSIDBERView.ADRSIDBERTable)("ADRSIDBER")
					' The composite index on REFPKEY and IDDB narrows the segment to children of
					' this row that carry the given id, so skipRows counts only among rows with
					' that id.
					Dim segmentRows = table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(Me.PKEY, id)
					Dim row As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow = Nothing
					' skipRows picks the n-th row sharing the id: 0 gives the first, 1 the second.
					If (segmentRows.Count > skipRows) Then
						row = segmentRows(skipRows)
					ElseIf (ensureRow)
						' Missing rows for this id are created up to skipRows. With no row for id
						' "A" and skipRows 1, two rows with IDDB "A" are added and the second is
						' returned.
						Do While (segmentRows.Count <= skipRows)
						row = table.NewRow
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						' IDX counts only rows with this id, so it can repeat an IDX held by a row
						' with another id under the same parent. For example, with rows of id "A"
						' at IDX 0 and 1, the first row created for id "B" also gets IDX 0.
						row.IDX = segmentRows.Count
						' Setting IDDB is what makes the new row part of the id-filtered segment
						' whose count ends the loop.
						row.IDDB = id
						table.AddRow(row)
						Loop
					End If
					Return row
				End Get
			End Property
			''' <summary>
			''' Liste der Adressaten
			''' </summary>
			Public ReadOnly Property ADRSIDBER_Rows As IEnumerable(Of ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)
				Get
					Dim table = GetSafeChildTableProperties(Of ADRSIDBERView.ADRSIDBERTable)("ADRSIDBER")
					' Yields all ADRSIDBER children of this row, whatever their IDDB.
					Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)
				End Get
			End Property
			''' <summary>
			''' Liste der Adressaten
			''' </summary>
			Public ReadOnly Property ADRSIDBER_Rows(ByVal id As String) As IEnumerable(Of ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)
				Get
					Dim table = GetSafeChildTableProperties(Of ADRSIDBERView.ADRSIDBERTable)("ADRSIDBER")
					' Yields only children whose IDDB equals id. skipRows in ADRSIDBER_Row(id,
					' ...) counts positions in this same filtered set.
					Return table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Liste der Lesegruppen
			''' </summary>
			Public ReadOnly Property FEGRU_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
				Get
					Dim table = GetSafeChildTableProperties(Of FEGRUView.FEGRUTable)("FEGRU")
					Dim segmentRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
					Dim row As FEGRUView.FEGRUTable.FEGRURow = Nothing
					' FEGRU rows are reached by position alone here, with the same
					' create-on-demand rule driven by ensureRow.
					If (segmentRows.Count > rowIndex) Then
						row = segmentRows(rowIndex)
					ElseIf (ensureRow)
						Do While (segmentRows.Count <= rowIndex)
						row = table.NewRow
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						row.IDX = segmentRows.Count
						table.AddRow(row)
						Loop
					End If
					Return row
				End Get
			End Property
			''' <summary>
			''' Liste der Lesegruppen
			''' </summary>
			Public ReadOnly Property FEGRU_Rows As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
				Get
					Dim table = GetSafeChildTableProperties(Of FEGRUView.FEGRUTable)("FEGRU")
					' Yields all FEGRU children linked to this PKEY.
					Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
				End Get
			End Property

			''' <summary>
			''' Bearbeitungshinweise
			''' </summary>
			Public ReadOnly Property C01TEXTEIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
				Get
					Dim table = GetSafeChildTableProperties(Of C01TEXTEIDBERView.C01TEXTEIDBERTable)("C01TEXTEIDBER")
					Dim segmentRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
					Dim row As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow = Nothing
					If (segmentRows.Count > rowIndex) Then
						row = segmentRows(rowIndex)
					ElseIf (ensureRow)
						Do While (segmentRows.Count <= rowIndex)
						row = table.NewRow
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						row.IDX = segmentRows.Count
						table.AddRow(row)
						Loop
					End If
					Return row
				End Get
			End Property
			''' <summary>
			''' Bearbeitungshinweise
			''' </summary>
			Public ReadOnly Property C01TEXTEIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
				Get
					Dim table = GetSafeChildTableProperties(Of C01TEXTEIDBERView.C01TEXTEIDBERTable)("C01TEXTEIDBER")
					' Bearbeitungshinweise entries are matched on both the parent key and IDDB, so
					' equal ids under different parents never mix.
					Dim segmentRows = table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(Me.PKEY, id)
					Dim row As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow = Nothing
					If (segmentRows.Count > skipRows) Then
						row = segmentRows(skipRows)
					ElseIf (ensureRow)
						Do While (segmentRows.Count <= skipRows)
						row = table.NewRow
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						' As with ADRSIDBER, IDX restarts at 0 for each distinct id under this
						' parent.
						row.IDX = segmentRows.Count
						row.IDDB = id
						table.AddRow(row)
						Loop
					End If
					Return row
				End Get
			End Property
			''' <summary>
			''' Bearbeitungshinweise
			''' </summary>
			Public ReadOnly Property C01TEXTEIDBER_Rows As IEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
				Get
					Dim table = GetSafeChildTableProperties(Of C01TEXTEIDBERView.C01TEXTEIDBERTable)("C01TEXTEIDBER")
					Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
				End Get
			End Property
			''' <summary>
			''' Bearbeitungshinweise
			''' </summary>
			Public ReadOnly Property C01TEXTEIDBER_Rows(ByVal id As String) As IEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
				Get
					Dim table = GetSafeChildTableProperties(Of C01TEXTEIDBERView.C01TEXTEIDBERTable)("C01TEXTEIDBER")
					Return table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
				End Get
			End Property
			''' <summary>
			''' Bearbeitungshinweise
			''' </summary>
			Property C01TEXTEId(ByVal index As Integer) As String
				Get
					' Returns the IDDB of the row at a position, so callers can walk rows by index
					' and then address them by id.
					Dim row = Me.C01TEXTEIDBER_Row(index,ensureRow:=False)
					Return row?.IDDB
				End Get
				Set(ByVal value As String)
					' The id lookups match rows on IDDB, so the value written here decides which
					' id this row is matched against.
					Me.C01TEXTEIDBER_Row(index,ensureRow:=True).IDDB = value
				End Set
			End Property
			''' <summary>
			''' Bearbeitungshinweise
			''' </summary>
			Property C01TEXTEEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
				Get
					' Reads VALUEDB of the skipRows-th row with this id; an id with no row yields
					' Nothing.
					Dim row = Me.C01TEXTEIDBER_Row(id,ensureRow:=False,skipRows)
					Return row?.VALUEDB
				End Get
				Set(ByVal value As String)
					' A write for an id with no row creates that row with IDDB already filled, so
					' a later read with the same id and skipRows finds it again.
					Me.C01TEXTEIDBER_Row(id,ensureRow:=True,skipRows).VALUEDB = value
				End Set
			End Property
			''' <summary>
			''' This positional counterpart ignores IDDB, and rows it creates are left without an id
			''' because the positional accessor never sets IDDB.
			''' </summary>
			Property C01TEXTEEl(ByVal index As Integer) As String
				Get
					Dim row = Me.C01TEXTEIDBER_Row(index,ensureRow:=False)
					Return row?.VALUEDB
				End Get
				Set(ByVal value As String)
					Me.C01TEXTEIDBER_Row(index,ensureRow:=True).VALUEDB = value
				End Set
			End Property

			''' <summary>
			''' Freie Merkmale
			''' </summary>
			Public ReadOnly Property BMERKIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
				Get
					Dim table = GetSafeChildTableProperties(Of BMERKIDBERView.BMERKIDBERTable)("BMERKIDBER")
					Dim segmentRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
					Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow = Nothing
					If (segmentRows.Count > rowIndex) Then
						row = segmentRows(rowIndex)
					ElseIf (ensureRow)
						Do While (segmentRows.Count <= rowIndex)
						row = table.NewRow
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						row.IDX = segmentRows.Count
						table.AddRow(row)
						Loop
					End If
					Return row
				End Get
			End Property
			''' <summary>
			''' Freie Merkmale
			''' </summary>
			Public ReadOnly Property BMERKIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
				Get
					Dim table = GetSafeChildTableProperties(Of BMERKIDBERView.BMERKIDBERTable)("BMERKIDBER")
					' Freie Merkmale rows are found by parent key plus IDDB, in the same way as
					' the C01TEXTEIDBER lookup.
					Dim segmentRows = table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(Me.PKEY, id)
					Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow = Nothing
					If (segmentRows.Count > skipRows) Then
						row = segmentRows(skipRows)
					ElseIf (ensureRow)
						Do While (segmentRows.Count <= skipRows)
						row = table.NewRow
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						' With two existing rows for id "X", a request with skipRows 2 adds
						' exactly one row with IDX 2.
						row.IDX = segmentRows.Count
						row.IDDB = id
						table.AddRow(row)
						Loop
					End If
					Return row
				End Get
			End Property
			''' <summary>
			''' Freie Merkmale
			''' </summary>
			Public ReadOnly Property BMERKIDBER_Rows As IEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
				Get
					Dim table = GetSafeChildTableProperties(Of BMERKIDBERView.BMERKIDBERTable)("BMERKIDBER")
					Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
				End Get
			End Property
			''' <summary>
			''' Freie Merkmale
			''' </summary>
			Public ReadOnly Property BMERKIDBER_Rows(ByVal id As String) As IEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
				Get
					Dim table = GetSafeChildTableProperties(Of BMERKIDBERView.BMERKIDBERTable)("BMERKIDBER")
					Return table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
				End Get
			End Property
			''' <summary>
			''' Freie Merkmale
			''' </summary>
			Property BMERKId(ByVal index As Integer) As String
				Get
					Dim row = Me.BMERKIDBER_Row(index,ensureRow:=False)
					Return row?.IDDB
				End Get
				Set(ByVal value As String)
					' Setting an id through an index creates missing rows first, so writing index
					' 1 on an empty segment leaves a row at index 0 with no IDDB.
					Me.BMERKIDBER_Row(index,ensureRow:=True).IDDB = value
				End Set
			End Property
			''' <summary>
			''' Freie Merkmale
			''' </summary>
			Property BMERKEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
				Get
					' skipRows is passed after the named ensureRow argument and selects among rows
					' sharing the id.
					Dim row = Me.BMERKIDBER_Row(id,ensureRow:=False,skipRows)
					Return row?.VALUEDB
				End Get
				Set(ByVal value As String)
					Me.BMERKIDBER_Row(id,ensureRow:=True,skipRows).VALUEDB = value
				End Set
			End Property
			''' <summary>
			''' Index-based access counts all BMERKIDBER children regardless of id, so index 0 here
			''' need not be the first row of any particular id.
			''' </summary>
			Property BMERKEl(ByVal index As Integer) As String
				Get
					Dim row = Me.BMERKIDBER_Row(index,ensureRow:=False)
					Return row?.VALUEDB
				End Get
				Set(ByVal value As String)
					Me.BMERKIDBER_Row(index,ensureRow:=True).VALUEDB = value
				End Set
			End Property

			''' <summary>
			''' Einheiten
			''' </summary>
			Public ReadOnly Property MENGEIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow
				Get
					Dim table = GetSafeChildTableProperties(Of MENGEIDBERView.MENGEIDBERTable)("MENGEIDBER")
					Dim segmentRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
					Dim row As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow = Nothing
					If (segmentRows.Count > rowIndex) Then
						row = segmentRows(rowIndex)
					ElseIf (ensureRow)
						Do While (segmentRows.Count <= rowIndex)
						row = table.NewRow
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						row.IDX = segmentRows.Count
						table.AddRow(row)
						Loop
					End If
					Return row
				End Get
			End Property
			''' <summary>
			''' Einheiten
			''' </summary>
			Public ReadOnly Property MENGEIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow
				Get
					Dim table = GetSafeChildTableProperties(Of MENGEIDBERView.MENGEIDBERTable)("MENGEIDBER")
					' Einheiten rows use the same parent-plus-id index; skipRows beyond the
					' existing count either yields Nothing or creates rows, depending on
					' ensureRow.
					Dim segmentRows = table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(Me.PKEY, id)
					Dim row As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow = Nothing
					If (segmentRows.Count > skipRows) Then
						row = segmentRows(skipRows)
					ElseIf (ensureRow)
						Do While (segmentRows.Count <= skipRows)
						row = table.NewRow
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						row.IDX = segmentRows.Count
						row.IDDB = id
						table.AddRow(row)
						Loop
					End If
					Return row
				End Get
			End Property
			''' <summary>
			''' Einheiten
			''' </summary>
			Public ReadOnly Property MENGEIDBER_Rows As IEnumerable(Of MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)
				Get
					Dim table = GetSafeChildTableProperties(Of MENGEIDBERView.MENGEIDBERTable)("MENGEIDBER")
					Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)
				End Get
			End Property
			''' <summary>
			''' Einheiten
			''' </summary>
			Public ReadOnly Property MENGEIDBER_Rows(ByVal id As String) As IEnumerable(Of MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)
				Get
					Dim table = GetSafeChildTableProperties(Of MENGEIDBERView.MENGEIDBERTable)("MENGEIDBER")
					Return table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)
				End Get
			End Property
			''' <summary>
			''' Einheiten
			''' </summary>
			Property MENGEId(ByVal index As Integer) As String
				Get
					' Returns Nothing when the position is missing, and also when the row exists
					' but its IDDB is Nothing.
					Dim row = Me.MENGEIDBER_Row(index,ensureRow:=False)
					Return row?.IDDB
				End Get
				Set(ByVal value As String)
					Me.MENGEIDBER_Row(index,ensureRow:=True).IDDB = value
				End Set
			End Property
			''' <summary>
			''' Einheiten
			''' </summary>
			Property MENGEEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
				Get
					Dim row = Me.MENGEIDBER_Row(id,ensureRow:=False,skipRows)
					Return row?.VALUEDB
				End Get
				Set(ByVal value As String)
					' Writing for an unknown id always adds at least one row carrying that id
					' before VALUEDB is set.
					Me.MENGEIDBER_Row(id,ensureRow:=True,skipRows).VALUEDB = value
				End Set
			End Property
			''' <summary>
			''' Positional write creates id-less filler rows up to index when the segment is
			''' shorter.
			''' </summary>
			Property MENGEEl(ByVal index As Integer) As String
				Get
					Dim row = Me.MENGEIDBER_Row(index,ensureRow:=False)
					Return row?.VALUEDB
				End Get
				Set(ByVal value As String)
					Me.MENGEIDBER_Row(index,ensureRow:=True).VALUEDB = value
				End Set
			End Property

			''' <summary>
			''' Liste der Klassifizierung
			''' </summary>
			Public ReadOnly Property KLASSPTBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow
				Get
					Dim table = GetSafeChildTableProperties(Of KLASSPTBERView.KLASSPTBERTable)("KLASSPTBER")
					' KLASSPTBER rows are reached by position only and carry no id in this
					' accessor.
					Dim segmentRows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
					Dim row As KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow = Nothing
					If (segmentRows.Count > rowIndex) Then
						row = segmentRows(rowIndex)
					ElseIf (ensureRow)
						Do While (segmentRows.Count <= rowIndex)
						row = table.NewRow
						row.PKEY = Guid.NewGuid.ToString("N")
						row.REFPKEY = Me.PKEY
						row.IDX = segmentRows.Count
						table.AddRow(row)
						Loop
					End If
					Return row
				End Get
			End Property
			''' <summary>
			''' Liste der Klassifizierung
			''' </summary>
			Public ReadOnly Property KLASSPTBER_Rows As IEnumerable(Of KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow)
				Get
					Dim table = GetSafeChildTableProperties(Of KLASSPTBERView.KLASSPTBERTable)("KLASSPTBER")
					' Yields all KLASSPTBER children linked to this PKEY.
					Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow)
				End Get
			End Property
			''' <summary>
			''' Liste der Klassifizierung
			''' </summary>
			Property KLASSPTEl(ByVal index As Integer) As String
				Get
					' A missing position returns Nothing, and reading never adds rows.
					Dim row = Me.KLASSPTBER_Row(index,ensureRow:=False)
					Return row?.VALUEDB
				End Get
				Set(ByVal value As String)
					' Writing index 0 on an empty segment creates one row with IDX 0 and stores
					' the value there.
					Me.KLASSPTBER_Row(index,ensureRow:=True).VALUEDB = value
				End Set
			End Property


		End Class
	End Class
End Class
End Namespace
