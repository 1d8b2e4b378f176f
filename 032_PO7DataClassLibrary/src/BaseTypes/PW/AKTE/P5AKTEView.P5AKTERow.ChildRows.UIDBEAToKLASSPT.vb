' Gives a P5AKTERow typed access to its child rows in the UIDBEABER, ADRSIDBER, FEGRU,
' C01TEXTEIDBER, BMERKIDBER, MENGEIDBER and KLASSPTBER tables, where a child belongs to this row
' when its REFPKEY equals this row's PKEY. Each child table is fetched by name through
' GetSafeChildTableProperties, and its rows are looked up through the table's IndexContainer,
' either by REFPKEY alone (position-based access) or by REFPKEY plus IDDB (id-based access). The
' _Row accessors return one child or Nothing, or they append numbered rows until the requested
' position exists. The _Rows accessors expose the matching set. The El and Id properties read or
' write the VALUEDB or IDDB column of the row at a position or id. Getters pass ensureRow False,
' so reading never adds rows. Setters pass True, so writing past the end first fills the gap with
' new rows.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTE
Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class P5AKTETable
        Inherits ObroFen.Data.Specialized.ModelTable
        Partial Public Class P5AKTERow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Reads RT_TAXLIBEAST from the row that BV_RT_TAXLITYPBER_Row gives for index, and
            ''' yields Nothing when that accessor returns no row.
            ''' </summary>
            Public Property RT_TAXLIBEASTEl(ByVal index As Integer) As String
                Get
                    Dim rCon As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow = BV_RT_TAXLITYPBER_Row(index, False)
                    If Not rCon Is Nothing Then
                        Return rCon.RT_TAXLIBEAST
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal Value As String)
                    ' The setter uses the result of BV_RT_TAXLITYPBER_Row(index, True) directly,
                    ' so it depends on that call returning a row for the given index.
                    BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLIBEAST = Value
                End Set
            End Property

            ''' <summary>
            ''' Returns the child at zero-based position rowIndex among this row's UIDBEABER
            ''' children, in the order the REFPKEY index yields them. If there are too few children
            ''' and ensureRow is True, it appends rows until that position exists; otherwise it
            ''' returns Nothing. The same pattern repeats for every table below.
            ''' </summary>
            Public ReadOnly Property UIDBEABER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As UIDBEABERView.UIDBEABERTable.UIDBEABERRow
                Get
                    ' The name passed here picks which child table is used, and the result is
                    ' treated as the typed UIDBEABER table.
                    Dim ChildView As UIDBEABERView.UIDBEABERTable = GetSafeChildTableProperties("UIDBEABER")
                    With ChildView
                        ' rc holds every child whose REFPKEY matches this row's PKEY. It is read
                        ' again in the loop below, so it has to reflect rows added later through
                        ' AddRow.
                        Dim rc = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                        If rc.Count > rowIndex Then
                            Return rc(rowIndex)
                        Else
                            ' Only this branch changes data. Getters elsewhere in the class pass
                            ' False, so a plain read never creates rows.
                            If ensureRow Then
                                Dim row As UIDBEABERView.UIDBEABERTable.UIDBEABERRow
                                ' Fills every missing position up to rowIndex, not just the last
                                ' one. Example: with 1 existing child and rowIndex 3, rows with
                                ' IDX 1, 2 and 3 are added and the IDX 3 row is returned.
                                Do
                                    row = ChildView.NewRow()
                                    ' Each new child gets a fresh GUID in "N" format (32 hex
                                    ' digits, no hyphens) as its own key.
                                    row.PKEY = System.Guid.NewGuid.ToString("N")
                                    row.REFPKEY = PKEY
                                    ' IDX is the count before this row is added, so the new rows
                                    ' carry consecutive zero-based positions that follow the
                                    ' existing ones.
                                    row.IDX = rc.Count
                                    ChildView.AddRow(row)
                                Loop Until rc.Count > rowIndex
                                ' Returns the last row added, which is the one now at position
                                ' rowIndex.
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End With
                End Get
            End Property
            ''' <summary>
            ''' All UIDBEABER children of this row, taken from the same REFPKEY index that the
            ''' positional accessor indexes into.
            ''' </summary>
            Public ReadOnly Property UIDBEABER_Rows() As IEnumerable(Of UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                Get
                    Dim ChildView As UIDBEABERView.UIDBEABERTable = GetSafeChildTableProperties("UIDBEABER")
                    With ChildView
                        ' AsEnumerable(Of T) types the index result, so callers get UIDBEABER rows
                        ' without casting.
                        Return .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                    End With
                End Get
            End Property
            ''' <summary>
            ''' VALUEDB of the UIDBEABER child at position index. Reading past the end yields
            ''' Nothing, and writing past the end first creates the missing rows.
            ''' </summary>
            Public Property UIDBEAEl(ByVal index As Integer) As String
                Get
                    Dim ChildRow = UIDBEABER_Row(index)
                    If Not ChildRow Is Nothing Then Return ChildRow.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    ' This runs on the row that UIDBEABER_Row(index, True) returns, so the
                    ' assignment fills in a newly created row when the position did not exist yet.
                    UIDBEABER_Row(index, True).VALUEDB = Value
                End Set
            End Property
            ''' <summary>
            ''' Positional access to ADRSIDBER children. It ignores IDDB, so rows of every id count
            ''' toward rowIndex.
            ''' </summary>
            Public ReadOnly Property ADRSIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow
                Get
                    Dim ChildView As ADRSIDBERView.ADRSIDBERTable = GetSafeChildTableProperties("ADRSIDBER")
                    With ChildView
                        Dim rc = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                        If rc.Count > rowIndex Then
                            Return rc(rowIndex)
                        Else
                            If ensureRow Then
                                Dim row As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow
                                Do
                                    row = ChildView.NewRow()
                                    row.PKEY = System.Guid.NewGuid.ToString("N")
                                    row.REFPKEY = PKEY
                                    row.IDX = rc.Count
                                    ChildView.AddRow(row)
                                Loop Until rc.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End With
                End Get
            End Property

            ''' <summary>
            ''' Returns the child whose IDDB equals id, skipping the first skipRows matches. With
            ''' ensureRow True it creates rows tagged with that id until match number skipRows
            ''' exists.
            ''' </summary>
            Public ReadOnly Property ADRSIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow
                Get
                    Dim ChildView As ADRSIDBERView.ADRSIDBERTable = GetSafeChildTableProperties("ADRSIDBER")
                    With ChildView
                        ' The composite index narrows the children to this parent and this id in
                        ' one lookup, so rc counts only rows with that IDDB.
                        Dim rc = .IndexContainer.GetIndex(.REFPKEYColumn, .IDDBColumn).Rows(PKEY, id)
                        ' skipRows works like rowIndex, but within the id's own group. With 0 it
                        ' gives the first child carrying that id.
                        If rc.Count > skipRows Then
                            Return rc(skipRows)
                        Else
                            If ensureRow Then
                                Dim row As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow
                                Do
                                    row = ChildView.NewRow()
                                    row.PKEY = System.Guid.NewGuid.ToString("N")
                                    row.REFPKEY = PKEY
                                    ' IDX here is the position within the id group, not among all
                                    ' children. Example: 3 children with other ids and none with
                                    ' id "A", then skipRows 1 adds two "A" rows with IDX 0 and 1.
                                    row.IDX = rc.Count
                                    ' Setting IDDB is what lets the new row join rc through the
                                    ' composite index. Without it, the loop condition below would
                                    ' never be met.
                                    row.IDDB = id
                                    ChildView.AddRow(row)
                                Loop Until rc.Count > skipRows
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End With
                End Get
            End Property


            ''' <summary>
            ''' All ADRSIDBER children of this row, whatever their IDDB.
            ''' </summary>
            Public ReadOnly Property ADRSIDBER_Rows() As IEnumerable(Of ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)
                Get
                    Dim ChildView As ADRSIDBERView.ADRSIDBERTable = GetSafeChildTableProperties("ADRSIDBER")
                    With ChildView
                        Return .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)
                    End With
                End Get
            End Property

            ''' <summary>
            ''' Only the ADRSIDBER children of this row whose IDDB equals id, in the order of the
            ''' composite index.
            ''' </summary>
            Public ReadOnly Property ADRSIDBER_Rows(ByVal id As String) As IEnumerable(Of ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)
                Get
                    Dim ChildView As ADRSIDBERView.ADRSIDBERTable = GetSafeChildTableProperties("ADRSIDBER")
                    With ChildView
                        Return .IndexContainer.GetIndex(.REFPKEYColumn, .IDDBColumn).Rows(PKEY, id).AsEnumerable(Of ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)
                    End With
                End Get
            End Property
            ''' <summary>
            ''' Positional access to FEGRU children, with the same lookup and gap-filling rules as
            ''' UIDBEABER_Row.
            ''' </summary>
            Public ReadOnly Property FEGRU_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                Get
                    Dim ChildView As FEGRUView.FEGRUTable = GetSafeChildTableProperties("FEGRU")
                    With ChildView
                        Dim rc = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                        If rc.Count > rowIndex Then
                            Return rc(rowIndex)
                        Else
                            ' Rows made here get PKEY, REFPKEY and IDX only, and every other
                            ' column is left as NewRow created it.
                            If ensureRow Then
                                Dim row As FEGRUView.FEGRUTable.FEGRURow
                                Do
                                    row = ChildView.NewRow()
                                    row.PKEY = System.Guid.NewGuid.ToString("N")
                                    row.REFPKEY = PKEY
                                    row.IDX = rc.Count
                                    ChildView.AddRow(row)
                                Loop Until rc.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End With
                End Get
            End Property
            ''' <summary>
            ''' All FEGRU children of this row. FEGRU has no id-based accessors or El property here,
            ''' so callers work on the rows directly.
            ''' </summary>
            Public ReadOnly Property FEGRU_Rows() As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                Get
                    Dim ChildView As FEGRUView.FEGRUTable = GetSafeChildTableProperties("FEGRU")
                    With ChildView
                        Return .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    End With
                End Get
            End Property
            ''' <summary>
            ''' Positional access to C01TEXTEIDBER children across all ids. Rows it creates get no
            ''' IDDB, unlike those made by the id overload.
            ''' </summary>
            Public ReadOnly Property C01TEXTEIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
                Get
                    Dim ChildView As C01TEXTEIDBERView.C01TEXTEIDBERTable = GetSafeChildTableProperties("C01TEXTEIDBER")
                    With ChildView
                        Dim rc = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                        If rc.Count > rowIndex Then
                            Return rc(rowIndex)
                        Else
                            If ensureRow Then
                                Dim row As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
                                Do
                                    row = ChildView.NewRow()
                                    row.PKEY = System.Guid.NewGuid.ToString("N")
                                    row.REFPKEY = PKEY
                                    row.IDX = rc.Count
                                    ChildView.AddRow(row)
                                Loop Until rc.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End With
                End Get
            End Property

            ''' <summary>
            ''' Id-based lookup in C01TEXTEIDBER. skipRows selects among several children sharing
            ''' the same IDDB.
            ''' </summary>
            Public ReadOnly Property C01TEXTEIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
                Get
                    Dim ChildView As C01TEXTEIDBERView.C01TEXTEIDBERTable = GetSafeChildTableProperties("C01TEXTEIDBER")
                    With ChildView
                        ' Keyed on parent PKEY and id together, so children of other parent rows
                        ' with the same id are not matched.
                        Dim rc = .IndexContainer.GetIndex(.REFPKEYColumn, .IDDBColumn).Rows(PKEY, id)
                        If rc.Count > skipRows Then
                            Return rc(skipRows)
                        Else
                            If ensureRow Then
                                Dim row As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
                                Do
                                    row = ChildView.NewRow()
                                    row.PKEY = System.Guid.NewGuid.ToString("N")
                                    row.REFPKEY = PKEY
                                    ' Numbers the new row by its place among this parent's rows
                                    ' with this id, so IDX values for different ids can repeat.
                                    row.IDX = rc.Count
                                    row.IDDB = id
                                    ChildView.AddRow(row)
                                Loop Until rc.Count > skipRows
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End With
                End Get
            End Property


            ''' <summary>
            ''' All C01TEXTEIDBER children of this parent, across all ids.
            ''' </summary>
            Public ReadOnly Property C01TEXTEIDBER_Rows() As IEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
                Get
                    Dim ChildView As C01TEXTEIDBERView.C01TEXTEIDBERTable = GetSafeChildTableProperties("C01TEXTEIDBER")
                    With ChildView
                        Return .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
                    End With
                End Get
            End Property

            ''' <summary>
            ''' The C01TEXTEIDBER children of this parent carrying the given id.
            ''' </summary>
            Public ReadOnly Property C01TEXTEIDBER_Rows(ByVal id As String) As IEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
                Get
                    Dim ChildView As C01TEXTEIDBERView.C01TEXTEIDBERTable = GetSafeChildTableProperties("C01TEXTEIDBER")
                    With ChildView
                        Return .IndexContainer.GetIndex(.REFPKEYColumn, .IDDBColumn).Rows(PKEY, id).AsEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
                    End With
                End Get
            End Property

            ''' <summary>
            ''' Reads or writes the IDDB of the C01TEXTEIDBER child at a position, which ties
            ''' together the positional and id-based views of the same rows.
            ''' </summary>
            Public Property C01TEXTEId(ByVal index As Integer) As String
                Get
                    ' The null-conditional gives Nothing when the position does not exist, and no
                    ' row is created.
                    Return C01TEXTEIDBER_Row(index, False)?.IDDB
                End Get
                Set(ByVal Value As String)
                    ' A position beyond the end creates rows first. Only the last of those created
                    ' rows receives this IDDB value.
                    C01TEXTEIDBER_Row(index, True).IDDB = Value
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB of the C01TEXTEIDBER child with this id, skipping skipRows matches. The
            ''' setter creates rows for the id when needed.
            ''' </summary>
            Public Property C01TEXTEEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim ChildRow = C01TEXTEIDBER_Row(id, False, skipRows)
                    If Not ChildRow Is Nothing Then Return ChildRow.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    ' With ensureRow True, the target row exists after the call, so VALUEDB can be
                    ' set without a null check.
                    C01TEXTEIDBER_Row(id, True, skipRows).VALUEDB = Value
                End Set
            End Property
            ''' <summary>
            ''' Positional counterpart of the id-keyed C01TEXTEEl overload. It reaches the same rows
            ''' by their place among all children instead of by IDDB.
            ''' </summary>
            Public Property C01TEXTEEl(ByVal index As Integer) As String
                Get
                    Dim ChildRow = C01TEXTEIDBER_Row(index)
                    If Not ChildRow Is Nothing Then Return ChildRow.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    ' Creates missing rows up to index, and only the row at index receives Value.
                    C01TEXTEIDBER_Row(index, True).VALUEDB = Value
                End Set
            End Property
            ''' <summary>
            ''' Positional access to BMERKIDBER children, counting rows of every id.
            ''' </summary>
            Public ReadOnly Property BMERKIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
                Get
                    Dim ChildView As BMERKIDBERView.BMERKIDBERTable = GetSafeChildTableProperties("BMERKIDBER")
                    With ChildView
                        Dim rc = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                        If rc.Count > rowIndex Then
                            Return rc(rowIndex)
                        Else
                            If ensureRow Then
                                Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
                                Do
                                    row = ChildView.NewRow()
                                    row.PKEY = System.Guid.NewGuid.ToString("N")
                                    row.REFPKEY = PKEY
                                    row.IDX = rc.Count
                                    ChildView.AddRow(row)
                                Loop Until rc.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End With
                End Get
            End Property

            ''' <summary>
            ''' Id-based lookup in BMERKIDBER. It returns the (skipRows+1)-th child with that IDDB,
            ''' or creates such rows when ensureRow is True.
            ''' </summary>
            Public ReadOnly Property BMERKIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
                Get
                    Dim ChildView As BMERKIDBERView.BMERKIDBERTable = GetSafeChildTableProperties("BMERKIDBER")
                    With ChildView
                        Dim rc = .IndexContainer.GetIndex(.REFPKEYColumn, .IDDBColumn).Rows(PKEY, id)
                        If rc.Count > skipRows Then
                            Return rc(skipRows)
                        Else
                            If ensureRow Then
                                Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
                                Do
                                    row = ChildView.NewRow()
                                    row.PKEY = System.Guid.NewGuid.ToString("N")
                                    row.REFPKEY = PKEY
                                    row.IDX = rc.Count
                                    ' Setting IDDB before AddRow places the row in the (PKEY, id)
                                    ' group that the loop counts.
                                    row.IDDB = id
                                    ChildView.AddRow(row)
                                Loop Until rc.Count > skipRows
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End With
                End Get
            End Property

            ''' <summary>
            ''' All BMERKIDBER children of this parent.
            ''' </summary>
            Public ReadOnly Property BMERKIDBER_Rows() As IEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                Get
                    Dim ChildView As BMERKIDBERView.BMERKIDBERTable = GetSafeChildTableProperties("BMERKIDBER")
                    With ChildView
                        Return .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                    End With
                End Get
            End Property
            ''' <summary>
            ''' The BMERKIDBER children of this parent whose IDDB equals id.
            ''' </summary>
            Public ReadOnly Property BMERKIDBER_Rows(ByVal id As String) As IEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                Get
                    Dim ChildView As BMERKIDBERView.BMERKIDBERTable = GetSafeChildTableProperties("BMERKIDBER")
                    With ChildView
                        Return .IndexContainer.GetIndex(.REFPKEYColumn, .IDDBColumn).Rows(PKEY, id).AsEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                    End With
                End Get
            End Property
            ''' <summary>
            ''' Gets or sets the id of the BMERKIDBER child at a position. The getter returns
            ''' Nothing when the position is missing.
            ''' </summary>
            Public Property BMERKId(ByVal index As Integer) As String
                Get
                    Return BMERKIDBER_Row(index, False)?.IDDB
                End Get
                Set(ByVal Value As String)
                    ' Changing IDDB here moves the row into a different id group for the id-based
                    ' accessors.
                    BMERKIDBER_Row(index, True).IDDB = Value
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB of the BMERKIDBER child found by id and skipRows. Reading a missing one
            ''' returns Nothing without creating it.
            ''' </summary>
            Public Property BMERKEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim ChildRow = BMERKIDBER_Row(id, False, skipRows)
                    If Not ChildRow Is Nothing Then Return ChildRow.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    ' Writing to an id that has no rows first creates skipRows+1 rows tagged with
                    ' that id, then sets the value on the last one.
                    BMERKIDBER_Row(id, True, skipRows).VALUEDB = Value
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB of the BMERKIDBER child at a zero-based position among all its children.
            ''' </summary>
            Public Property BMERKEl(ByVal index As Integer) As String
                Get
                    Dim ChildRow = BMERKIDBER_Row(index)
                    If Not ChildRow Is Nothing Then Return ChildRow.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    BMERKIDBER_Row(index, True).VALUEDB = Value
                End Set
            End Property
            ''' <summary>
            ''' Positional access to MENGEIDBER children, with the same gap-filling behaviour as the
            ''' other tables.
            ''' </summary>
            Public ReadOnly Property MENGEIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow
                Get
                    Dim ChildView As MENGEIDBERView.MENGEIDBERTable = GetSafeChildTableProperties("MENGEIDBER")
                    With ChildView
                        Dim rc = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                        If rc.Count > rowIndex Then
                            Return rc(rowIndex)
                        Else
                            If ensureRow Then
                                Dim row As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow
                                Do
                                    row = ChildView.NewRow()
                                    row.PKEY = System.Guid.NewGuid.ToString("N")
                                    row.REFPKEY = PKEY
                                    row.IDX = rc.Count
                                    ChildView.AddRow(row)
                                Loop Until rc.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End With
                End Get
            End Property

            ''' <summary>
            ''' Id-based lookup in MENGEIDBER. The first matching child is returned when skipRows is
            ''' 0.
            ''' </summary>
            Public ReadOnly Property MENGEIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow
                Get
                    Dim ChildView As MENGEIDBERView.MENGEIDBERTable = GetSafeChildTableProperties("MENGEIDBER")
                    With ChildView
                        Dim rc = .IndexContainer.GetIndex(.REFPKEYColumn, .IDDBColumn).Rows(PKEY, id)
                        If rc.Count > skipRows Then
                            Return rc(skipRows)
                        Else
                            If ensureRow Then
                                Dim row As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow
                                Do
                                    row = ChildView.NewRow()
                                    row.PKEY = System.Guid.NewGuid.ToString("N")
                                    row.REFPKEY = PKEY
                                    ' The id is stamped on every row created in this loop, not
                                    ' only the returned one.
                                    row.IDX = rc.Count
                                    row.IDDB = id
                                    ChildView.AddRow(row)
                                Loop Until rc.Count > skipRows
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End With
                End Get
            End Property


            ''' <summary>
            ''' All MENGEIDBER children of this parent row.
            ''' </summary>
            Public ReadOnly Property MENGEIDBER_Rows() As IEnumerable(Of MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)
                Get
                    Dim ChildView As MENGEIDBERView.MENGEIDBERTable = GetSafeChildTableProperties("MENGEIDBER")
                    With ChildView
                        Return .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)
                    End With
                End Get
            End Property

            ''' <summary>
            ''' The MENGEIDBER children of this parent carrying the given id.
            ''' </summary>
            Public ReadOnly Property MENGEIDBER_Rows(ByVal id As String) As IEnumerable(Of MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)
                Get
                    Dim ChildView As MENGEIDBERView.MENGEIDBERTable = GetSafeChildTableProperties("MENGEIDBER")
                    With ChildView
                        Return .IndexContainer.GetIndex(.REFPKEYColumn, .IDDBColumn).Rows(PKEY, id).AsEnumerable(Of MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)
                    End With
                End Get
            End Property

            ''' <summary>
            ''' IDDB of the MENGEIDBER child at a position. The setter creates the position first if
            ''' it is missing.
            ''' </summary>
            Public Property MENGEId(ByVal index As Integer) As String
                Get
                    Return MENGEIDBER_Row(index, False)?.IDDB
                End Get
                Set(ByVal Value As String)
                    MENGEIDBER_Row(index, True).IDDB = Value
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB of the MENGEIDBER child with the given id, skipping skipRows earlier
            ''' matches.
            ''' </summary>
            Public Property MENGEEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim ChildRow = MENGEIDBER_Row(id, False, skipRows)
                    If Not ChildRow Is Nothing Then Return ChildRow.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    MENGEIDBER_Row(id, True, skipRows).VALUEDB = Value
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB of the MENGEIDBER child at a position counted over all ids.
            ''' </summary>
            Public Property MENGEEl(ByVal index As Integer) As String
                Get
                    Dim ChildRow = MENGEIDBER_Row(index)
                    If Not ChildRow Is Nothing Then Return ChildRow.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    MENGEIDBER_Row(index, True).VALUEDB = Value
                End Set
            End Property
            ''' <summary>
            ''' Positional access to KLASSPTBER children. No id-based overload exists for this table
            ''' here.
            ''' </summary>
            Public ReadOnly Property KLASSPTBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow
                Get
                    Dim ChildView As KLASSPTBERView.KLASSPTBERTable = GetSafeChildTableProperties("KLASSPTBER")
                    With ChildView
                        Dim rc = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                        If rc.Count > rowIndex Then
                            Return rc(rowIndex)
                        Else
                            If ensureRow Then
                                Dim row As KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow
                                Do
                                    row = ChildView.NewRow()
                                    row.PKEY = System.Guid.NewGuid.ToString("N")
                                    row.REFPKEY = PKEY
                                    ' Consecutive IDX values continue after the existing children,
                                    ' so positions stay dense from 0.
                                    row.IDX = rc.Count
                                    ChildView.AddRow(row)
                                Loop Until rc.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End With
                End Get
            End Property
            ''' <summary>
            ''' All KLASSPTBER children of this parent, from the REFPKEY index.
            ''' </summary>
            Public ReadOnly Property KLASSPTBER_Rows() As IEnumerable(Of KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow)
                Get
                    Dim ChildView As KLASSPTBERView.KLASSPTBERTable = GetSafeChildTableProperties("KLASSPTBER")
                    With ChildView
                        Return .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow)
                    End With
                End Get
            End Property
            ''' <summary>
            ''' VALUEDB of the KLASSPTBER child at position index. Nothing means no child exists at
            ''' that position.
            ''' </summary>
            Public Property KLASSPTEl(ByVal index As Integer) As String
                Get
                    Dim ChildRow = KLASSPTBER_Row(index)
                    If Not ChildRow Is Nothing Then Return ChildRow.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    ' Writing at a position past the current count appends the missing KLASSPTBER
                    ' rows before the value is stored.
                    KLASSPTBER_Row(index, True).VALUEDB = Value
                End Set
            End Property
        End Class
    End Class
End Class
End Namespace
