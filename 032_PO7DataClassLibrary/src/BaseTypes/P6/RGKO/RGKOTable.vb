' Navigates from an RGKO row to the child rows of its RGKOST01, RGKOST02, SEKTIONBER, UIDBEABER
' and VARFLDIDBER tables. It finds children by matching each child's REFPKEY to this row's PKEY
' through the child table's index. Each child kind has a positional accessor, which can append
' blank children until the requested position exists, and a collection accessor that returns every
' matching child. SEKTIONEl, UIDBEAEl and VARFLDId wrap the positional accessors to read or write
' one field of the child at an index, creating children only on write. VARFLDIDBER also has
' lookups keyed by IDDB through a two-column index.
Imports ObroFen.Fields
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.DataProviders

Namespace BaseTypes.P6.RGKO
Partial Public Class RGKOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class RGKOTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class RGKORow
            Inherits ObroFen.Data.ModelRow


#Region "Related entity properties"

            ''' <summary>
            ''' Default member, so row(i) or row(i, True) resolves here. It returns the rowIndex-th
            ''' RGKOST01 child whose REFPKEY equals this PKEY. With ensureRow False a missing
            ''' position yields Nothing; with ensureRow True blank children are appended until the
            ''' position exists. Example: with no children, rowIndex 2 and ensureRow True, it
            ''' appends three rows with IDX 0, 1 and 2 and returns the last.
            ''' </summary>
            Default Public ReadOnly Property RGKOST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As RGKOST01View.RGKOST01Table.RGKOST01Row
                Get
                    ' The child table is fetched by its name string and cast to the typed table,
                    ' and the cast throws if what comes back is not an RGKOST01Table.
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("RGKOST01"), RGKOST01View.RGKOST01Table)
                    ' Index over REFPKEY filtered to this PKEY, so rowIndex counts positions among
                    ' this row's children only, not across the whole child table.
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                    Dim row As RGKOST01View.RGKOST01Table.RGKOST01Row
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), RGKOST01View.RGKOST01Table.RGKOST01Row)
                    ElseIf ensureRow Then
                        ' The loop re-reads rows.Count after each AddRow, so it ends only if the
                        ' index result grows with every added row. Each pass gives the child a
                        ' fresh GUID key in N format (32 hex digits, no hyphens) and links it to
                        ' this PKEY. IDX takes the count before adding, which is the position the
                        ' row then holds.
                        Do
                            row = CType(tbl.NewRow(), RGKOST01View.RGKOST01Table.RGKOST01Row)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            row.IDX = rows.Count
                            tbl.AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        ' Without ensureRow nothing is created, so callers must handle Nothing for
                        ' any index at or beyond the child count.
                        row = Nothing
                    End If

                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Every RGKOST01 child of this row, from the same REFPKEY index, typed as RGKOST01Row.
            ''' </summary>
            Public ReadOnly Property RGKOST01_Rows() As IEnumerable(Of RGKOST01View.RGKOST01Table.RGKOST01Row)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("RGKOST01"), RGKOST01View.RGKOST01Table)

                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY) _
                     .AsEnumerable(Of RGKOST01View.RGKOST01Table.RGKOST01Row)()
                End Get
            End Property

            ''' <summary>
            ''' Same lookup and append rules as RGKOST01_Row, applied to the RGKOST02 table; it is
            ''' not the default member, so it must be called by name.
            ''' </summary>
            Public ReadOnly Property RGKOST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As RGKOST02View.RGKOST02Table.RGKOST02Row
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("RGKOST02"), RGKOST02View.RGKOST02Table)
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                    Dim row As RGKOST02View.RGKOST02Table.RGKOST02Row
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), RGKOST02View.RGKOST02Table.RGKOST02Row)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow(), RGKOST02View.RGKOST02Table.RGKOST02Row)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            row.IDX = rows.Count
                            tbl.AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        row = Nothing
                    End If

                    Return row
                End Get
            End Property

            Public ReadOnly Property RGKOST02_Rows() As IEnumerable(Of RGKOST02View.RGKOST02Table.RGKOST02Row)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("RGKOST02"), RGKOST02View.RGKOST02Table)

                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY) _
                     .AsEnumerable(Of RGKOST02View.RGKOST02Table.RGKOST02Row)()
                End Get
            End Property

            ''' <summary>
            ''' Positional SEKTIONBER child with the same append-on-ensureRow behaviour; SEKTIONEl
            ''' is built on it.
            ''' </summary>
            Public ReadOnly Property SEKTIONBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("SEKTIONBER"), SEKTIONBERView.SEKTIONBERTable)
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                    Dim row As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow(), SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            row.IDX = rows.Count
                            tbl.AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        row = Nothing
                    End If

                    Return row
                End Get
            End Property

            Public ReadOnly Property SEKTIONBER_Rows() As IEnumerable(Of SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("SEKTIONBER"), SEKTIONBERView.SEKTIONBERTable)

                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY) _
                     .AsEnumerable(Of SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' The getter reads VALUEDB of the index-th SEKTIONBER child, or returns Nothing when
            ''' that child does not exist; reading never creates rows.
            ''' </summary>
            Public Property SEKTIONEl(index As Integer) As String
                Get
                    Dim row = Me.SEKTIONBER_Row(index)
                    If Not row Is Nothing Then Return row.VALUEDB
                    Return Nothing
                End Get
                Set(value As String)
                    ' Writing passes ensureRow True. Setting index 3 on a row with one child
                    ' appends children at positions 1, 2 and 3, then sets VALUEDB only on the
                    ' last; the ones between keep what NewRow gave them.
                    Me.SEKTIONBER_Row(index, True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Positional UIDBEABER child with the same lookup and creation rules; UIDBEAEl reads
            ''' and writes its VALUEDB.
            ''' </summary>
            Public ReadOnly Property UIDBEABER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As UIDBEABERView.UIDBEABERTable.UIDBEABERRow
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("UIDBEABER"), UIDBEABERView.UIDBEABERTable)
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                    Dim row As UIDBEABERView.UIDBEABERTable.UIDBEABERRow
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow(), UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            row.IDX = rows.Count
                            tbl.AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        row = Nothing
                    End If

                    Return row
                End Get
            End Property

            Public ReadOnly Property UIDBEABER_Rows() As IEnumerable(Of UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("UIDBEABER"), UIDBEABERView.UIDBEABERTable)

                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY) _
                     .AsEnumerable(Of UIDBEABERView.UIDBEABERTable.UIDBEABERRow)()
                End Get
            End Property

            ''' <summary>
            ''' The getter returns Nothing for a missing position without creating one; the setter
            ''' appends children up to index before assigning VALUEDB, as SEKTIONEl does.
            ''' </summary>
            Public Property UIDBEAEl(index As Integer) As String
                Get
                    Dim row = Me.UIDBEABER_Row(index)
                    If Not row Is Nothing Then Return row.VALUEDB
                    Return Nothing
                End Get
                Set(value As String)
                    Me.UIDBEABER_Row(index, True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Positional VARFLDIDBER child counted over all of this row's children, whatever their
            ''' IDDB; rows created here leave IDDB unset.
            ''' </summary>
            Public ReadOnly Property VARFLDIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                    Dim row As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow(), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            row.IDX = rows.Count
                            tbl.AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        row = Nothing
                    End If

                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Chosen when a String is passed. It takes children whose REFPKEY is this PKEY and
            ''' whose IDDB equals id, skips skipRows of them and returns the next. Example: with
            ''' ensureRow True and no match, skipRows 1 appends two rows carrying IDDB id and
            ''' returns the second.
            ''' </summary>
            Public ReadOnly Property VARFLDIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
                    ' Two-column index over REFPKEY and IDDB; the key values are given in the same
                    ' order as the columns.
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn, tbl.IDDBColumn).Rows(PKEY, id)

                    Dim row As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
                    If rows.Count > skipRows Then
                        row = CType(rows(skipRows), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow(), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            ' IDX counts only rows matching both PKEY and id, so children created
                            ' under different ids can hold equal IDX values.
                            row.IDX = rows.Count
                            ' A new row joins this id-filtered result, and so advances the loop,
                            ' only when its IDDB equals id.
                            row.IDDB = id
                            tbl.AddRow(row)
                        Loop While rows.Count <= skipRows
                    Else
                        row = Nothing
                    End If

                    Return row
                End Get
            End Property

            ''' <summary>
            ''' All VARFLDIDBER children of this row, regardless of IDDB.
            ''' </summary>
            Public ReadOnly Property VARFLDIDBER_Rows() As IEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)

                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY) _
                     .AsEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Only the children whose IDDB equals id, via the same two-column index as the keyed
            ''' VARFLDIDBER_Row.
            ''' </summary>
            Public ReadOnly Property VARFLDIDBER_Rows(id As String) As IEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)

                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn, tbl.IDDBColumn).Rows(PKEY, id) _
                     .AsEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Positional, not keyed: the getter returns IDDB of the index-th child or Nothing.
            ''' </summary>
            Public Property VARFLDId(index As Integer) As String
                Get
                    Dim row = Me.VARFLDIDBER_Row(index)
                    If Not row Is Nothing Then Return row.IDDB
                    Return Nothing
                End Get
                Set(value As String)
                    ' Setting overwrites IDDB of the positional child, after creating children up
                    ' to index if needed.
                    Me.VARFLDIDBER_Row(index, True).IDDB = value
                End Set
            End Property


#End Region

        End Class

    End Class

End Class
End Namespace
