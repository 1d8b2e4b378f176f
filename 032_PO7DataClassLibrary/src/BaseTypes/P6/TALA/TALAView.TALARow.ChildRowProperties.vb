' Adds positional and keyed access to child records of several related tables to the nested row
' type. Each child is tied to this row by holding this row's PKEY in its REFPKEY column. For each
' child table, a _Row property looks the children up through an index on REFPKEY, or on REFPKEY
' plus IDDB for BV_TAXBMERKIDBER. It then returns the child at the requested position, creates the
' missing children up to that position, or returns Nothing. The ...El properties are built on
' _Row: their getters pass ensureRow False and yield Nothing for an absent child, while their
' setters pass True, so assigning a field can append child rows.
Option Infer Off
Option Explicit On
Option Strict On

Imports PO7DataClassLibrary.BaseTypes.P6.TALA.IFObserver
Imports PO7DataClassLibrary.PO7DB
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes.P6.TALA

Namespace BaseTypes.P6.TALA

    Partial Public Class TALAView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class TALATable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class TALARow
                Inherits ObroFen.Data.ModelRow



#Region "Child relations BV_FÄIDBER"

                ''' <summary>
                ''' Returns the child at zero-based position rowIndex among the BV_FÄIDBER rows
                ''' whose REFPKEY equals this row's PKEY. With ensureRow False, a position past the
                ''' end yields Nothing. With ensureRow True, the missing positions are filled with
                ''' new rows first. Example: with one existing child and rowIndex 3, rows with IDX
                ''' 1, 2 and 3 are added and the one with IDX 3 is returned.
                ''' </summary>
                Public ReadOnly Property BV_FÄIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow
                    Get
                        ' The child table is fetched by its name string and cast to the typed
                        ' table, so the name must resolve to a BV_FÄIDBERTable or the CType
                        ' conversion throws.
                        Dim ctable As BV_FÄIDBERView.BV_FÄIDBERTable = CType(Me.GetSafeChildTableProperties("BV_FÄIDBER"), BV_FÄIDBERView.BV_FÄIDBERTable)


                        ' The With block addresses the table through its ModelTable base, so
                        ' IndexContainer and AddRow below come from that base, while the typed
                        ' columns and NewRow come from ctable.
                        With CType(ctable, ModelTable)
                            ' The index on the single REFPKEY column groups children by parent.
                            ' Rows(PKEY) selects this row's group, so only children of this parent
                            ' are counted and addressed by position.
                            Dim rows As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {ctable.REFPKEYColumn}).Rows(PKEY)

                            ' Positions are zero-based: with three children, rowIndex 0 to 2 are
                            ' returned directly and 3 falls through to the creation branch.
                            If rows.Count > rowIndex Then
                                Return CType(rows(rowIndex), BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow)
                            Else
                                ' The child table is changed only when the caller asks for it; the
                                ' field getters pass False and so cannot add rows.
                                If ensureRow Then
                                    Dim rowToAdd As BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow
                                    ' The loop ends only if rows.Count grows after each AddRow,
                                    ' that is, only if the looked-up group reflects rows added to
                                    ' the table. This branch is entered with rows.Count <=
                                    ' rowIndex, so the body runs at least once and rowToAdd is
                                    ' assigned before the Return.
                                    While rows.Count <= rowIndex
                                        rowToAdd = CType(ctable.NewRow(), BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow)
                                        ' Each new child gets its own key: a GUID written as 32
                                        ' hexadecimal digits without hyphens, which is what the
                                        ' "N" format produces.
                                        rowToAdd.PKEY = Guid.NewGuid().ToString("N")
                                        ' Setting REFPKEY to this row's PKEY is what puts the new
                                        ' row into the index group read above. Without it the row
                                        ' would not be counted and the loop could not advance.
                                        rowToAdd.REFPKEY = PKEY
                                        ' IDX takes the count before the add, so new rows are
                                        ' numbered on from the existing ones; with two children
                                        ' present, the next rows get 2, 3, 4.
                                        rowToAdd.IDX = rows.Count
                                        ' The row is fully keyed before AddRow, so it enters the
                                        ' table with its parent link and IDX already set.
                                        .AddRow(CType(rowToAdd, ModelRowBase))
                                    End While
                                    ' The last row created is the one at position rowIndex; the
                                    ' rows added before it carry only PKEY, REFPKEY and IDX.
                                    Return rowToAdd
                                End If

                                ' Reached only when the position does not exist and ensureRow is
                                ' False, so callers must check the result for Nothing.
                                Return Nothing
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Yields all BV_FÄIDBER children of this row without creating any; the sequence is
                ''' empty when the parent has no children.
                ''' </summary>
                Public ReadOnly Property BV_FÄIDBER_Rows() As IEnumerable(Of BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow)
                    Get
                        Dim ctable As BV_FÄIDBERView.BV_FÄIDBERTable = CType(Me.GetSafeChildTableProperties("BV_FÄIDBER"), BV_FÄIDBERView.BV_FÄIDBERTable)
                        ' AsEnumerable presents each row of this row's REFPKEY group as the typed
                        ' row class. No ordering by IDX is applied here, so the order is the one
                        ' the index group yields.
                        Return CType(ctable, ModelTable).IndexContainer.GetIndex(New ModelColumn() {ctable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow)()
                    End Get
                End Property
#End Region

                ''' <summary>
                ''' BV_FÄIDBER: FÄEINH
                ''' </summary>
                Public Property FÄEINHEl(index As Integer) As String
                    Get
                        ' Reads through the positional lookup with ensureRow False, so inspecting
                        ' a value never adds a child.
                        Dim row As BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow = Me.BV_FÄIDBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.FÄEINH
                        Else
                            ' A Nothing result does not show whether the child exists; call
                            ' BV_FÄIDBER_Row(index) directly to tell.
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writing passes ensureRow True, so setting index 2 on a row without
                        ' BV_FÄIDBER children adds three rows and fills FÄEINH only on the third.
                        Me.BV_FÄIDBER_Row(index, True).FÄEINH = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_FÄIDBER: FÄID
                ''' </summary>
                Public Property FÄIDEl(index As Integer) As String
                    Get
                        ' Same read path as FÄEINHEl: position index in this row's BV_FÄIDBER
                        ' group, without creating anything.
                        Dim row As BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow = Me.BV_FÄIDBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.FÄID
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Creates missing children up to index before storing FÄID on the child at
                        ' that position.
                        Me.BV_FÄIDBER_Row(index, True).FÄID = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_FÄIDBER: FÄRNDSL
                ''' </summary>
                Public Property FÄRNDSLEl(index As Integer) As String
                    Get
                        ' Reads FÄRNDSL from the child at position index, or gives Nothing when
                        ' the group has index or fewer rows.
                        Dim row As BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow = Me.BV_FÄIDBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.FÄRNDSL
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Assigning at a position beyond the current children adds the gap rows as
                        ' well, each keyed to this row.
                        Me.BV_FÄIDBER_Row(index, True).FÄRNDSL = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_FÄIDBER: FÄU
                ''' </summary>
                Public Property FÄUEl(index As Integer) As String
                    Get
                        ' Reads FÄU without side effects on the child table.
                        Dim row As BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow = Me.BV_FÄIDBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.FÄU
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writing FÄU can grow the BV_FÄIDBER group: one existing child and index
                        ' 1 adds exactly one row.
                        Me.BV_FÄIDBER_Row(index, True).FÄU = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_FÄIDBER: FÄZTDIFF
                ''' </summary>
                Public Property FÄZTDIFFEl(index As Integer) As String
                    Get
                        ' Reads FÄZTDIFF through the non-creating lookup.
                        Dim row As BV_FÄIDBERView.BV_FÄIDBERTable.BV_FÄIDBERRow = Me.BV_FÄIDBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.FÄZTDIFF
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Ensures the child at index exists, then sets FÄZTDIFF on it.
                        Me.BV_FÄIDBER_Row(index, True).FÄZTDIFF = value
                    End Set
                End Property


