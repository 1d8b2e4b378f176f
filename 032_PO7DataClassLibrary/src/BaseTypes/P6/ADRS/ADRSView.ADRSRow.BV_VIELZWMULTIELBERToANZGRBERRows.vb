' Maps indexed and id-keyed property access on an ADRS row onto rows of its child tables, so
' callers can treat each child table as an array of values belonging to this row. Each lookup
' fetches a child table by name through GetSafeChildTableProperties. It then asks that table's
' index container for the rows whose REFPKEY equals this row's PKEY, sometimes narrowed further by
' IDDB. Getters pass ensureRow False and return Nothing when the requested position does not
' exist, while setters pass True so missing positions are filled with new child rows before the
' value is written. The El properties are thin wrappers over the _Row properties, and the _Rows
' properties expose the same filtered collections for enumeration.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.ADRS


    Partial Public Class ADRSView

        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class ADRSTable

            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class ADRSRow

                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Getter and setter both delegate to BV_VGARTGR05BER_Row with the same index. The
                ''' getter's ?. turns a Nothing row into a Nothing result. The setter passes True
                ''' and writes straight into the returned row, so it depends on that call handing
                ''' back a row rather than Nothing. The four properties below repeat this shape for
                ''' other columns.
                ''' </summary>
                Public Property P13LANDEl(index As Integer) As String
                    Get
                        ' The ?. operator makes a missing row read as Nothing instead of throwing
                        ' a NullReferenceException.
                        Return BV_VGARTGR05BER_Row(index, False)?.P13LAND
                    End Get
                    Set(value As String)
                        BV_VGARTGR05BER_Row(index, True).P13LAND = value
                    End Set
                End Property


                Public Property P13SECEl(index As Integer) As String
                    Get
                        Return BV_VGARTGR05BER_Row(index, False)?.P13SEC
                    End Get
                    Set(value As String)
                        BV_VGARTGR05BER_Row(index, True).P13SEC = value
                    End Set
                End Property


                Public Property GEBONREl(index As Integer) As String
                    Get
                        Return BV_VGARTGR05BER_Row(index, False)?.GEBONR
                    End Get
                    Set(value As String)
                        BV_VGARTGR05BER_Row(index, True).GEBONR = value
                    End Set
                End Property


                Public Property P13ADRSFKTEl(index As Integer) As String
                    Get
                        Return BV_VGARTGR05BER_Row(index, False)?.P13ADRSFKT
                    End Get
                    Set(value As String)
                        BV_VGARTGR05BER_Row(index, True).P13ADRSFKT = value
                    End Set
                End Property


                Public Property P13ADRSNREl(index As Integer) As String
                    Get
                        Return BV_VGARTGR05BER_Row(index, False)?.P13ADRSNR
                    End Get
                    Set(value As String)
                        BV_VGARTGR05BER_Row(index, True).P13ADRSNR = value
                    End Set
                End Property


                ''' <summary>
                ''' Returns the child row at position rowIndex among this row's BV_VIELZWMULTIELBER
                ''' children, or Nothing when that position does not exist and ensureRow is False.
                ''' With ensureRow True, every missing position up to and including rowIndex is
                ''' filled, so a write to index 5 on an empty child set leaves six rows behind, not
                ''' one. Position is the order the index yields for REFPKEY = PKEY, not a lookup by
                ''' IDX.
                ''' </summary>
                Public ReadOnly Property BV_VIELZWMULTIELBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow
                    Get
                        Dim d As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow
                        ' The child table is resolved by its name string on every call; the
                        ' DirectCast throws InvalidCastException if a non-Nothing object of
                        ' another table type is stored under that name.
                        Dim e As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_VIELZWMULTIELBER"), BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable)
                        ' The index over the single REFPKEY column groups child rows by parent
                        ' key. Rows(PKEY) picks the group for this row, so children of other ADRS
                        ' rows in the same table are never returned.
                        Dim i As ModelRowCollection = e.IndexContainer.GetIndex(New ModelColumn() {e.REFPKEYColumn}).Rows(PKEY)
                        ' Zero-based: with 3 children, rowIndex 0 to 2 hit existing rows, and
                        ' rowIndex 3 falls through to the creation or Nothing branch.
                        If i.Count > rowIndex Then
                            d = DirectCast(i(rowIndex), BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow)
                        ElseIf ensureRow Then
                            ' Appends rows one at a time until the group is long enough. The Do
                            ' form runs the body at least once, which matches this branch being
                            ' reached only when Count <= rowIndex. The exit test re-reads i.Count,
                            ' so the loop relies on i reflecting rows added through e.AddRow.
                            ' Trace: with 1 existing child and rowIndex 3, rows with IDX 1, 2 and
                            ' 3 are added, and the last one, at position 3, is returned.
                            Do
                                d = DirectCast(e.NewRow(), BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow)
                                ' Each new child gets its own primary key, a 32-character hex Guid
                                ' without hyphens (format "N"). REFPKEY links it to this row so
                                ' the index at the top of the method finds it.
                                d.PKEY = Guid.NewGuid().ToString("N")
                                d.REFPKEY = PKEY
                                ' IDX is taken from the count before the add, so new rows continue
                                ' the 0-based numbering after the rows already in the group.
                                d.IDX = i.Count
                                e.AddRow(d)
                            Loop While i.Count <= rowIndex
                        Else
                            ' Reached only when ensureRow is False; the El getters turn this into
                            ' a Nothing value through ?..
                            d = Nothing
                        End If
                        Return d
                    End Get
                End Property


                ''' <summary>
                ''' Enumerates all BV_VIELZWMULTIELBER children of this row through the same REFPKEY
                ''' index used by BV_VIELZWMULTIELBER_Row, so the sequence follows the positions
                ''' that property indexes. Reading here never adds rows.
                ''' </summary>
                Public ReadOnly Property BV_VIELZWMULTIELBER_Rows As IEnumerable(Of BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow)
                    Get
                        Dim d As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_VIELZWMULTIELBER"), BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable)
                        Return d.IndexContainer.GetIndex(New ModelColumn() {d.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' The five numbered columns share one index, so VIELZWMULTIEL1El(2) and
                ''' VIELZWMULTIEL5El(2) read and write the same BV_VIELZWMULTIELBER row.
                ''' </summary>
                Public Property VIELZWMULTIEL1El(index As Integer) As String
                    Get
                        Return BV_VIELZWMULTIELBER_Row(index, False)?.VIELZWMULTIEL1
                    End Get
                    Set(value As String)
                        ' Setting any of the five columns at an index past the end first creates
                        ' the intervening child rows. Apart from keys and IDX, those rows are left
                        ' as NewRow produced them.
                        BV_VIELZWMULTIELBER_Row(index, True).VIELZWMULTIEL1 = value
                    End Set
                End Property


                Public Property VIELZWMULTIEL2El(index As Integer) As String
                    Get
                        Return BV_VIELZWMULTIELBER_Row(index, False)?.VIELZWMULTIEL2
                    End Get
                    Set(value As String)
                        BV_VIELZWMULTIELBER_Row(index, True).VIELZWMULTIEL2 = value
                    End Set
                End Property


                Public Property VIELZWMULTIEL3El(index As Integer) As String
                    Get
                        Return BV_VIELZWMULTIELBER_Row(index, False)?.VIELZWMULTIEL3
                    End Get
                    Set(value As String)
                        BV_VIELZWMULTIELBER_Row(index, True).VIELZWMULTIEL3 = value
                    End Set
                End Property


                Public Property VIELZWMULTIEL4El(index As Integer) As String
                    Get
                        Return BV_VIELZWMULTIELBER_Row(index, False)?.VIELZWMULTIEL4
                    End Get
                    Set(value As String)
                        BV_VIELZWMULTIELBER_Row(index, True).VIELZWMULTIEL4 = value
                    End Set
                End Property


                Public Property VIELZWMULTIEL5El(index As Integer) As String
                    Get
                        Return BV_VIELZWMULTIELBER_Row(index, False)?.VIELZWMULTIEL5
                    End Get
                    Set(value As String)
                        BV_VIELZWMULTIELBER_Row(index, True).VIELZWMULTIEL5 = value
                    End Set
                End Property


                ''' <summary>
                ''' Uses the same positional lookup and fill-up as BV_VIELZWMULTIELBER_Row, against
                ''' BV_VOLLMIDBER. Rows created here get no IDDB, so they are reached by position
                ''' but match an id lookup only once IDDB is set, for example through VOLLMId.
                ''' </summary>
                Public ReadOnly Property BV_VOLLMIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow
                    Get
                        Dim d As BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow
                        Dim e As BV_VOLLMIDBERView.BV_VOLLMIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_VOLLMIDBER"), BV_VOLLMIDBERView.BV_VOLLMIDBERTable)
                        Dim i As ModelRowCollection = e.IndexContainer.GetIndex(New ModelColumn() {e.REFPKEYColumn}).Rows(PKEY)
                        If i.Count > rowIndex Then
                            d = DirectCast(i(rowIndex), BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow)
                        ElseIf ensureRow Then
                            Do
                                d = DirectCast(e.NewRow(), BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow)
                                d.PKEY = Guid.NewGuid().ToString("N")
                                d.REFPKEY = PKEY
                                d.IDX = i.Count
                                e.AddRow(d)
                            Loop While i.Count <= rowIndex
                        Else
                            d = Nothing
                        End If
                        Return d
                    End Get
                End Property


                ''' <summary>
                ''' Keyed variant: looks up children of this row whose IDDB equals id, and skipRows
                ''' picks the nth match, so several rows can share one id and are told apart by
                ''' their order. Example: with no rows for id "A", skipRows 1 and ensureRow True,
                ''' two rows with IDDB "A" and IDX 0 and 1 are created, and the second is returned.
                ''' </summary>
                Public ReadOnly Property BV_VOLLMIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow
                    Get
                        Dim d As BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow
                        Dim e As BV_VOLLMIDBERView.BV_VOLLMIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_VOLLMIDBER"), BV_VOLLMIDBERView.BV_VOLLMIDBERTable)
                        ' The two-column index on REFPKEY and IDDB makes Rows(PKEY, id) yield only
                        ' rows for this parent with exactly this id, so the count below is per id,
                        ' not per parent.
                        Dim i As ModelRowCollection = e.IndexContainer.GetIndex(New ModelColumn() {e.REFPKEYColumn, e.IDDBColumn}).Rows(PKEY, id)
                        ' skipRows is zero-based within the id's matches, like rowIndex in the
                        ' positional variant.
                        If i.Count > skipRows Then
                            d = DirectCast(i(skipRows), BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow)
                        ElseIf ensureRow Then
                            Do
                                d = DirectCast(e.NewRow(), BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow)
                                d.PKEY = Guid.NewGuid().ToString("N")
                                d.REFPKEY = PKEY
                                ' Because i holds only the rows with this id, IDX restarts at 0
                                ' for each id and can repeat values already used by other ids
                                ' under the same parent. Trace: if the parent has rows for id "A"
                                ' at IDX 0 and 1, the first row created for id "B" also gets IDX
                                ' 0.
                                d.IDX = i.Count
                                ' IDDB is set before AddRow so the new row belongs to the
                                ' (REFPKEY, IDDB) group that i reads in the exit test; without it
                                ' the new row would not count toward i.Count.
                                d.IDDB = id
                                e.AddRow(d)
                            Loop While i.Count <= skipRows
                        Else
                            d = Nothing
                        End If
                        Return d
                    End Get
                End Property


                ''' <summary>
                ''' Positional enumeration of all BV_VOLLMIDBER children regardless of IDDB,
                ''' matching the order BV_VOLLMIDBER_Row(rowIndex) indexes.
                ''' </summary>
                Public ReadOnly Property BV_VOLLMIDBER_Rows As IEnumerable(Of BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow)
                    Get
                        Dim d As BV_VOLLMIDBERView.BV_VOLLMIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_VOLLMIDBER"), BV_VOLLMIDBERView.BV_VOLLMIDBERTable)
                        Return d.IndexContainer.GetIndex(New ModelColumn() {d.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' Enumerates only the children whose IDDB equals id, in the order that the
                ''' skipRows argument of the keyed BV_VOLLMIDBER_Row counts through.
                ''' </summary>
                Public ReadOnly Property BV_VOLLMIDBER_Rows(id As String) As IEnumerable(Of BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow)
                    Get
                        Dim d As BV_VOLLMIDBERView.BV_VOLLMIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_VOLLMIDBER"), BV_VOLLMIDBERView.BV_VOLLMIDBERTable)
                        Return d.IndexContainer.GetIndex(New ModelColumn() {d.REFPKEYColumn, d.IDDBColumn}).Rows(PKEY, id).AsEnumerable(Of BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' Reads or writes the IDDB of the child at a position. Writing it changes which id
                ''' group that row falls into for later calls to the id-keyed VOLLMEl and VOLLMBEAEl
                ''' overloads.
                ''' </summary>
                Public Property VOLLMId(index As Integer) As String
                    Get
                        Return BV_VOLLMIDBER_Row(index, False)?.IDDB
                    End Get
                    Set(value As String)
                        ' Setting an id at an index past the end creates the missing rows first,
                        ' and only the last of them receives the id.
                        BV_VOLLMIDBER_Row(index, True).IDDB = value
                    End Set
                End Property


                ''' <summary>
                ''' Id-keyed access to the VOLLM column. The setter with an unknown id creates the
                ''' row with IDDB already set. The getter returns Nothing for an unknown id or for a
                ''' skipRows beyond the matches.
                ''' </summary>
                Public Property VOLLMEl(id As String, Optional skipRows As Integer = 0) As String
                    Get
                        Return BV_VOLLMIDBER_Row(id, False, skipRows)?.VOLLM
                    End Get
                    Set(value As String)
                        BV_VOLLMIDBER_Row(id, True, skipRows).VOLLM = value
                    End Set
                End Property


                ''' <summary>
                ''' The same VOLLM value can be reached either way: if the only child has IDDB "A",
                ''' VOLLMEl(0) and VOLLMEl("A") refer to the same row. An Integer argument selects
                ''' this overload.
                ''' </summary>
                Public Property VOLLMEl(index As Integer) As String
                    Get
                        Return BV_VOLLMIDBER_Row(index, False)?.VOLLM
                    End Get
                    Set(value As String)
                        BV_VOLLMIDBER_Row(index, True).VOLLM = value
                    End Set
                End Property


                ''' <summary>
                ''' Same id-keyed pattern for the VOLLMBEA column of the same rows, so VOLLMEl and
                ''' VOLLMBEAEl with equal id and skipRows address one row.
                ''' </summary>
                Public Property VOLLMBEAEl(id As String, Optional skipRows As Integer = 0) As String
                    Get
                        Return BV_VOLLMIDBER_Row(id, False, skipRows)?.VOLLMBEA
                    End Get
                    Set(value As String)
                        BV_VOLLMIDBER_Row(id, True, skipRows).VOLLMBEA = value
                    End Set
                End Property


                Public Property VOLLMBEAEl(index As Integer) As String
                    Get
                        Return BV_VOLLMIDBER_Row(index, False)?.VOLLMBEA
                    End Get
                    Set(value As String)
                        BV_VOLLMIDBER_Row(index, True).VOLLMBEA = value
                    End Set
                End Property


                ''' <summary>
                ''' Positional lookup over the AKTIONBER children with the same fill-up rule. In
                ''' this class this table is addressed by position only, and its value sits in
                ''' VALUEDB.
                ''' </summary>
                Public ReadOnly Property AKTIONBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTIONBERView.AKTIONBERTable.AKTIONBERRow
                    Get
                        Dim d As AKTIONBERView.AKTIONBERTable.AKTIONBERRow
                        Dim e As AKTIONBERView.AKTIONBERTable = DirectCast(MyBase.GetSafeChildTableProperties("AKTIONBER"), AKTIONBERView.AKTIONBERTable)
                        Dim i As ModelRowCollection = e.IndexContainer.GetIndex(New ModelColumn() {e.REFPKEYColumn}).Rows(PKEY)
                        If i.Count > rowIndex Then
                            d = DirectCast(i(rowIndex), AKTIONBERView.AKTIONBERTable.AKTIONBERRow)
                        ElseIf ensureRow Then
                            Do
                                d = DirectCast(e.NewRow(), AKTIONBERView.AKTIONBERTable.AKTIONBERRow)
                                d.PKEY = Guid.NewGuid().ToString("N")
                                d.REFPKEY = PKEY
                                d.IDX = i.Count
                                e.AddRow(d)
                            Loop While i.Count <= rowIndex
                        Else
                            d = Nothing
                        End If
                        Return d
                    End Get
                End Property


                Public ReadOnly Property AKTIONBER_Rows As IEnumerable(Of AKTIONBERView.AKTIONBERTable.AKTIONBERRow)
                    Get
                        Dim d As AKTIONBERView.AKTIONBERTable = DirectCast(MyBase.GetSafeChildTableProperties("AKTIONBER"), AKTIONBERView.AKTIONBERTable)
                        Return d.IndexContainer.GetIndex(New ModelColumn() {d.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of AKTIONBERView.AKTIONBERTable.AKTIONBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' Exposes AKTIONBER's VALUEDB as an indexed value. Setting AKTIONEl(n) on a parent
                ''' with fewer than n + 1 children first appends the missing rows, and this code
                ''' assigns no value to the earlier ones.
                ''' </summary>
                Public Property AKTIONEl(index As Integer) As String
                    Get
                        Return AKTIONBER_Row(index, False)?.VALUEDB
                    End Get
                    Set(value As String)
                        AKTIONBER_Row(index, True).VALUEDB = value
                    End Set
                End Property


                ''' <summary>
                ''' Positional access to ANMNRIDBER children, behaving like
                ''' BV_VOLLMIDBER_Row(rowIndex). It pairs with the id-keyed overload below as the
                ''' two BV_VOLLMIDBER_Row overloads do.
                ''' </summary>
                Public ReadOnly Property ANMNRIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow
                    Get
                        Dim d As ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow
                        Dim e As ANMNRIDBERView.ANMNRIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ANMNRIDBER"), ANMNRIDBERView.ANMNRIDBERTable)
                        Dim i As ModelRowCollection = e.IndexContainer.GetIndex(New ModelColumn() {e.REFPKEYColumn}).Rows(PKEY)
                        If i.Count > rowIndex Then
                            d = DirectCast(i(rowIndex), ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                        ElseIf ensureRow Then
                            Do
                                d = DirectCast(e.NewRow(), ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                                d.PKEY = Guid.NewGuid().ToString("N")
                                d.REFPKEY = PKEY
                                d.IDX = i.Count
                                e.AddRow(d)
                            Loop While i.Count <= rowIndex
                        Else
                            d = Nothing
                        End If
                        Return d
                    End Get
                End Property


                ''' <summary>
                ''' Id-keyed lookup for ANMNRIDBER with the same skipRows rule as the BV_VOLLMIDBER
                ''' variant. Both the count and the IDX given to new rows are taken within the id's
                ''' group only.
                ''' </summary>
                Public ReadOnly Property ANMNRIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow
                    Get
                        Dim d As ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow
                        Dim e As ANMNRIDBERView.ANMNRIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ANMNRIDBER"), ANMNRIDBERView.ANMNRIDBERTable)
                        Dim i As ModelRowCollection = e.IndexContainer.GetIndex(New ModelColumn() {e.REFPKEYColumn, e.IDDBColumn}).Rows(PKEY, id)
                        If i.Count > skipRows Then
                            d = DirectCast(i(skipRows), ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                        ElseIf ensureRow Then
                            Do
                                d = DirectCast(e.NewRow(), ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                                d.PKEY = Guid.NewGuid().ToString("N")
                                d.REFPKEY = PKEY
                                ' Example: with no ANMNRIDBER rows for id "X", ANMNRIDBER_Row("X",
                                ' True, 2) adds three rows with IDDB "X" and IDX 0, 1 and 2, and
                                ' returns the third.
                                d.IDX = i.Count
                                d.IDDB = id
                                e.AddRow(d)
                            Loop While i.Count <= skipRows
                        Else
                            d = Nothing
                        End If
                        Return d
                    End Get
                End Property


                ''' <summary>
                ''' Position-based access to each ANMNRIDBER child's IDDB. The setter creates rows
                ''' up to the index first, so assigning an id at a high index can also add rows that
                ''' have no id set.
                ''' </summary>
                Public Property ANMNRId(index As Integer) As String
                    Get
                        Return ANMNRIDBER_Row(index, False)?.IDDB
                    End Get
                    Set(value As String)
                        ANMNRIDBER_Row(index, True).IDDB = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads or writes VALUEDB of the skipRows-th child with this id. Overloads are
                ''' chosen by parameter type, so passing an Integer selects the positional form
                ''' below instead.
                ''' </summary>
                Public Property ANMNREl(id As String, Optional skipRows As Integer = 0) As String
                    Get
                        Return ANMNRIDBER_Row(id, False, skipRows)?.VALUEDB
                    End Get
                    Set(value As String)
                        ANMNRIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property


                Public Property ANMNREl(index As Integer) As String
                    Get
                        Return ANMNRIDBER_Row(index, False)?.VALUEDB
                    End Get
                    Set(value As String)
                        ANMNRIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property


                ''' <summary>
                ''' Returns all ANMNRIDBER children of this row matched by parent key alone,
                ''' including rows whose IDDB was never set.
                ''' </summary>
                Public ReadOnly Property ANMNRIDBER_Rows As IEnumerable(Of ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                    Get
                        Dim d As ANMNRIDBERView.ANMNRIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ANMNRIDBER"), ANMNRIDBERView.ANMNRIDBERTable)
                        Return d.IndexContainer.GetIndex(New ModelColumn() {d.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' Narrower than the parameterless form: only children of this row whose IDDB
                ''' equals id, in the order the keyed ANMNRIDBER_Row counts skipRows through.
                ''' </summary>
                Public ReadOnly Property ANMNRIDBER_Rows(id As String) As IEnumerable(Of ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                    Get
                        Dim d As ANMNRIDBERView.ANMNRIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ANMNRIDBER"), ANMNRIDBERView.ANMNRIDBERTable)
                        Return d.IndexContainer.GetIndex(New ModelColumn() {d.REFPKEYColumn, d.IDDBColumn}).Rows(PKEY, id).AsEnumerable(Of ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' ANZGRBER children by position. Like AKTIONBER, this table has only a positional
                ''' form here, and ANZGREl maps onto its VALUEDB column.
                ''' </summary>
                Public ReadOnly Property ANZGRBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ANZGRBERView.ANZGRBERTable.ANZGRBERRow
                    Get
                        Dim d As ANZGRBERView.ANZGRBERTable.ANZGRBERRow
                        Dim e As ANZGRBERView.ANZGRBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ANZGRBER"), ANZGRBERView.ANZGRBERTable)
                        Dim i As ModelRowCollection = e.IndexContainer.GetIndex(New ModelColumn() {e.REFPKEYColumn}).Rows(PKEY)
                        If i.Count > rowIndex Then
                            d = DirectCast(i(rowIndex), ANZGRBERView.ANZGRBERTable.ANZGRBERRow)
                        ElseIf ensureRow Then
                            Do
                                d = DirectCast(e.NewRow(), ANZGRBERView.ANZGRBERTable.ANZGRBERRow)
                                d.PKEY = Guid.NewGuid().ToString("N")
                                d.REFPKEY = PKEY
                                ' New rows take IDX from the running count, so filling up to
                                ' rowIndex 2 from zero children yields IDX 0, 1 and 2.
                                d.IDX = i.Count
                                e.AddRow(d)
                            Loop While i.Count <= rowIndex
                        Else
                            d = Nothing
                        End If
                        Return d
                    End Get
                End Property


                ''' <summary>
                ''' Uses the same REFPKEY index as ANZGRBER_Row, so the enumeration order matches
                ''' the positions that property uses.
                ''' </summary>
                Public ReadOnly Property ANZGRBER_Rows As IEnumerable(Of ANZGRBERView.ANZGRBERTable.ANZGRBERRow)
                    Get
                        Dim d As ANZGRBERView.ANZGRBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ANZGRBER"), ANZGRBERView.ANZGRBERTable)
                        Return d.IndexContainer.GetIndex(New ModelColumn() {d.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of ANZGRBERView.ANZGRBERTable.ANZGRBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' The getter returns Nothing both for a missing row and for a row whose VALUEDB is
                ''' Nothing, so callers cannot tell the two cases apart from the value alone.
                ''' </summary>
                Public Property ANZGREl(index As Integer) As String
                    Get
                        Return ANZGRBER_Row(index, False)?.VALUEDB
                    End Get
                    Set(value As String)
                        ANZGRBER_Row(index, True).VALUEDB = value
                    End Set
                End Property


                ''' <summary>
                ''' Positional lookup and fill-up for ARTKENNZANZIDBER children. It follows the same
                ''' steps as the other _Row properties: resolve the table by name, group by REFPKEY
                ''' = PKEY, then return the row at rowIndex or append rows until that position
                ''' exists.
                ''' </summary>
                Public ReadOnly Property ARTKENNZANZIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow
                    Get
                        Dim d As ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow
                        Dim e As ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ARTKENNZANZIDBER"), ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable)
                        ' Every lookup in this class keys on the current PKEY, and new children
                        ' copy it into REFPKEY. If PKEY changes after children exist, their
                        ' REFPKEY keeps the old value and these lookups no longer find them.
                        Dim i As ModelRowCollection = e.IndexContainer.GetIndex(New ModelColumn() {e.REFPKEYColumn}).Rows(PKEY)
                        If i.Count > rowIndex Then
                            d = DirectCast(i(rowIndex), ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
                        ElseIf ensureRow Then
                            Do
                                d = DirectCast(e.NewRow(), ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
                                d.PKEY = Guid.NewGuid().ToString("N")
                                d.REFPKEY = PKEY
                                d.IDX = i.Count
                                e.AddRow(d)
                            Loop While i.Count <= rowIndex
                        Else
                            d = Nothing
                        End If
                        ' On the creation path, d is the last row appended, which sits at rowIndex
                        ' once the loop ends.
                        Return d
                    End Get
                End Property


            End Class


        End Class


    End Class


End Namespace
