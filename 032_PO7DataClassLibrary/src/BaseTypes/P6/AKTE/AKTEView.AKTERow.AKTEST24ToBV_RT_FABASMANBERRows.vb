' Gives an AKTE row typed access to its child rows in several child tables, each looked up by name
' through GetSafeChildTableProperties and linked back to the parent by REFPKEY equal to this row's
' PKEY. Each child table has a positional accessor that can create missing rows, and a Rows
' enumerator that reads through the table's REFPKEY index. For the two BV_RT tables there are also
' accessors keyed by IDDB, which read through a compound REFPKEY plus IDDB index. String
' properties near the end route their get and set through those accessors: getters return Nothing
' when no row matches, and setters first create the row so the assignment always lands.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.AKTE
Partial Public Class AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class AKTETable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class AKTERow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Returns the child row at position rowIndex among the AKTEST24 rows whose REFPKEY is
            ''' this row's PKEY; with ensureRow set it appends rows until that position exists
            ''' instead of returning Nothing.
            ''' </summary>
            Public ReadOnly Property AKTEST24_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST24View.AKTEST24Table.AKTEST24Row
                Get
                    ' The child table is resolved by its name string on every call, so the literal
                    ' must match the name the child table is registered under.
                    Dim maintable As AKTEST24View.AKTEST24Table = MyBase.GetSafeChildTableProperties("AKTEST24")
                    ' The REFPKEY index yields only this parent's children, so rowIndex counts
                    ' within this parent and not across the whole table.
                    Dim rows As ModelRowCollection = maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY)
                    ' Any negative rowIndex also passes this test, because Count is never below
                    ' zero.
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim row As AKTEST24View.AKTEST24Table.AKTEST24Row
                        ' The Do loop runs at least once and re-reads rows.Count after each
                        ' AddRow, so it ends only if the indexed collection picks up rows added to
                        ' maintable; PKEY must be set before AddRow so the new row is keyed when
                        ' it enters the table.
                        Do
                            row = maintable.NewRow()
                            ' A fresh Guid in "N" format (32 hex digits, no hyphens) gives each
                            ' generated child a distinct primary key.
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' IDX takes the child count before this row is added, so generated
                            ' rows are numbered 0, 1, 2 in creation order within this parent.
                            row.IDX = rows.Count
                            maintable.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        ' Only the last appended row is returned; any gap rows created before it
                        ' stay in the table with just their key fields set.
                        Return row
                    Else
                        ' Without ensureRow a missing position leaves the table unchanged and
                        ' yields Nothing, so callers must check for it.
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Enumerates all AKTEST24 children of this row through the same REFPKEY index as
            ''' AKTEST24_Row; it never creates rows, and a parent without children gives an empty
            ''' sequence rather than Nothing.
            ''' </summary>
            Public ReadOnly Property AKTEST24_Rows() As System.Collections.Generic.IEnumerable(Of AKTEST24View.AKTEST24Table.AKTEST24Row)
                Get
                    Dim maintable As AKTEST24View.AKTEST24Table = MyBase.GetSafeChildTableProperties("AKTEST24")
                    ' AsEnumerable casts the generic index rows to the typed row class, so the
                    ' child table must hold only AKTEST24 rows.
                    Return maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST24View.AKTEST24Table.AKTEST24Row)
                End Get
            End Property

            ''' <summary>
            ''' Positional accessor for AKTEST25 children; it resolves, indexes and appends rows
            ''' exactly as AKTEST24_Row does, but against the AKTEST25 table.
            ''' </summary>
            Public ReadOnly Property AKTEST25_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST25View.AKTEST25Table.AKTEST25Row
                Get
                    Dim maintable As AKTEST25View.AKTEST25Table = MyBase.GetSafeChildTableProperties("AKTEST25")
                    Dim rows As ModelRowCollection = maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim row As AKTEST25View.AKTEST25Table.AKTEST25Row
                        Do
                            row = maintable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            maintable.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        Return row
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the AKTEST25 children of this row, read-only, through the REFPKEY index.
            ''' </summary>
            Public ReadOnly Property AKTEST25_Rows() As System.Collections.Generic.IEnumerable(Of AKTEST25View.AKTEST25Table.AKTEST25Row)
                Get
                    Dim maintable As AKTEST25View.AKTEST25Table = MyBase.GetSafeChildTableProperties("AKTEST25")
                    Return maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST25View.AKTEST25Table.AKTEST25Row)
                End Get
            End Property

            ''' <summary>
            ''' Positional accessor for AKTEST26 children, with the same index lookup and growth
            ''' rules as AKTEST24_Row.
            ''' </summary>
            Public ReadOnly Property AKTEST26_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST26View.AKTEST26Table.AKTEST26Row
                Get
                    Dim maintable As AKTEST26View.AKTEST26Table = MyBase.GetSafeChildTableProperties("AKTEST26")
                    Dim rows As ModelRowCollection = maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim row As AKTEST26View.AKTEST26Table.AKTEST26Row
                        Do
                            row = maintable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            maintable.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        Return row
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the AKTEST26 children of this row without creating any rows.
            ''' </summary>
            Public ReadOnly Property AKTEST26_Rows() As System.Collections.Generic.IEnumerable(Of AKTEST26View.AKTEST26Table.AKTEST26Row)
                Get
                    Dim maintable As AKTEST26View.AKTEST26Table = MyBase.GetSafeChildTableProperties("AKTEST26")
                    Return maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST26View.AKTEST26Table.AKTEST26Row)
                End Get
            End Property

            ''' <summary>
            ''' Positional accessor for BV_CMERKIDBER children; rows it creates get only PKEY,
            ''' REFPKEY and IDX, because this table has no IDDB-keyed accessor here.
            ''' </summary>
            Public ReadOnly Property BV_CMERKIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
                Get
                    Dim maintable As BV_CMERKIDBERView.BV_CMERKIDBERTable = MyBase.GetSafeChildTableProperties("BV_CMERKIDBER")
                    Dim rows As ModelRowCollection = maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
                        Do
                            row = maintable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            maintable.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        Return row
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the BV_CMERKIDBER children of this row through the REFPKEY index.
            ''' </summary>
            Public ReadOnly Property BV_CMERKIDBER_Rows() As System.Collections.Generic.IEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                Get
                    Dim maintable As BV_CMERKIDBERView.BV_CMERKIDBERTable = MyBase.GetSafeChildTableProperties("BV_CMERKIDBER")
                    Return maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Positional accessor for BV_KLASSMRBER children, with the same lookup and growth
            ''' rules as the other positional accessors.
            ''' </summary>
            Public ReadOnly Property BV_KLASSMRBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow
                Get
                    Dim maintable As BV_KLASSMRBERView.BV_KLASSMRBERTable = MyBase.GetSafeChildTableProperties("BV_KLASSMRBER")
                    Dim rows As ModelRowCollection = maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim row As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow
                        Do
                            row = maintable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            maintable.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        Return row
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the BV_KLASSMRBER children of this row, read-only.
            ''' </summary>
            Public ReadOnly Property BV_KLASSMRBER_Rows() As System.Collections.Generic.IEnumerable(Of BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
                Get
                    Dim maintable As BV_KLASSMRBERView.BV_KLASSMRBERTable = MyBase.GetSafeChildTableProperties("BV_KLASSMRBER")
                    Return maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Positional accessor for BV_RT_BAHWHWIDBER children that ignores IDDB; rows it
            ''' creates have no IDDB, so they do not match any id lookup until RT_BAHWHWId assigns
            ''' one.
            ''' </summary>
            Public ReadOnly Property BV_RT_BAHWHWIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow
                Get
                    Dim maintable As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable = MyBase.GetSafeChildTableProperties("BV_RT_BAHWHWIDBER")
                    Dim rows As ModelRowCollection = maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim row As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow
                        Do
                            row = maintable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            maintable.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        Return row
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Id-keyed accessor: among this parent's BV_RT_BAHWHWIDBER children whose IDDB equals
            ''' id, returns the one at offset skipRows, so several rows may share an id and skipRows
            ''' picks among them.
            ''' </summary>
            Public ReadOnly Property BV_RT_BAHWHWIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow
                Get
                    Dim maintable As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable = MyBase.GetSafeChildTableProperties("BV_RT_BAHWHWIDBER")
                    ' The compound index narrows on both REFPKEY and IDDB, so Count and positions
                    ' here refer only to rows carrying this id.
                    Dim rows As ModelRowCollection = maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn, maintable.IDDBColumn).Rows(Me.PKEY, id)
                    ' For example, with two rows for id "X", skipRows 0 and 1 return them and
                    ' skipRows 2 falls through to creation or Nothing.
                    If rows.Count > skipRows Then
                        Return rows(skipRows)
                    ElseIf ensureRow Then
                        Dim row As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow
                        ' Each generated row gets IDDB = id, so it joins this same filtered
                        ' collection, which is what lets the loop condition reach skipRows.
                        Do
                            row = maintable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' IDX here counts only rows with this id, not all of the parent's
                            ' children, so it can repeat numbers used by rows under other ids.
                            row.IDX = rows.Count
                            row.IDDB = id
                            maintable.AddRow(row)
                        Loop While rows.Count <= skipRows
                        Return row
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Enumerates every BV_RT_BAHWHWIDBER child of this parent, whatever its IDDB.
            ''' </summary>
            Public ReadOnly Property BV_RT_BAHWHWIDBER_Rows() As System.Collections.Generic.IEnumerable(Of BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow)
                Get
                    Dim maintable As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable = MyBase.GetSafeChildTableProperties("BV_RT_BAHWHWIDBER")
                    Return maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Enumerates only the BV_RT_BAHWHWIDBER children of this parent whose IDDB equals id,
            ''' using the same compound index as the id-keyed accessor.
            ''' </summary>
            Public ReadOnly Property BV_RT_BAHWHWIDBER_Rows(ByVal id As String) As System.Collections.Generic.IEnumerable(Of BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow)
                Get
                    Dim maintable As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable = MyBase.GetSafeChildTableProperties("BV_RT_BAHWHWIDBER")
                    Return maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn, maintable.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reads or writes the IDDB of the child at a given position, which ties a positional
            ''' row to an id.
            ''' </summary>
            Public Property RT_BAHWHWId(ByVal index As Integer) As String
                Get
                    ' The getter never creates rows; a position beyond the current children
                    ' returns Nothing.
                    Dim row As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow = Me.BV_RT_BAHWHWIDBER_Row(index)
                    If row IsNot Nothing Then
                        Return row.IDDB
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    ' The setter creates rows up to index if needed, then overwrites IDDB, which
                    ' moves the row into the group that the id-keyed accessors and RT_BAHWHWEl(id)
                    ' see.
                    Dim row As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow = Me.BV_RT_BAHWHWIDBER_Row(index, True)
                    row.IDDB = value
                End Set
            End Property

            ''' <summary>
            ''' Reads or writes the RT_BAHWHW field of the row found by id and skipRows; an Integer
            ''' argument selects the positional overload below, a String argument selects this one.
            ''' </summary>
            Public Property RT_BAHWHWEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    ' The named skipRows argument leaves ensureRow at its default of False, so a
                    ' read never adds a row.
                    Dim row As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow = Me.BV_RT_BAHWHWIDBER_Row(id, skipRows:=skipRows)
                    If row IsNot Nothing Then
                        Return row.RT_BAHWHW
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    ' Writing to an id with no matching row creates one with that IDDB; with
                    ' skipRows 2 and no existing rows, three rows are added and the value goes
                    ' into the last.
                    Dim row As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow = Me.BV_RT_BAHWHWIDBER_Row(id, True, skipRows)
                    row.RT_BAHWHW = value
                End Set
            End Property

            ''' <summary>
            ''' Positional counterpart: reads or writes RT_BAHWHW on the child at index, regardless
            ''' of its IDDB.
            ''' </summary>
            Public Property RT_BAHWHWEl(ByVal index As Integer) As String
                Get
                    Dim row As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow = Me.BV_RT_BAHWHWIDBER_Row(index)
                    If row IsNot Nothing Then
                        Return row.RT_BAHWHW
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    ' Writing past the current child count appends rows with no IDDB before
                    ' storing the value.
                    Dim row As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow = Me.BV_RT_BAHWHWIDBER_Row(index, True)
                    row.RT_BAHWHW = value
                End Set
            End Property

            ''' <summary>
            ''' Reads or writes the RT_BAHWHWVALUE field of the row selected by id and skipRows,
            ''' creating it only on write.
            ''' </summary>
            Public Property RT_BAHWHWVALUEEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim row As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow = Me.BV_RT_BAHWHWIDBER_Row(id, skipRows:=skipRows)
                    If row IsNot Nothing Then
                        Return row.RT_BAHWHWVALUE
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    ' The same row is reached as in RT_BAHWHWEl(id), so both fields can be filled
                    ' on one id-keyed row by using the same id and skipRows.
                    Dim row As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow = Me.BV_RT_BAHWHWIDBER_Row(id, True, skipRows)
                    row.RT_BAHWHWVALUE = value
                End Set
            End Property

            ''' <summary>
            ''' Positional counterpart for RT_BAHWHWVALUE; a read returns Nothing past the end, and
            ''' a write appends rows first.
            ''' </summary>
            Public Property RT_BAHWHWVALUEEl(ByVal index As Integer) As String
                Get
                    Dim row As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow = Me.BV_RT_BAHWHWIDBER_Row(index)
                    If row IsNot Nothing Then
                        Return row.RT_BAHWHWVALUE
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    Dim row As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow = Me.BV_RT_BAHWHWIDBER_Row(index, True)
                    row.RT_BAHWHWVALUE = value
                End Set
            End Property

            ''' <summary>
            ''' Positional accessor for BV_RT_FABASMANBER children, with the same growth rules as
            ''' the other positional accessors; created rows carry no IDDB.
            ''' </summary>
            Public ReadOnly Property BV_RT_FABASMANBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow
                Get
                    Dim maintable As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable = MyBase.GetSafeChildTableProperties("BV_RT_FABASMANBER")
                    Dim rows As ModelRowCollection = maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow
                        Do
                            row = maintable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            maintable.AddRow(row)
                        Loop While rows.Count <= rowIndex
                        Return row
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Id-keyed accessor for BV_RT_FABASMANBER: selects this parent's rows with IDDB equal
            ''' to id, picks the one at offset skipRows, and with ensureRow creates rows tagged with
            ''' that id.
            ''' </summary>
            Public ReadOnly Property BV_RT_FABASMANBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow
                Get
                    Dim maintable As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable = MyBase.GetSafeChildTableProperties("BV_RT_FABASMANBER")
                    ' Both key columns must be set on new rows (REFPKEY and IDDB) for them to
                    ' appear in this compound index and end the creation loop.
                    Dim rows As ModelRowCollection = maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn, maintable.IDDBColumn).Rows(Me.PKEY, id)
                    If rows.Count > skipRows Then
                        Return rows(skipRows)
                    ElseIf ensureRow Then
                        Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow
                        Do
                            row = maintable.NewRow()
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' IDX counts only the rows already carrying this id, so numbering
                            ' restarts at 0 for each id.
                            row.IDX = rows.Count
                            row.IDDB = id
                            maintable.AddRow(row)
                        Loop While rows.Count <= skipRows
                        Return row
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Enumerates all BV_RT_FABASMANBER children of this parent, including rows without an
            ''' IDDB.
            ''' </summary>
            Public ReadOnly Property BV_RT_FABASMANBER_Rows() As System.Collections.Generic.IEnumerable(Of BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow)
                Get
                    Dim maintable As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable = MyBase.GetSafeChildTableProperties("BV_RT_FABASMANBER")
                    Return maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the BV_RT_FABASMANBER children of this parent that carry the given IDDB,
            ''' in the order the compound index returns them.
            ''' </summary>
            Public ReadOnly Property BV_RT_FABASMANBER_Rows(ByVal id As String) As System.Collections.Generic.IEnumerable(Of BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow)
                Get
                    Dim maintable As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable = MyBase.GetSafeChildTableProperties("BV_RT_FABASMANBER")
                    Return maintable.IndexContainer.GetIndex(maintable.REFPKEYColumn, maintable.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reads or writes IDDB on the child at a position; the setter creates missing
            ''' positions first, so it can assign ids to rows made by the positional accessors.
            ''' </summary>
            Public Property RT_FABASMANId(ByVal index As Integer) As String
                Get
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(index)
                    If row IsNot Nothing Then
                        Return row.IDDB
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    ' Changing IDDB on an existing row moves it between the id groups seen by the
                    ' id-keyed properties below.
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(index, True)
                    row.IDDB = value
                End Set
            End Property

            ''' <summary>
            ''' Reads or writes RT_FABASMAN on the row chosen by id and skipRows; ensureRow is
            ''' passed explicitly as False, so the getter never adds rows.
            ''' </summary>
            Public Property RT_FABASMANEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(id, False, skipRows)
                    If row IsNot Nothing Then
                        Return row.RT_FABASMAN
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    ' The setter creates any missing rows for this id up to skipRows before
                    ' assigning, so after it runs the id group has at least skipRows + 1 rows.
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(id, True, skipRows)
                    row.RT_FABASMAN = value
                End Set
            End Property

            ''' <summary>
            ''' Positional counterpart for RT_FABASMAN; it reads or writes the field on the child at
            ''' index, whatever its IDDB.
            ''' </summary>
            Public Property RT_FABASMANEl(ByVal index As Integer) As String
                Get
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(index)
                    If row IsNot Nothing Then
                        Return row.RT_FABASMAN
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(index, True)
                    row.RT_FABASMAN = value
                End Set
            End Property

            ''' <summary>
            ''' Reads or writes RT_FABASSTG on the id-selected row; it shares row selection with
            ''' RT_FABASMANEl(id), so the same id and skipRows address one row.
            ''' </summary>
            Public Property RT_FABASSTGEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(id, False, skipRows)
                    If row IsNot Nothing Then
                        Return row.RT_FABASSTG
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(id, True, skipRows)
                    row.RT_FABASSTG = value
                End Set
            End Property

            ''' <summary>
            ''' Positional counterpart for RT_FABASSTG; the getter yields Nothing when index is past
            ''' the last child.
            ''' </summary>
            Public Property RT_FABASSTGEl(ByVal index As Integer) As String
                Get
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(index)
                    If row IsNot Nothing Then
                        Return row.RT_FABASSTG
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(index, True)
                    row.RT_FABASSTG = value
                End Set
            End Property

            ''' <summary>
            ''' Reads or writes RT_FABASDAT on the id-selected row; a write may create rows, a read
            ''' never does.
            ''' </summary>
            Public Property RT_FABASDATEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(id, False, skipRows)
                    If row IsNot Nothing Then
                        Return row.RT_FABASDAT
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(id, True, skipRows)
                    row.RT_FABASDAT = value
                End Set
            End Property

            ''' <summary>
            ''' Positional counterpart for RT_FABASDAT, with the same read-without-create and
            ''' write-with-create rules.
            ''' </summary>
            Public Property RT_FABASDATEl(ByVal index As Integer) As String
                Get
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(index)
                    If row IsNot Nothing Then
                        Return row.RT_FABASDAT
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(index, True)
                    row.RT_FABASDAT = value
                End Set
            End Property


            ''' <summary>
            ''' Reads or writes RT_LZBASMAN on the same id-selected BV_RT_FABASMANBER row as the
            ''' other id-keyed properties.
            ''' </summary>
            Public Property RT_LZBASMANEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(id, False, skipRows)
                    If row IsNot Nothing Then
                        Return row.RT_LZBASMAN
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(id, True, skipRows)
                    row.RT_LZBASMAN = value
                End Set
            End Property

            ''' <summary>
            ''' Positional counterpart for RT_LZBASMAN on the BV_RT_FABASMANBER child at index.
            ''' </summary>
            Public Property RT_LZBASMANEl(ByVal index As Integer) As String
                Get
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(index)
                    If row IsNot Nothing Then
                        Return row.RT_LZBASMAN
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    ' A write at an index past the end appends rows with IDX values up to index
                    ' and stores the value only in the last of them.
                    Dim row As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow = Me.BV_RT_FABASMANBER_Row(index, True)
                    row.RT_LZBASMAN = value
                End Set
            End Property


        End Class

    End Class

End Class
End Namespace
