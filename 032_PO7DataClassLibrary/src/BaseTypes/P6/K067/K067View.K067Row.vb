' Typed row for K067 records. Each scalar property reads or writes one column of the owning
' K067Table through the base row's Get and Set. The other members reach child tables whose rows
' point back at this row through a REFPKEY column holding this row's PKEY. Every child access
' takes the same path: fetch the child table by name from the base class, take an index on REFPKEY
' (or on REFPKEY plus IDDB), then look up the rows keyed by the current PKEY. Multi-row children
' are addressed by position or by IDDB value and can be padded with new rows on demand, while
' single-row children are created the first time they are read. Children stay linked only while
' PKEY keeps the value it had when they were created.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.Utils

Namespace BaseTypes.P6.K067

    Partial Public Class K067View
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class K067Table
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class K067Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table goes to the base row constructor. Every accessor below casts the
                ''' inherited _container to K067Table with DirectCast, so the row only works inside
                ''' a container of that type; any other container makes each property throw
                ''' InvalidCastException.
                ''' </summary>
                Public Sub New(table As K067Table)
                    MyBase.New(table)
                End Sub

                'Primary Key
                Public Property PKEY As String
                    Get
                        ' Each scalar getter takes its column object from the owning K067Table and
                        ' lets the base Get return it as the declared type. PKEY is also the
                        ' lookup key for every child accessor further down.
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Changing PKEY after child rows exist cuts them off from this row. Those
                        ' rows keep the old value in REFPKEY, while every child lookup uses the
                        ' current PKEY.
                        Me.Set(Of String)(DirectCast(_container, K067Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Date-typed column. The three DATUMÄN/USERÄN pairs and the DATUMZU/USERZU pair
                ''' are separate columns: each setter writes only its own column and none of them
                ''' touches another.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(_container, K067Table).DATUMÄN1Column)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(_container, K067Table).DATUMÄN1Column, value)
                    End Set
                End Property

                Public Property USERÄN1 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).USERÄN1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, K067Table).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2 As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(_container, K067Table).DATUMÄN2Column)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(_container, K067Table).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).USERÄN2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, K067Table).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3 As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(_container, K067Table).DATUMÄN3Column)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(_container, K067Table).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).USERÄN3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, K067Table).USERÄN3Column, value)
                    End Set
                End Property

                Public Property DATUMZU As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(_container, K067Table).DATUMZUColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(_container, K067Table).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).USERZUColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, K067Table).USERZUColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, K067Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Decimal column. STUNDENSATZ1 to STUNDENSATZ4 are four independent columns with
                ''' the same type and accessor shape.
                ''' </summary>
                Public Property STUNDENSATZ1 As Decimal
                    Get
                        Return Me.Get(Of Decimal)(DirectCast(_container, K067Table).STUNDENSATZ1Column)
                    End Get
                    Set(value As Decimal)
                        Me.Set(Of Decimal)(DirectCast(_container, K067Table).STUNDENSATZ1Column, value)
                    End Set
                End Property

                Public Property EXTERNID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).EXTERNIDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, K067Table).EXTERNIDColumn, value)
                    End Set
                End Property

                Public Property VERTRETER As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).VERTRETERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, K067Table).VERTRETERColumn, value)
                    End Set
                End Property

                Public Property STANDORT As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).STANDORTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, K067Table).STANDORTColumn, value)
                    End Set
                End Property

                Public Property BEAGRU As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).BEAGRUColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, K067Table).BEAGRUColumn, value)
                    End Set
                End Property

                Public Property BÜROBEREICH As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).BÜROBEREICHColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, K067Table).BÜROBEREICHColumn, value)
                    End Set
                End Property

                Public Property STATUS As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).STATUSColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, K067Table).STATUSColumn, value)
                    End Set
                End Property

                Public Property STUNDENSATZ2 As Decimal
                    Get
                        Return Me.Get(Of Decimal)(DirectCast(_container, K067Table).STUNDENSATZ2Column)
                    End Get
                    Set(value As Decimal)
                        Me.Set(Of Decimal)(DirectCast(_container, K067Table).STUNDENSATZ2Column, value)
                    End Set
                End Property

                Public Property STUNDENSATZ3 As Decimal
                    Get
                        Return Me.Get(Of Decimal)(DirectCast(_container, K067Table).STUNDENSATZ3Column)
                    End Get
                    Set(value As Decimal)
                        Me.Set(Of Decimal)(DirectCast(_container, K067Table).STUNDENSATZ3Column, value)
                    End Set
                End Property

                Public Property STUNDENSATZ4 As Decimal
                    Get
                        Return Me.Get(Of Decimal)(DirectCast(_container, K067Table).STUNDENSATZ4Column)
                    End Get
                    Set(value As Decimal)
                        Me.Set(Of Decimal)(DirectCast(_container, K067Table).STUNDENSATZ4Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' ERLAUBTINC01 is the only Integer-typed scalar on this row.
                ''' </summary>
                Public Property ERLAUBTINC01 As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, K067Table).ERLAUBTINC01Column)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, K067Table).ERLAUBTINC01Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' RT_FIPACURRENCYID and RT_FIPACURRENCYBEZEICHNUNG are two plain columns. Setting
                ''' one never updates the other, so callers keep them consistent themselves.
                ''' </summary>
                Public Property RT_FIPACURRENCYID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).RT_FIPACURRENCYIDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, K067Table).RT_FIPACURRENCYIDColumn, value)
                    End Set
                End Property

                Public Property RT_FIPACURRENCYBEZEICHNUNG As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K067Table).RT_FIPACURRENCYBEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, K067Table).RT_FIPACURRENCYBEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Default property, so the row can be indexed directly. An Integer first argument
                ''' selects this positional overload and a String selects the IDDB overload below.
                ''' It returns the AMTLVOLLM child at a zero-based position among this row's
                ''' children. When ensureRow is set it creates any missing rows up to that position;
                ''' otherwise it returns Nothing.
                ''' </summary>
                Default Public ReadOnly Property AMTLVOLLM_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AMTLVOLLMView.AMTLVOLLMTable.AMTLVOLLMRow
                    Get
                        ' Fetches the child table registered under AMTLVOLLM and casts it to the
                        ' concrete table type. The cast throws if that name resolves to a table of
                        ' another type.
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("AMTLVOLLM"), AMTLVOLLMView.AMTLVOLLMTable)
                        ' The index is on REFPKEY alone, so Rows(PKEY) yields every AMTLVOLLM
                        ' child of this row whatever its IDDB.
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY)
                        ' The position exists when the count is greater than the index. For
                        ' example, three children serve indexes 0, 1 and 2, and index 3 falls
                        ' through to the else branch.
                        If relRows.Count > rowIndex Then
                            Return relRows(rowIndex)
                        Else
                            ' Without ensureRow a missing position gives Nothing, so callers that
                            ' pass False must check the result before using it.
                            If ensureRow Then
                                Dim newRow As AMTLVOLLMView.AMTLVOLLMTable.AMTLVOLLMRow
                                ' Pads the child list up to the requested position. With 2
                                ' existing children and rowIndex 4, rows with IDX 2, 3 and 4 are
                                ' added and the one with IDX 4 is returned. Each pass reads
                                ' relRows.Count again, so the loop ends only if the collection
                                ' from the index grows as AddRow inserts rows.
                                Do
                                    newRow = safeChildTable.NewRow
                                    ' Every new child gets a fresh GUID in "N" format (32 hex
                                    ' digits, no hyphens) as its own key. REFPKEY then ties it to
                                    ' this row, which is what puts it into relRows.
                                    newRow.PKEY = Guid.NewGuid.ToString("N")
                                    newRow.REFPKEY = PKEY
                                    ' IDX is set to the count before the row is added, which is
                                    ' the position the row takes in this row's child list.
                                    newRow.IDX = relRows.Count
                                    safeChildTable.AddRow(newRow)
                                Loop While relRows.Count <= rowIndex
                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Second default overload. It filters this row's AMTLVOLLM children to those whose
                ''' IDDB equals id and returns the match at position skipRows. Missing matches are
                ''' created only when ensureRow is True.
                ''' </summary>
                Default Public ReadOnly Property AMTLVOLLM_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As AMTLVOLLMView.AMTLVOLLMTable.AMTLVOLLMRow
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("AMTLVOLLM"), AMTLVOLLMView.AMTLVOLLMTable)
                        ' Composite index over REFPKEY and IDDB. Rows(PKEY, id) passes the key
                        ' values in that same column order.
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn, safeChildTable.IDDBColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY, id)
                        ' skipRows acts as a zero-based position among the matches. For example,
                        ' skipRows 1 returns the second child carrying this id.
                        If relRows.Count > skipRows Then
                            Return relRows(skipRows)
                        Else
                            ' With ensureRow False, asking for a match beyond the existing ones
                            ' returns Nothing instead of adding rows.
                            If ensureRow Then
                                Dim newRow As AMTLVOLLMView.AMTLVOLLMTable.AMTLVOLLMRow
                                ' Pads exactly like the positional overload, except that each
                                ' added row carries IDDB = id. With no existing match and skipRows
                                ' 1, two rows are added and the second is returned.
                                Do
                                    newRow = safeChildTable.NewRow
                                    newRow.PKEY = Guid.NewGuid.ToString("N")
                                    newRow.REFPKEY = PKEY
                                    ' IDX here is the number of children that already share this
                                    ' id, not the number of all children of this row. A new row
                                    ' therefore gets IDX 0 if it is the first with its id, even
                                    ' when other children exist.
                                    newRow.IDX = relRows.Count
                                    newRow.IDDB = id
                                    safeChildTable.AddRow(newRow)
                                Loop While relRows.Count <= skipRows
                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates every AMTLVOLLM child of this row as typed rows, never adding any.
                ''' This is the read-only way to walk the children without the padding that the
                ''' indexers can trigger.
                ''' </summary>
                Public ReadOnly Property AMTLVOLLM_Rows() As IEnumerable(Of AMTLVOLLMView.AMTLVOLLMTable.AMTLVOLLMRow)
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("AMTLVOLLM"), AMTLVOLLMView.AMTLVOLLMTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY)
                        Return relRows.AsEnumerable(Of AMTLVOLLMView.AMTLVOLLMTable.AMTLVOLLMRow)()
                    End Get
                End Property
                ''' <summary>
                ''' The same enumeration restricted to children whose IDDB equals id, using the
                ''' REFPKEY plus IDDB index.
                ''' </summary>
                Public ReadOnly Property AMTLVOLLM_Rows(id As String) As IEnumerable(Of AMTLVOLLMView.AMTLVOLLMTable.AMTLVOLLMRow)
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("AMTLVOLLM"), AMTLVOLLMView.AMTLVOLLMTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn, safeChildTable.IDDBColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY, id)
                        Return relRows.AsEnumerable(Of AMTLVOLLMView.AMTLVOLLMTable.AMTLVOLLMRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Positional access to FREIDEFBER children with the same padding rules as
                ''' AMTLVOLLM_Row. It is not a default property, so it is always called by name.
                ''' </summary>
                Public ReadOnly Property FREIDEFBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FREIDEFBERView.FREIDEFBERTable.FREIDEFBERRow
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("FREIDEFBER"), FREIDEFBERView.FREIDEFBERTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY)
                        ' A zero-based position is present when the count exceeds it; otherwise
                        ' the result depends on ensureRow.
                        If relRows.Count > rowIndex Then
                            Return relRows(rowIndex)
                        Else
                            If ensureRow Then
                                Dim newRow As FREIDEFBERView.FREIDEFBERTable.FREIDEFBERRow
                                Do
                                    ' Each pass creates one linked child with a new GUID key and
                                    ' IDX equal to its position, until the requested position
                                    ' exists.
                                    newRow = safeChildTable.NewRow
                                    newRow.PKEY = Guid.NewGuid.ToString("N")
                                    newRow.REFPKEY = PKEY
                                    newRow.IDX = relRows.Count
                                    safeChildTable.AddRow(newRow)
                                Loop While relRows.Count <= rowIndex
                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Access to FREIDEFBER children by IDDB value, with skipRows choosing among
                ''' several matches. With ensureRow, missing matches are appended carrying IDDB =
                ''' id.
                ''' </summary>
                Public ReadOnly Property FREIDEFBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As FREIDEFBERView.FREIDEFBERTable.FREIDEFBERRow
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("FREIDEFBER"), FREIDEFBERView.FREIDEFBERTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn, safeChildTable.IDDBColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY, id)
                        ' Returns the match at position skipRows. For example, with three children
                        ' sharing this id, skipRows 2 returns the last of them.
                        If relRows.Count > skipRows Then
                            Return relRows(skipRows)
                        Else
                            If ensureRow Then
                                Dim newRow As FREIDEFBERView.FREIDEFBERTable.FREIDEFBERRow
                                Do
                                    newRow = safeChildTable.NewRow
                                    newRow.PKEY = Guid.NewGuid.ToString("N")
                                    newRow.REFPKEY = PKEY
                                    ' As in the AMTLVOLLM overload, IDX counts only the rows
                                    ' already sharing this id.
                                    newRow.IDX = relRows.Count
                                    newRow.IDDB = id
                                    safeChildTable.AddRow(newRow)
                                Loop While relRows.Count <= skipRows
                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Lists all FREIDEFBER children of this row without creating any.
                ''' </summary>
                Public ReadOnly Property FREIDEFBER_Rows() As IEnumerable(Of FREIDEFBERView.FREIDEFBERTable.FREIDEFBERRow)
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("FREIDEFBER"), FREIDEFBERView.FREIDEFBERTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY)
                        Return relRows.AsEnumerable(Of FREIDEFBERView.FREIDEFBERTable.FREIDEFBERRow)()
                    End Get
                End Property
                ''' <summary>
                ''' Lists only the FREIDEFBER children whose IDDB equals id, without creating any.
                ''' </summary>
                Public ReadOnly Property FREIDEFBER_Rows(id As String) As IEnumerable(Of FREIDEFBERView.FREIDEFBERTable.FREIDEFBERRow)
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("FREIDEFBER"), FREIDEFBERView.FREIDEFBERTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn, safeChildTable.IDDBColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY, id)
                        Return relRows.AsEnumerable(Of FREIDEFBERView.FREIDEFBERTable.FREIDEFBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Exposes the IDDB of the FREIDEFBER child at a position. The getter uses the
                ''' null-conditional operator, so a missing position reads as Nothing and no row is
                ''' created.
                ''' </summary>
                Public Property FREIDEFId(index As Integer) As String
                    Get
                        Return FREIDEFBER_Row(index)?.IDDB
                    End Get
                    Set(value As String)
                        ' Writing pads first. Setting index 3 on a row with one child adds rows
                        ' with IDX 1, 2 and 3, and only the last one receives the IDDB value; the
                        ' rows added before it get no IDDB from this code.
                        FREIDEFBER_Row(index, True).IDDB = value
                    End Set
                End Property
                ''' <summary>
                ''' Reads or writes VALUEDB of the FREIDEFBER child whose IDDB equals id, taking the
                ''' match at position skipRows. Reading passes ensureRow False, so it never adds
                ''' rows.
                ''' </summary>
                Public Property FREIDEFEl(id As String, Optional skipRows As Integer = 0) As String
                    Get
                        Dim row = FREIDEFBER_Row(id, False, skipRows)
                        ' A missing match is reported as Nothing rather than as an empty string,
                        ' so callers can tell "no row" apart from a stored value.
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Setting always makes sure the match exists first. Assigning a value,
                        ' even Nothing, to an absent id therefore adds a child row carrying that
                        ' id, plus any rows needed to reach skipRows.
                        FREIDEFBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property
                ''' <summary>
                ''' Positional counterpart of FREIDEFEl. It addresses the child by position among
                ''' all FREIDEFBER children instead of by IDDB.
                ''' </summary>
                Public Property FREIDEFEl(index As Integer) As String
                    Get
                        Dim row = FREIDEFBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writing to a position past the end adds the missing children first; only
                        ' the row at that position gets the VALUEDB.
                        FREIDEFBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' UZVORGABEBER children support only positional access and an unfiltered
                ''' enumeration. Lookups use the REFPKEY index alone, and there is no IDDB variant
                ''' here.
                ''' </summary>
                Public ReadOnly Property UZVORGABEBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As UZVORGABEBERView.UZVORGABEBERTable.UZVORGABEBERRow
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("UZVORGABEBER"), UZVORGABEBERView.UZVORGABEBERTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY)
                        ' The same count-versus-index test as the other positional accessors: the
                        ' position exists only when it is below the child count.
                        If relRows.Count > rowIndex Then
                            Return relRows(rowIndex)
                        Else
                            If ensureRow Then
                                Dim newRow As UZVORGABEBERView.UZVORGABEBERTable.UZVORGABEBERRow
                                Do
                                    ' Padding rows are linked by REFPKEY and numbered by IDX, but
                                    ' get no IDDB.
                                    newRow = safeChildTable.NewRow
                                    newRow.PKEY = Guid.NewGuid.ToString("N")
                                    newRow.REFPKEY = PKEY
                                    newRow.IDX = relRows.Count
                                    safeChildTable.AddRow(newRow)
                                Loop While relRows.Count <= rowIndex
                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Walks all UZVORGABEBER children of this row without adding any.
                ''' </summary>
                Public ReadOnly Property UZVORGABEBER_Rows() As IEnumerable(Of UZVORGABEBERView.UZVORGABEBERTable.UZVORGABEBERRow)
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("UZVORGABEBER"), UZVORGABEBERView.UZVORGABEBERTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY)
                        Return relRows.AsEnumerable(Of UZVORGABEBERView.UZVORGABEBERTable.UZVORGABEBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes VALUEDB of the UZVORGABEBER child at a position. Reading a
                ''' missing position returns Nothing; writing pads with new rows up to that position
                ''' and sets the value on the last one.
                ''' </summary>
                Public Property UZVORGABEEl(index As Integer) As String
                    Get
                        Dim row = UZVORGABEBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        UZVORGABEBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Single-valued child: returns the first ADRSID child of this row. If none exists
                ''' it creates and adds one, so even a plain read can add a row to the child table.
                ''' </summary>
                Public ReadOnly Property ADRSID_Row As ADRSIDTable.ADRSIDRow
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("ADRSID"), ADRSIDTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY)
                        ' Count is an Integer used as a condition, so any nonzero count counts as
                        ' True and a count of zero takes the create branch.
                        If relRows.Count Then
                            Return relRows(0)
                        Else
                            ' The created row gets its own GUID key and REFPKEY but no IDX, unlike
                            ' the rows added by the positional accessors. Because it is added to
                            ' the child table, the next read finds it instead of creating another.
                            Dim newRow As ADRSIDTable.ADRSIDRow = safeChildTable.NewRow
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            safeChildTable.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw value of the single ADRSID child. Reading it goes through ADRSID_Row and can
                ''' therefore add that child row.
                ''' </summary>
                Public Property ADRSID As String
                    Get
                        Return ADRSID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ADRSID_Row
                            ' Writes happen only when Compare.String reports a difference.
                            ' Assigning the current value leaves the row untouched, including a
                            ' VALUE that was set separately; on any real change VALUE is
                            ' overwritten with the raw value too.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the same child row. The ADRSID setter makes VALUE equal to
                ''' VALUEDB on every change, so the two differ only if VALUE was set elsewhere.
                ''' </summary>
                Public ReadOnly Property ADRSID_DESC As String
                    Get
                        Return ADRSID_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' FUNKTION uses the same single-child pattern as ADRSID: the first child linked by
                ''' REFPKEY is returned, and one is created and added on first access when none
                ''' exists.
                ''' </summary>
                Public ReadOnly Property FUNKTION_Row As FUNKTIONTable.FUNKTIONRow
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("FUNKTION"), FUNKTIONTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY)
                        If relRows.Count Then
                            Return relRows(0)
                        Else
                            Dim newRow As FUNKTIONTable.FUNKTIONRow = safeChildTable.NewRow
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            safeChildTable.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reading FUNKTION can add the FUNKTION child row through FUNKTION_Row.
                ''' </summary>
                Public Property FUNKTION As String
                    Get
                        Return FUNKTION_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With FUNKTION_Row
                            ' An unchanged assignment is skipped. A change writes the same value
                            ' into both VALUEDB and VALUE.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Gives the VALUE of the FUNKTION child, which the setter keeps in step with
                ''' VALUEDB on each change.
                ''' </summary>
                Public ReadOnly Property FUNKTION_DESC As String
                    Get
                        Return FUNKTION_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' KSTNR follows the same single-child pattern: the first linked child is returned,
                ''' and it is created on first read when missing.
                ''' </summary>
                Public ReadOnly Property KSTNR_Row As KSTNRTable.KSTNRRow
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("KSTNR"), KSTNRTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY)
                        If relRows.Count Then
                            Return relRows(0)
                        Else
                            Dim newRow As KSTNRTable.KSTNRRow = safeChildTable.NewRow
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            safeChildTable.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reading KSTNR can add the KSTNR child row through KSTNR_Row.
                ''' </summary>
                Public Property KSTNR As String
                    Get
                        Return KSTNR_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With KSTNR_Row
                            ' Only a differing value is written, and then to both VALUEDB and
                            ' VALUE.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                Public ReadOnly Property KSTNR_DESC As String
                    Get
                        Return KSTNR_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' RANGKE follows the same single-child pattern, creating its child row on first
                ''' access when none is linked to this PKEY.
                ''' </summary>
                Public ReadOnly Property RANGKE_Row As RANGKETable.RANGKERow
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("RANGKE"), RANGKETable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY)
                        If relRows.Count Then
                            Return relRows(0)
                        Else
                            Dim newRow As RANGKETable.RANGKERow = safeChildTable.NewRow
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            safeChildTable.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reading RANGKE can add the RANGKE child row through RANGKE_Row.
                ''' </summary>
                Public Property RANGKE As String
                    Get
                        Return RANGKE_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With RANGKE_Row
                            ' Only a differing value is written, and then to both VALUEDB and
                            ' VALUE.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                Public ReadOnly Property RANGKE_DESC As String
                    Get
                        Return RANGKE_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' REINPKEY follows the same single-child pattern, creating its child row on first
                ''' access when none is linked to this PKEY.
                ''' </summary>
                Public ReadOnly Property REINPKEY_Row As REINPKEYTable.REINPKEYRow
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("REINPKEY"), REINPKEYTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY)
                        If relRows.Count Then
                            Return relRows(0)
                        Else
                            Dim newRow As REINPKEYTable.REINPKEYRow = safeChildTable.NewRow
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            safeChildTable.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property
                Public Property REINPKEY As String
                    Get
                        Return REINPKEY_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Like the other single-child setters, this compares first and skips an
                        ' assignment of the current value.
                        With REINPKEY_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' A change to REINPKEY also clears VALUE1 and VALUE2, which no
                                ' other single-child setter here does. Values held there under the
                                ' previous key do not carry over to the new one, while assigning
                                ' the same key again keeps them.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Gives the VALUE of the REINPKEY child, which the setter sets equal to VALUEDB on
                ''' each change.
                ''' </summary>
                Public ReadOnly Property REINPKEY_DESC As String
                    Get
                        Return REINPKEY_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Single-child accessor for USERDATAENIDBER, built like ADRSID_Row: it returns the
                ''' first linked child, or creates and adds one.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY)
                        If relRows.Count Then
                            Return relRows(0)
                        Else
                            Dim newRow As USERDATAENIDBERTable.USERDATAENIDBERRow = safeChildTable.NewRow
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            safeChildTable.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' LastModifiedBy is backed by the VALUEDB of the USERDATAENIDBER child row, not by
                ''' a column of this table. Reading it can create that child row.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With USERDATAENIDBER_Row
                            ' Skips unchanged assignments. A change writes both VALUEDB and VALUE
                            ' of the child row.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Gives the VALUE of the USERDATAENIDBER child, kept equal to VALUEDB by the
                ''' LastModifiedBy setter.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Single-child accessor for USERDATZUIDBER with the same create-on-read behaviour:
                ''' reading it when no child is linked to this PKEY adds a row with a new GUID key.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim safeChildTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim relIndex = safeChildTable.IndexContainer.GetIndex(safeChildTable.REFPKEYColumn)
                        Dim relRows As ObroFen.Data.Collections.ModelRowCollection = relIndex.Rows(PKEY)
                        ' Any nonzero count returns the existing first child; zero falls through
                        ' to creation.
                        If relRows.Count Then
                            Return relRows(0)
                        Else
                            ' The new row is linked only through REFPKEY. If PKEY is still unset
                            ' when this runs, the row is linked to that unset value.
                            Dim newRow As USERDATZUIDBERTable.USERDATZUIDBERRow = safeChildTable.NewRow
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            safeChildTable.AddRow(newRow)
                            Return newRow
                        End If
                    End Get
                End Property
            End Class
        End Class
    End Class
End Namespace