#Region "Child relations BV_LAUFZTBER"


                ''' <summary>
                ''' Applies the same positional lookup and creation scheme as BV_FÄIDBER_Row to the
                ''' BV_LAUFZTBER children. The two child tables have separate groups, so position 0
                ''' here is unrelated to position 0 there.
                ''' </summary>
                Public ReadOnly Property BV_LAUFZTBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow
                    Get
                        ' The name string must resolve to a BV_LAUFZTBERTable for the cast to
                        ' succeed.
                        Dim ctable As BV_LAUFZTBERView.BV_LAUFZTBERTable = CType(Me.GetSafeChildTableProperties("BV_LAUFZTBER"), BV_LAUFZTBERView.BV_LAUFZTBERTable)


                        With CType(ctable, ModelTable)
                            ' Selects the BV_LAUFZTBER rows whose REFPKEY equals this row's PKEY.
                            Dim rows As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {ctable.REFPKEYColumn}).Rows(PKEY)

                            ' With rows.Count 2, rowIndex 1 is returned directly and rowIndex 2
                            ' goes to the creation branch.
                            If rows.Count > rowIndex Then
                                Return CType(rows(rowIndex), BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow)
                            Else
                                If ensureRow Then
                                    Dim rowToAdd As BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow
                                    ' Relies on each AddRow growing the group; otherwise the
                                    ' condition would stay true.
                                    While rows.Count <= rowIndex
                                        rowToAdd = CType(ctable.NewRow(), BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow)
                                        rowToAdd.PKEY = Guid.NewGuid().ToString("N")
                                        ' Links the new row to this parent so that it joins the
                                        ' group being counted.
                                        rowToAdd.REFPKEY = PKEY
                                        ' Numbers the new row by its position in the group at the
                                        ' time it is added.
                                        rowToAdd.IDX = rows.Count
                                        .AddRow(CType(rowToAdd, ModelRowBase))
                                    End While
                                    ' Returns the row created at position rowIndex.
                                    Return rowToAdd
                                End If

                                ' Nothing here means the position is missing and creation was not
                                ' requested.
                                Return Nothing
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' All BV_LAUFZTBER children of this row as a typed sequence, possibly empty, with
                ''' no rows created.
                ''' </summary>
                Public ReadOnly Property BV_LAUFZTBER_Rows() As IEnumerable(Of BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow)
                    Get
                        Dim ctable As BV_LAUFZTBERView.BV_LAUFZTBERTable = CType(Me.GetSafeChildTableProperties("BV_LAUFZTBER"), BV_LAUFZTBERView.BV_LAUFZTBERTable)
                        ' Uses the same single-column REFPKEY index as BV_LAUFZTBER_Row, so both
                        ' see the same group of children.
                        Return CType(ctable, ModelTable).IndexContainer.GetIndex(New ModelColumn() {ctable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow)()
                    End Get
                End Property
#End Region

                ''' <summary>
                ''' BV_LAUFZTBER: LFBASDAT
                ''' </summary>
                Public Property LFBASDATEl(index As Integer) As String
                    Get
                        ' Non-creating read of LFBASDAT at position index.
                        Dim row As BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow = Me.BV_LAUFZTBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.LFBASDAT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writing LFBASDAT fills in any missing BV_LAUFZTBER children up to index.
                        Me.BV_LAUFZTBER_Row(index, True).LFBASDAT = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_LAUFZTBER: LFZTEINH
                ''' </summary>
                Public Property LFZTEINHEl(index As Integer) As String
                    Get
                        ' Reads LFZTEINH; gives Nothing if no child exists at index.
                        Dim row As BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow = Me.BV_LAUFZTBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.LFZTEINH
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Ensures the child exists before LFZTEINH is assigned, so the member
                        ' access cannot meet Nothing.
                        Me.BV_LAUFZTBER_Row(index, True).LFZTEINH = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_LAUFZTBER: LFRNDSL
                ''' </summary>
                Public Property LFRNDSLEl(index As Integer) As String
                    Get
                        ' Reads LFRNDSL through the lookup with ensureRow False.
                        Dim row As BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow = Me.BV_LAUFZTBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.LFRNDSL
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Sets LFRNDSL on the child at index, adding rows as needed.
                        Me.BV_LAUFZTBER_Row(index, True).LFRNDSL = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_LAUFZTBER: LFPRIO
                ''' </summary>
                Public Property LFPRIOEl(index As Integer) As String
                    Get
                        ' Reads LFPRIO without changing the child table.
                        Dim row As BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow = Me.BV_LAUFZTBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.LFPRIO
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writing at index 0 on a row with no BV_LAUFZTBER children adds a single
                        ' row with IDX 0.
                        Me.BV_LAUFZTBER_Row(index, True).LFPRIO = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_LAUFZTBER: LAUFZT
                ''' </summary>
                Public Property LAUFZTEl(index As Integer) As String
                    Get
                        ' Reads LAUFZT from the child at index, or gives Nothing.
                        Dim row As BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow = Me.BV_LAUFZTBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.LAUFZT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Ensures the child at index exists and stores LAUFZT on it.
                        Me.BV_LAUFZTBER_Row(index, True).LAUFZT = value
                    End Set
                End Property


