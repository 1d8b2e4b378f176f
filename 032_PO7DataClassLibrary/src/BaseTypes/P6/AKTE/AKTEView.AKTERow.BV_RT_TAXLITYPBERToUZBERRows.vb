' Gives each AKTE row typed access to its child rows in several child tables, each found by name
' through GetSafeChildTableProperties and linked back by REFPKEY equal to this row's PKEY. For
' each child table a _Row accessor picks one child by position, or for C01TEXTEIDBER also by IDDB
' plus a skip count, and can append blank children until that position exists. A _Rows accessor
' exposes every matching child. The ...El properties wrap these accessors for single columns:
' getters ask for the row with creation off and give Nothing when it is absent, and setters ask
' with creation on before assigning.
Imports ObroFen
Imports ObroFen.Data

Namespace BaseTypes.P6.AKTE
Partial Public Class AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class AKTETable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class AKTERow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Id-keyed overload for RT_LZBASSTG. The getter passes False to BV_RT_FABASMANBER_Row,
            ''' so reading never asks for a row to be created, and it returns Nothing whenever that
            ''' call yields Nothing. skipRows is passed through unchanged.
            ''' </summary>
            Public Property RT_LZBASSTGEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(id, False, skipRows)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_LZBASSTG
                End Get
                Set(value As String)
                    ' The setter passes True and assigns straight to the returned row with no
                    ' Nothing check, so a write relies on BV_RT_FABASMANBER_Row handing back a row
                    ' when asked to create one.
                    Me.BV_RT_FABASMANBER_Row(id, True, skipRows).RT_LZBASSTG = value
                End Set
            End Property

            ''' <summary>
            ''' Positional overload. An Integer argument binds here and not to the String overload,
            ''' so RT_LZBASSTGEl(2) addresses the child at position 2, while RT_LZBASSTGEl("2")
            ''' looks up id "2" with skipRows 0.
            ''' </summary>
            Public Property RT_LZBASSTGEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(index, False)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_LZBASSTG
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(index, True).RT_LZBASSTG = value
                End Set
            End Property
            ''' <summary>
            ''' Same pattern as RT_LZBASSTGEl, applied to RT_LZBASDAT. Only the setter passes True,
            ''' so reading this property can never add rows to the child table.
            ''' </summary>
            Public Property RT_LZBASDATEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(id, False, skipRows)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_LZBASDAT
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(id, True, skipRows).RT_LZBASDAT = value
                End Set
            End Property


            ''' <summary>
            ''' Position-based twin of the property above. The getter calls the two-argument
            ''' BV_RT_FABASMANBER_Row form with False, and the setter calls it with True.
            ''' </summary>
            Public Property RT_LZBASDATEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(index, False)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_LZBASDAT
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(index, True).RT_LZBASDAT = value
                End Set
            End Property
            ''' <summary>
            ''' Id-keyed access to RT_LZENDMAN. A read on an id with no matching row yields Nothing;
            ''' a write first asks for that row with creation on.
            ''' </summary>
            Public Property RT_LZENDMANEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(id, False, skipRows)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_LZENDMAN
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(id, True, skipRows).RT_LZENDMAN = value
                End Set
            End Property

            ''' <summary>
            ''' Positional access to RT_LZENDMAN. Reading an index past the existing rows returns
            ''' Nothing, and writing there asks for the row with creation on.
            ''' </summary>
            Public Property RT_LZENDMANEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(index, False)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_LZENDMAN
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(index, True).RT_LZENDMAN = value
                End Set
            End Property
            ''' <summary>
            ''' Id-keyed access to RT_LZZTDIF, following the same False-on-read, True-on-write split
            ''' as the other RT_LZ properties.
            ''' </summary>
            Public Property RT_LZZTDIFEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(id, False, skipRows)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_LZZTDIF
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(id, True, skipRows).RT_LZZTDIF = value
                End Set
            End Property

            ''' <summary>
            ''' Positional access to RT_LZZTDIF. The Integer overload is chosen whenever the
            ''' argument is typed as Integer.
            ''' </summary>
            Public Property RT_LZZTDIFEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(index, False)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_LZZTDIF
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(index, True).RT_LZZTDIF = value
                End Set
            End Property
            ''' <summary>
            ''' Id-keyed access to RT_LZZTEIN, read with creation off and written with creation on.
            ''' </summary>
            Public Property RT_LZZTEINEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(id, False, skipRows)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_LZZTEIN
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(id, True, skipRows).RT_LZZTEIN = value
                End Set
            End Property

            ''' <summary>
            ''' Positional access to RT_LZZTEIN, using the same row lookup as the id overload but by
            ''' index.
            ''' </summary>
            Public Property RT_LZZTEINEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(index, False)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_LZZTEIN
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(index, True).RT_LZZTEIN = value
                End Set
            End Property
            ''' <summary>
            ''' Id-keyed access to RT_LZENDE. As with the others, a value of Nothing is returned
            ''' both for a missing row and for whatever the row's column itself holds.
            ''' </summary>
            Public Property RT_LZENDEEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(id, False, skipRows)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_LZENDE
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(id, True, skipRows).RT_LZENDE = value
                End Set
            End Property

            ''' <summary>
            ''' Positional access to RT_LZENDE.
            ''' </summary>
            Public Property RT_LZENDEEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(index, False)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_LZENDE
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(index, True).RT_LZENDE = value
                End Set
            End Property
            ''' <summary>
            ''' RT_ZHLUEBER is reached through the same BV_RT_FABASMANBER_Row lookup as the RT_LZ
            ''' columns, so it shares their row per id and skipRows.
            ''' </summary>
            Public Property RT_ZHLUEBEREl(ByVal id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(id, False, skipRows)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_ZHLUEBER
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(id, True, skipRows).RT_ZHLUEBER = value
                End Set
            End Property

            ''' <summary>
            ''' Positional access to RT_ZHLUEBER.
            ''' </summary>
            Public Property RT_ZHLUEBEREl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(index, False)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_ZHLUEBER
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(index, True).RT_ZHLUEBER = value
                End Set
            End Property
            ''' <summary>
            ''' Id-keyed access to RT_ZHLUEBERIDBER on the same looked-up row. A write here may
            ''' create that row, which the RT_LZ properties will then also see.
            ''' </summary>
            Public Property RT_ZHLUEBERIDBEREl(ByVal id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(id, False, skipRows)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_ZHLUEBERIDBER
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(id, True, skipRows).RT_ZHLUEBERIDBER = value
                End Set
            End Property

            ''' <summary>
            ''' Positional access to RT_ZHLUEBERIDBER.
            ''' </summary>
            Public Property RT_ZHLUEBERIDBEREl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_FABASMANBER_Row(index, False)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_ZHLUEBERIDBER
                End Get
                Set(value As String)
                    Me.BV_RT_FABASMANBER_Row(index, True).RT_ZHLUEBERIDBER = value
                End Set
            End Property

            ''' <summary>
            ''' Returns the child BV_RT_TAXLITYPBER row at position rowIndex among this row's
            ''' children. When that position does not exist, it returns Nothing, unless ensureRow is
            ''' True; in that case it appends blank children until the position exists and returns
            ''' the last one created. Example: with 2 children and rowIndex 4, it creates rows with
            ''' IDX 2, 3 and 4 and returns the IDX 4 row.
            ''' </summary>
            Public ReadOnly Property BV_RT_TAXLITYPBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow
                Get
                    ' The child table is looked up by its name string. DirectCast throws
                    ' InvalidCastException if that name yields a table of another type.
                    Dim refTable As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable = DirectCast(GetSafeChildTableProperties("BV_RT_TAXLITYPBER"), BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
                    ' Indexing on REFPKEY and looking up this row's PKEY yields only this row's
                    ' children, and rowIndex counts positions within that result.
                    Dim refRows = refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)

                    Dim result As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow
                    ' rowIndex is zero-based, so with 3 children indexes 0 to 2 are returned
                    ' directly and 3 falls through to the else branch.
                    If refRows.Count > rowIndex Then
                        result = DirectCast(refRows(rowIndex), BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
                    Else
                        If ensureRow Then
                            ' The exit test rereads refRows.Count after each AddRow, so the loop
                            ' ends only once the added rows show up in refRows. Each pass adds one
                            ' row, filling every gap up to rowIndex.
                            Do
                                result = DirectCast(refTable.NewRow(), BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
                                ' Format "N" gives 32 hex digits without hyphens, so every padding
                                ' row gets its own fresh key.
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                ' IDX takes the count before the add, which is the position the
                                ' new row fills. On the last pass that value equals rowIndex.
                                result.IDX = refRows.Count
                                refTable.AddRow(result)
                            Loop Until refRows.Count > rowIndex
                        Else
                            ' With creation off, an index out of range gives Nothing rather than
                            ' an exception. The ...El getters test for this case.
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' All children of this row in the BV_RT_TAXLITYPBER table, found through the same
            ''' REFPKEY index as the positional accessor and exposed as a typed sequence.
            ''' </summary>
            Public ReadOnly Property BV_RT_TAXLITYPBER_Rows() As IEnumerable(Of BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
                Get
                    Dim refTable As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable = DirectCast(GetSafeChildTableProperties("BV_RT_TAXLITYPBER"), BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
                    Return refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)()
                End Get
            End Property
            ''' <summary>
            ''' The getter calls BV_RT_TAXLITYPBER_Row with ensureRow at its default of False. The
            ''' setter passes True, so writing RT_TAXLITYPEl(3) on a row with one child first
            ''' creates children with IDX 1, 2 and 3.
            ''' </summary>
            Public Property RT_TAXLITYPEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_TAXLITYPBER_Row(index)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_TAXLITYP
                End Get
                Set(value As String)
                    Me.BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLITYP = value
                End Set
            End Property

            ''' <summary>
            ''' Column RT_TAXLISTA of the child at position index. The getter returns Nothing past
            ''' the last child; the setter pads as needed.
            ''' </summary>
            Public Property RT_TAXLISTAEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_TAXLITYPBER_Row(index)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_TAXLISTA
                End Get
                Set(value As String)
                    Me.BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLISTA = value
                End Set
            End Property
            ''' <summary>
            ''' Column RT_TAXLIANL, with the same positional lookup, Nothing on a missing read, and
            ''' padding on write.
            ''' </summary>
            Public Property RT_TAXLIANLEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_TAXLITYPBER_Row(index)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_TAXLIANL
                End Get
                Set(value As String)
                    Me.BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLIANL = value
                End Set
            End Property

            ''' <summary>
            ''' Column RT_TAXLIFÄLL, accessed positionally in the same way. The identifier contains
            ''' a non-ASCII letter, which Visual Basic allows.
            ''' </summary>
            Public Property RT_TAXLIFÄLLEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_TAXLITYPBER_Row(index)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_TAXLIFÄLL
                End Get
                Set(value As String)
                    Me.BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLIFÄLL = value
                End Set
            End Property
            ''' <summary>
            ''' Column RT_TAXLISTU of the child at the given position.
            ''' </summary>
            Public Property RT_TAXLISTUEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_TAXLITYPBER_Row(index)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_TAXLISTU
                End Get
                Set(value As String)
                    Me.BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLISTU = value
                End Set
            End Property

            ''' <summary>
            ''' Column RT_TAXLIBEAST of the child at the given position. Writing to a new index also
            ''' leaves the earlier padding rows with only PKEY, REFPKEY and IDX set.
            ''' </summary>
            Public Property RT_TAXLIBEASTEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_TAXLITYPBER_Row(index)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_TAXLIBEAST
                End Get
                Set(value As String)
                    Me.BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLIBEAST = value
                End Set
            End Property
            ''' <summary>
            ''' Column RT_TAXLISUD of the child at the given position.
            ''' </summary>
            Public Property RT_TAXLISUDEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_RT_TAXLITYPBER_Row(index)
                    If row Is Nothing Then Return Nothing
                    Return row.RT_TAXLISUD
                End Get
                Set(value As String)
                    Me.BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLISUD = value
                End Set
            End Property
            ''' <summary>
            ''' Positional lookup in the C01TEXTEIDBER child table, built like
            ''' BV_RT_TAXLITYPBER_Row. Rows created here get no IDDB, unlike those made by the id
            ''' overload below.
            ''' </summary>
            Public ReadOnly Property C01TEXTEIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
                Get
                    Dim refTable As C01TEXTEIDBERView.C01TEXTEIDBERTable = DirectCast(GetSafeChildTableProperties("C01TEXTEIDBER"), C01TEXTEIDBERView.C01TEXTEIDBERTable)
                    Dim refRows = refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)

                    Dim result As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
                    If refRows.Count > rowIndex Then
                        result = DirectCast(refRows(rowIndex), C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
                    Else
                        If ensureRow Then
                            Do
                                result = DirectCast(refTable.NewRow(), C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                result.IDX = refRows.Count
                                refTable.AddRow(result)
                            Loop Until refRows.Count > rowIndex
                        Else
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Id-keyed lookup: among this row's children whose IDDB equals id, it returns the one
            ''' at position skipRows (0 means the first). With ensureRow True, it appends children
            ''' carrying that id until enough exist.
            ''' </summary>
            Public ReadOnly Property C01TEXTEIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
                Get
                    Dim refTable As C01TEXTEIDBERView.C01TEXTEIDBERTable = DirectCast(GetSafeChildTableProperties("C01TEXTEIDBER"), C01TEXTEIDBERView.C01TEXTEIDBERTable)
                    ' The two-column index on REFPKEY and IDDB narrows the children to one id, so
                    ' both the count and the positions refer only to rows with that id.
                    Dim refRows = refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn, refTable.IDDBColumn).Rows(PKEY, id)

                    Dim result As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
                    ' Example: with two children of id "A", skipRows 1 returns the second, while
                    ' skipRows 2 either returns Nothing or creates one more.
                    If refRows.Count > skipRows Then
                        result = DirectCast(refRows(skipRows), C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
                    Else
                        If ensureRow Then
                            Do
                                result = DirectCast(refTable.NewRow(), C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                ' IDX is the count of same-id children, not of all children. A
                                ' first row for id "C" gets IDX 0 even when children with other
                                ' ids already exist.
                                result.IDX = refRows.Count
                                ' IDDB must be set before AddRow so the new row matches the (PKEY,
                                ' id) lookup that the loop condition rereads.
                                result.IDDB = id
                                refTable.AddRow(result)
                            Loop Until refRows.Count > skipRows
                        Else
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' All C01TEXTEIDBER children of this row, whatever their IDDB.
            ''' </summary>
            Public ReadOnly Property C01TEXTEIDBER_Rows() As IEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
                Get
                    Dim refTable As C01TEXTEIDBERView.C01TEXTEIDBERTable = DirectCast(GetSafeChildTableProperties("C01TEXTEIDBER"), C01TEXTEIDBERView.C01TEXTEIDBERTable)
                    Return refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)()
                End Get
            End Property
            ''' <summary>
            ''' Only the children of this row whose IDDB equals id, taken from the same two-column
            ''' index that the id-keyed accessor uses.
            ''' </summary>
            Public ReadOnly Property C01TEXTEIDBER_Rows(id As String) As IEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
                Get
                    Dim refTable As C01TEXTEIDBERView.C01TEXTEIDBERTable = DirectCast(GetSafeChildTableProperties("C01TEXTEIDBER"), C01TEXTEIDBERView.C01TEXTEIDBERTable)
                    Return refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn, refTable.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)()
                End Get
            End Property
            ''' <summary>
            ''' Reads or writes the IDDB of the child at a position. Writing changes which id the
            ''' row is filed under for the id-keyed accessors, and writing past the end pads with
            ''' rows whose IDDB is not set.
            ''' </summary>
            Public Property C01TEXTEId(ByVal index As Integer) As String
                Get
                    Dim row = Me.C01TEXTEIDBER_Row(index)
                    ' The null-conditional gives Nothing when no child exists at that position.
                    Return row?.IDDB
                End Get
                Set(value As String)
                    Me.C01TEXTEIDBER_Row(index, True).IDDB = value
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB of the child with the given id, or of a later one chosen by skipRows.
            ''' Writing with skipRows 2 when none exist creates three rows with that id and sets
            ''' only the last.
            ''' </summary>
            Public Property C01TEXTEEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim row = Me.C01TEXTEIDBER_Row(id, False, skipRows)
                    If row Is Nothing Then Return Nothing
                    Return row.VALUEDB
                End Get
                Set(value As String)
                    Me.C01TEXTEIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB by position, regardless of IDDB. It may therefore address a different row
            ''' than the id overload given the same text.
            ''' </summary>
            Public Property C01TEXTEEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.C01TEXTEIDBER_Row(index)
                    If row Is Nothing Then Return Nothing
                    Return row.VALUEDB
                End Get
                Set(value As String)
                    Me.C01TEXTEIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Positional lookup and padding for the FEGRU child table, following the same rules as
            ''' BV_RT_TAXLITYPBER_Row. No ...El wrappers are declared for FEGRU, so callers use the
            ''' returned row directly.
            ''' </summary>
            Public ReadOnly Property FEGRU_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                Get
                    Dim refTable As FEGRUView.FEGRUTable = DirectCast(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                    Dim refRows = refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)

                    Dim result As FEGRUView.FEGRUTable.FEGRURow
                    If refRows.Count > rowIndex Then
                        result = DirectCast(refRows(rowIndex), FEGRUView.FEGRUTable.FEGRURow)
                    Else
                        If ensureRow Then
                            Do
                                result = DirectCast(refTable.NewRow(), FEGRUView.FEGRUTable.FEGRURow)
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                result.IDX = refRows.Count
                                refTable.AddRow(result)
                            Loop Until refRows.Count > rowIndex
                        Else
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' All FEGRU children of this row, found through the REFPKEY index.
            ''' </summary>
            Public ReadOnly Property FEGRU_Rows() As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                Get
                    Dim refTable As FEGRUView.FEGRUTable = DirectCast(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                    Return refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)()
                End Get
            End Property
            ''' <summary>
            ''' Positional lookup and padding for the GJBER child table. Reading uses the default
            ''' ensureRow of False.
            ''' </summary>
            Public ReadOnly Property GJBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As GJBERView.GJBERTable.GJBERRow
                Get
                    Dim refTable As GJBERView.GJBERTable = DirectCast(GetSafeChildTableProperties("GJBER"), GJBERView.GJBERTable)
                    Dim refRows = refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)

                    Dim result As GJBERView.GJBERTable.GJBERRow
                    If refRows.Count > rowIndex Then
                        result = DirectCast(refRows(rowIndex), GJBERView.GJBERTable.GJBERRow)
                    Else
                        If ensureRow Then
                            Do
                                result = DirectCast(refTable.NewRow(), GJBERView.GJBERTable.GJBERRow)
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                result.IDX = refRows.Count
                                refTable.AddRow(result)
                            Loop Until refRows.Count > rowIndex
                        Else
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' All GJBER children of this row.
            ''' </summary>
            Public ReadOnly Property GJBER_Rows() As IEnumerable(Of GJBERView.GJBERTable.GJBERRow)
                Get
                    Dim refTable As GJBERView.GJBERTable = DirectCast(GetSafeChildTableProperties("GJBER"), GJBERView.GJBERTable)
                    Return refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of GJBERView.GJBERTable.GJBERRow)()
                End Get
            End Property
            ''' <summary>
            ''' VALUEDB of the GJBER child at the given position. A read gives Nothing past the end;
            ''' a write pads the table up to index first.
            ''' </summary>
            Public Property GJEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.GJBER_Row(index)
                    If row Is Nothing Then Return Nothing
                    Return row.VALUEDB
                End Get
                Set(value As String)
                    Me.GJBER_Row(index, True).VALUEDB = value
                End Set
            End Property
            ''' <summary>
            ''' Positional lookup and padding for the UZBER child table, with the same rules as the
            ''' other _Row accessors.
            ''' </summary>
            Public ReadOnly Property UZBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As UZBERView.UZBERTable.UZBERRow
                Get
                    Dim refTable As UZBERView.UZBERTable = DirectCast(GetSafeChildTableProperties("UZBER"), UZBERView.UZBERTable)
                    Dim refRows = refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)

                    Dim result As UZBERView.UZBERTable.UZBERRow
                    If refRows.Count > rowIndex Then
                        result = DirectCast(refRows(rowIndex), UZBERView.UZBERTable.UZBERRow)
                    Else
                        If ensureRow Then
                            Do
                                result = DirectCast(refTable.NewRow(), UZBERView.UZBERTable.UZBERRow)
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                result.IDX = refRows.Count
                                refTable.AddRow(result)
                            Loop Until refRows.Count > rowIndex
                        Else
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' All UZBER children of this row.
            ''' </summary>
            Public ReadOnly Property UZBER_Rows() As IEnumerable(Of UZBERView.UZBERTable.UZBERRow)
                Get
                    Dim refTable As UZBERView.UZBERTable = DirectCast(GetSafeChildTableProperties("UZBER"), UZBERView.UZBERTable)
                    Return refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of UZBERView.UZBERTable.UZBERRow)()
                End Get
            End Property
            ''' <summary>
            ''' VALUEDB of the UZBER child at the given position. A write to index 0 on a row
            ''' without UZBER children creates one child with IDX 0.
            ''' </summary>
            Public Property UZEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.UZBER_Row(index)
                    If row Is Nothing Then Return Nothing
                    Return row.VALUEDB
                End Get
                Set(value As String)
                    Me.UZBER_Row(index, True).VALUEDB = value
                End Set
            End Property

        End Class
    End Class
End Class
End Namespace