#Region "Child relations BV_LZYBER"

                ''' <summary>
                ''' Positional access to BV_LZYBER children of this row, with optional creation of
                ''' missing positions as in the other _Row properties.
                ''' </summary>
                Public ReadOnly Property BV_LZYBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow
                    Get
                        ' Resolves the BV_LZYBER child table by name and casts it to the typed
                        ' table.
                        Dim ctable As BV_LZYBERView.BV_LZYBERTable = CType(Me.GetSafeChildTableProperties("BV_LZYBER"), BV_LZYBERView.BV_LZYBERTable)


                        With CType(ctable, ModelTable)
                            ' The REFPKEY index restricts the rows to children of this parent.
                            Dim rows As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {ctable.REFPKEYColumn}).Rows(PKEY)

                            ' Existing positions are returned without any change to the table.
                            If rows.Count > rowIndex Then
                                Return CType(rows(rowIndex), BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow)
                            Else
                                If ensureRow Then
                                    Dim rowToAdd As BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow
                                    ' Adds rows until position rowIndex exists; with no children
                                    ' and rowIndex 1, two rows are added.
                                    While rows.Count <= rowIndex
                                        rowToAdd = CType(ctable.NewRow(), BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow)
                                        ' A fresh GUID key per row, so the rows added in one loop
                                        ' are distinct.
                                        rowToAdd.PKEY = Guid.NewGuid().ToString("N")
                                        rowToAdd.REFPKEY = PKEY
                                        ' IDX equals the row's position in the group when it is
                                        ' added.
                                        rowToAdd.IDX = rows.Count
                                        .AddRow(CType(rowToAdd, ModelRowBase))
                                    End While
                                    ' The row returned is the one at position rowIndex.
                                    Return rowToAdd
                                End If

                                ' Missing position without ensureRow gives Nothing.
                                Return Nothing
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Non-creating enumeration of this row's BV_LZYBER children.
                ''' </summary>
                Public ReadOnly Property BV_LZYBER_Rows() As IEnumerable(Of BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow)
                    Get
                        Dim ctable As BV_LZYBERView.BV_LZYBERTable = CType(Me.GetSafeChildTableProperties("BV_LZYBER"), BV_LZYBERView.BV_LZYBERTable)
                        ' Casts each grouped row to BV_LZYBERRow as it is enumerated.
                        Return CType(ctable, ModelTable).IndexContainer.GetIndex(New ModelColumn() {ctable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow)()
                    End Get
                End Property
#End Region

                ''' <summary>
                ''' BV_LZYBER: LZY
                ''' </summary>
                Public Property LZYEl(index As Integer) As String
                    Get
                        ' Reads LZY at position index without adding rows.
                        Dim row As BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow = Me.BV_LZYBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.LZY
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Creates missing BV_LZYBER children up to index, then writes LZY.
                        Me.BV_LZYBER_Row(index, True).LZY = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_LZYBER: LZYALGO
                ''' </summary>
                Public Property LZYALGOEl(index As Integer) As String
                    Get
                        ' Reads LZYALGO; Nothing when the child is absent.
                        Dim row As BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow = Me.BV_LZYBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.LZYALGO
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Assignment may append rows before LZYALGO is stored.
                        Me.BV_LZYBER_Row(index, True).LZYALGO = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_LZYBER: LZYBASTG
                ''' </summary>
                Public Property LZYBASTGEl(index As Integer) As String
                    Get
                        ' Reads LZYBASTG through the non-creating lookup.
                        Dim row As BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow = Me.BV_LZYBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.LZYBASTG
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writes LZYBASTG on the ensured child at index.
                        Me.BV_LZYBER_Row(index, True).LZYBASTG = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_LZYBER: LZYNLZY
                ''' </summary>
                Public Property LZYNLZYEl(index As Integer) As String
                    Get
                        ' Reads LZYNLZY without side effects.
                        Dim row As BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow = Me.BV_LZYBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.LZYNLZY
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writes LZYNLZY, adding children up to index if needed.
                        Me.BV_LZYBER_Row(index, True).LZYNLZY = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_LZYBER: LZYZTDIFF
                ''' </summary>
                Public Property LZYZTDIFFEl(index As Integer) As String
                    Get
                        ' Reads LZYZTDIFF from the child at index.
                        Dim row As BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow = Me.BV_LZYBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.LZYZTDIFF
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writes LZYZTDIFF on the ensured child.
                        Me.BV_LZYBER_Row(index, True).LZYZTDIFF = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_LZYBER: LZYZTEINH
                ''' </summary>
                Public Property LZYZTEINHEl(index As Integer) As String
                    Get
                        ' Reads LZYZTEINH; Nothing if the position does not exist.
                        Dim row As BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow = Me.BV_LZYBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.LZYZTEINH
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writes LZYZTEINH, creating the child if it is missing.
                        Me.BV_LZYBER_Row(index, True).LZYZTEINH = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_LZYBER: FRTINDIA
                ''' </summary>
                Public Property FRTINDIAEl(index As Integer) As String
                    Get
                        ' Reads FRTINDIA from the BV_LZYBER child at index.
                        Dim row As BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow = Me.BV_LZYBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.FRTINDIA
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writes FRTINDIA on the child at index, creating it and any gap rows
                        ' first.
                        Me.BV_LZYBER_Row(index, True).FRTINDIA = value
                    End Set
                End Property


#Region "Child relations BV_PRIODTBER"


                ''' <summary>
                ''' Positional access to BV_PRIODTBER children, following the same lookup, creation
                ''' and numbering rules as the other _Row properties.
                ''' </summary>
                Public ReadOnly Property BV_PRIODTBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow
                    Get
                        ' Resolves the BV_PRIODTBER child table by name and casts it to its typed
                        ' table.
                        Dim ctable As BV_PRIODTBERView.BV_PRIODTBERTable = CType(Me.GetSafeChildTableProperties("BV_PRIODTBER"), BV_PRIODTBERView.BV_PRIODTBERTable)


                        With CType(ctable, ModelTable)
                            ' Groups by REFPKEY and takes this parent's group.
                            Dim rows As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {ctable.REFPKEYColumn}).Rows(PKEY)

                            ' In-range positions return the existing child unchanged.
                            If rows.Count > rowIndex Then
                                Return CType(rows(rowIndex), BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow)
                            Else
                                If ensureRow Then
                                    Dim rowToAdd As BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow
                                    ' Fills positions from rows.Count up to rowIndex inclusive.
                                    While rows.Count <= rowIndex
                                        rowToAdd = CType(ctable.NewRow(), BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow)
                                        rowToAdd.PKEY = Guid.NewGuid().ToString("N")
                                        ' The parent link places each new row in the counted
                                        ' group.
                                        rowToAdd.REFPKEY = PKEY
                                        ' IDX continues from the current count, for example 4 when
                                        ' four children exist.
                                        rowToAdd.IDX = rows.Count
                                        .AddRow(CType(rowToAdd, ModelRowBase))
                                    End While
                                    ' Returns the newly created row at rowIndex.
                                    Return rowToAdd
                                End If

                                ' Nothing signals a missing position when creation was not
                                ' requested.
                                Return Nothing
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Typed, non-creating sequence of this row's BV_PRIODTBER children.
                ''' </summary>
                Public ReadOnly Property BV_PRIODTBER_Rows() As IEnumerable(Of BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow)
                    Get
                        Dim ctable As BV_PRIODTBERView.BV_PRIODTBERTable = CType(Me.GetSafeChildTableProperties("BV_PRIODTBER"), BV_PRIODTBERView.BV_PRIODTBERTable)
                        ' Uses the REFPKEY index only, so every child of this parent is included.
                        Return CType(ctable, ModelTable).IndexContainer.GetIndex(New ModelColumn() {ctable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow)()
                    End Get
                End Property
#End Region

                ''' <summary>
                ''' BV_PRIODTBER: PRIOOP
                ''' </summary>
                Public Property PRIOOPEl(index As Integer) As String
                    Get
                        ' Reads PRIOOP at position index without adding rows.
                        Dim row As BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow = Me.BV_PRIODTBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.PRIOOP
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writes PRIOOP, appending children up to index when they do not exist.
                        Me.BV_PRIODTBER_Row(index, True).PRIOOP = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_PRIODTBER: PRIODT
                ''' </summary>
                Public Property PRIODTEl(index As Integer) As String
                    Get
                        ' Reads PRIODT; Nothing when no child exists at index.
                        Dim row As BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow = Me.BV_PRIODTBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.PRIODT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writes PRIODT on the ensured child at position index.
                        Me.BV_PRIODTBER_Row(index, True).PRIODT = value
                    End Set
                End Property


#Region "Child relations BV_TAXBMERKIDBER"


                ''' <summary>
                ''' Positional access over all BV_TAXBMERKIDBER children of this row, whatever their
                ''' IDDB. Rows created here get no IDDB; the keyed overload below sets it.
                ''' </summary>
                Public ReadOnly Property BV_TAXBMERKIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow
                    Get
                        ' Resolves the BV_TAXBMERKIDBER child table by name and casts it to its
                        ' typed table.
                        Dim ctable As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable = CType(Me.GetSafeChildTableProperties("BV_TAXBMERKIDBER"), BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable)


                        With CType(ctable, ModelTable)
                            ' Only REFPKEY is indexed here, so children with different IDDB values
                            ' share one positional sequence.
                            Dim rows As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {ctable.REFPKEYColumn}).Rows(PKEY)

                            ' Existing positions are returned directly.
                            If rows.Count > rowIndex Then
                                Return CType(rows(rowIndex), BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow)
                            Else
                                If ensureRow Then
                                    Dim rowToAdd As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow
                                    ' Adds rows until rowIndex exists in the parent's whole group.
                                    While rows.Count <= rowIndex
                                        rowToAdd = CType(ctable.NewRow(), BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow)
                                        rowToAdd.PKEY = Guid.NewGuid().ToString("N")
                                        rowToAdd.REFPKEY = PKEY
                                        ' IDX counts across all ids here, unlike the keyed
                                        ' overload, which counts within one id.
                                        rowToAdd.IDX = rows.Count
                                        .AddRow(CType(rowToAdd, ModelRowBase))
                                    End While
                                    ' Returns the row at rowIndex; its IDDB is left unset by this
                                    ' path.
                                    Return rowToAdd
                                End If

                                ' Missing position without ensureRow yields Nothing.
                                Return Nothing
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Looks up children of this row whose IDDB equals id and returns the one after
                ''' skipRows matches; skipRows 0 gives the first. When ensureRow is True and fewer
                ''' matches exist, new rows carrying this id are added. Example: with two rows for
                ''' id "A" and skipRows 3, rows with IDX 2 and 3 are added and the second of them is
                ''' returned.
                ''' </summary>
                Public ReadOnly Property BV_TAXBMERKIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow
                    Get
                        ' Resolves the BV_TAXBMERKIDBER child table by name, as the positional
                        ' overload does.
                        Dim ctable As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable = CType(Me.GetSafeChildTableProperties("BV_TAXBMERKIDBER"), BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable)


                        With CType(ctable, ModelTable)
                            ' A two-column index on REFPKEY and IDDB; Rows(PKEY, id) selects only
                            ' this parent's children with that id.
                            Dim rows As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {ctable.REFPKEYColumn, ctable.IDDBColumn}).Rows(PKEY, id)

                            ' skipRows works like a zero-based position within the rows that match
                            ' id.
                            If rows.Count > skipRows Then
                                Return CType(rows(skipRows), BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow)
                            Else
                                If ensureRow Then
                                    Dim rowToAdd As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow
                                    ' The loop advances only if each added row joins the (PKEY,
                                    ' id) group, which the REFPKEY and IDDB assignments below
                                    ' ensure.
                                    While rows.Count <= skipRows
                                        rowToAdd = CType(ctable.NewRow(), BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow)
                                        rowToAdd.PKEY = Guid.NewGuid().ToString("N")
                                        rowToAdd.REFPKEY = PKEY
                                        ' IDX here is the count of rows with this id only, so it
                                        ' can repeat IDX values held by children with other ids
                                        ' under the same parent.
                                        rowToAdd.IDX = rows.Count
                                        ' Setting IDDB to id is required for the row to match the
                                        ' key group; without it the loop would not see the new
                                        ' row.
                                        rowToAdd.IDDB = id
                                        .AddRow(CType(rowToAdd, ModelRowBase))
                                    End While
                                    ' Returns the row at position skipRows within the id group.
                                    Return rowToAdd
                                End If

                                ' No match at skipRows and no creation requested gives Nothing.
                                Return Nothing
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' All BV_TAXBMERKIDBER children of this row regardless of IDDB, with none created.
                ''' </summary>
                Public ReadOnly Property BV_TAXBMERKIDBER_Rows() As IEnumerable(Of BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow)
                    Get
                        Dim ctable As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable = CType(Me.GetSafeChildTableProperties("BV_TAXBMERKIDBER"), BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable)
                        ' Uses the single-column REFPKEY index, matching the positional _Row
                        ' overload.
                        Return CType(ctable, ModelTable).IndexContainer.GetIndex(New ModelColumn() {ctable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Only the children of this row whose IDDB equals id; an id with no rows gives an
                ''' empty sequence.
                ''' </summary>
                Public ReadOnly Property BV_TAXBMERKIDBER_Rows(id As String) As IEnumerable(Of BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow)
                    Get
                        Dim ctable As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable = CType(Me.GetSafeChildTableProperties("BV_TAXBMERKIDBER"), BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable)
                        ' Uses the same two-column index as the keyed _Row overload, so the
                        ' positions there match the enumeration order here.
                        Return CType(ctable, ModelTable).IndexContainer.GetIndex(New ModelColumn() {ctable.REFPKEYColumn, ctable.IDDBColumn}).Rows(PKEY, id).AsEnumerable(Of BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow)()
                    End Get
                End Property
#End Region

                ''' <summary>
                ''' BV_TAXBMERKIDBER: ID
                ''' </summary>
                Public Property TAXBMERKId(index As Integer) As String
                    Get
                        ' Reads the IDDB of the child at overall position index, which is the key
                        ' the id-based accessors match on.
                        Dim row As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow = Me.BV_TAXBMERKIDBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.IDDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Assigning IDDB moves the child into a different (PKEY, id) group, which
                        ' changes what the id-based overloads find for both the old and the new
                        ' id.
                        Me.BV_TAXBMERKIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_TAXBMERKIDBER: TAXBMERK
                ''' </summary>
                Public Property TAXBMERKEl(id As String, Optional skipRows As Integer = 0) As String
                    Get
                        ' Looks up by id and skipRows without creating rows; Nothing if there is
                        ' no such match.
                        Dim row As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow = Me.BV_TAXBMERKIDBER_Row(id, False, skipRows)
                        If row IsNot Nothing Then
                            Return row.TAXBMERK
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Creates rows for this id as needed, then writes TAXBMERK on the match at
                        ' skipRows.
                        Me.BV_TAXBMERKIDBER_Row(id, True, skipRows).TAXBMERK = value
                    End Set
                End Property
                ''' <summary>
                ''' Positional overload: index counts across all children of this row, not within
                ''' one id.
                ''' </summary>
                Public Property TAXBMERKEl(index As Integer) As String
                    Get
                        ' Non-creating positional read of TAXBMERK.
                        Dim row As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow = Me.BV_TAXBMERKIDBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.TAXBMERK
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writes TAXBMERK at overall position index; rows created this way have no
                        ' IDDB, so the id-based overload cannot find them until TAXBMERKId is set.
                        Me.BV_TAXBMERKIDBER_Row(index, True).TAXBMERK = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_TAXBMERKIDBER: ADRSFKT
                ''' </summary>
                Public Property ADRSFKTEl(id As String, Optional skipRows As Integer = 0) As String
                    Get
                        ' Keyed read of ADRSFKT for id, taking the match at skipRows.
                        Dim row As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow = Me.BV_TAXBMERKIDBER_Row(id, False, skipRows)
                        If row IsNot Nothing Then
                            Return row.ADRSFKT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Ensures a row for id exists at skipRows, then writes ADRSFKT on it.
                        Me.BV_TAXBMERKIDBER_Row(id, True, skipRows).ADRSFKT = value
                    End Set
                End Property
                ''' <summary>
                ''' Positional overload of ADRSFKTEl over all children, whatever their IDDB.
                ''' </summary>
                Public Property ADRSFKTEl(index As Integer) As String
                    Get
                        ' Reads ADRSFKT at position index without adding rows.
                        Dim row As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow = Me.BV_TAXBMERKIDBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.ADRSFKT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writes ADRSFKT at position index, adding rows without IDDB as needed.
                        Me.BV_TAXBMERKIDBER_Row(index, True).ADRSFKT = value
                    End Set
                End Property

                ''' <summary>
                ''' BV_TAXBMERKIDBER: BRIEFART
                ''' </summary>
                Public Property BRIEFARTEl(id As String, Optional skipRows As Integer = 0) As String
                    Get
                        ' Keyed read of BRIEFART; Nothing when fewer than skipRows + 1 rows carry
                        ' this id.
                        Dim row As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow = Me.BV_TAXBMERKIDBER_Row(id, False, skipRows)
                        If row IsNot Nothing Then
                            Return row.BRIEFART
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writing BRIEFART by id can append rows tagged with that id.
                        Me.BV_TAXBMERKIDBER_Row(id, True, skipRows).BRIEFART = value
                    End Set
                End Property
                ''' <summary>
                ''' Positional overload of BRIEFARTEl over all children of this row.
                ''' </summary>
                Public Property BRIEFARTEl(index As Integer) As String
                    Get
                        ' Reads BRIEFART at overall position index.
                        Dim row As BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow = Me.BV_TAXBMERKIDBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.BRIEFART
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writes BRIEFART at position index, creating untagged rows when the
                        ' position is missing.
                        Me.BV_TAXBMERKIDBER_Row(index, True).BRIEFART = value
                    End Set
                End Property

#Region "Child relations BV_TAXFABASOPBER"

                ''' <summary>
                ''' Positional access to BV_TAXFABASOPBER children of this row, with the same
                ''' lookup, creation and numbering rules as the other _Row properties.
                ''' </summary>
                Public ReadOnly Property BV_TAXFABASOPBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow
                    Get
                        ' Resolves the BV_TAXFABASOPBER child table by name and casts it to its
                        ' typed table.
                        Dim ctable As BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable = CType(Me.GetSafeChildTableProperties("BV_TAXFABASOPBER"), BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable)


                        With CType(ctable, ModelTable)
                            ' Selects this parent's children through the REFPKEY index.
                            Dim rows As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(New ModelColumn() {ctable.REFPKEYColumn}).Rows(PKEY)

                            ' With rows.Count 1, only rowIndex 0 is returned directly.
                            If rows.Count > rowIndex Then
                                Return CType(rows(rowIndex), BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow)
                            Else
                                If ensureRow Then
                                    Dim rowToAdd As BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow
                                    ' Adds rows until position rowIndex exists, relying on the
                                    ' group growing with each AddRow.
                                    While rows.Count <= rowIndex
                                        rowToAdd = CType(ctable.NewRow(), BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow)
                                        rowToAdd.PKEY = Guid.NewGuid().ToString("N")
                                        rowToAdd.REFPKEY = PKEY
                                        ' IDX is set from the count before the add, keeping the
                                        ' numbering consecutive.
                                        rowToAdd.IDX = rows.Count
                                        .AddRow(CType(rowToAdd, ModelRowBase))
                                    End While
                                    ' Returns the row created at position rowIndex.
                                    Return rowToAdd
                                End If

                                ' Nothing means the position is missing and ensureRow was False.
                                Return Nothing
                            End If
                        End With
                    End Get
                End Property

#End Region

            End Class

        End Class

    End Class

End Namespace
