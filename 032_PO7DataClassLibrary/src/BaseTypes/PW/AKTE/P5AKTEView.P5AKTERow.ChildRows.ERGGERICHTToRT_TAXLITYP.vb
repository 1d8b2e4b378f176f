' Gives each P5AKTERow typed access to six child tables, whose rows point back to it by holding
' its PKEY in their REFPKEY column. Each child table gets three kinds of member. A _Row property
' fetches the child at a position and can append rows up to that position. A _Rows property yields
' all linked children. A group of El properties each exposes one string column of the child at a
' given position. Every El getter goes through its _Row property with ensureRow False, so reads
' never add rows. Every El setter passes True, so a write to a position that does not exist yet
' first grows that child list. Child tables are fetched by name on each call and searched through
' their REFPKEY index; this part of the class declares no fields of its own.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTE

    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class P5AKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class P5AKTERow
                Inherits ObroFen.Data.ModelRow




                ''' <summary>
                ''' Returns the BV_ERGGERICHTBER child at position rowIndex among this row's
                ''' children. With ensureRow True it appends new linked rows until that position
                ''' exists. With the default False, a position past the end yields Nothing instead.
                ''' </summary>
                Public ReadOnly Property BV_ERGGERICHTBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow
                    Get
                        ' Each of the three branches below assigns this, so the single Return at
                        ' the end covers the found, created and missing cases alike.
                        Dim result As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow
                        ' The child table is fetched by its name string and cast to the typed
                        ' table, so the string has to name the table whose row type this property
                        ' returns.
                        Dim myTable = CType(GetSafeChildTableProperties("BV_ERGGERICHTBER"), BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable)
                        ' rCol holds the children whose REFPKEY equals this row's PKEY, found
                        ' through the table's REFPKEY index rather than by scanning every row;
                        ' rowIndex counts positions within this collection.
                        Dim rCol = myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY)
                        ' Strict greater-than: with three children, positions 0 to 2 are found
                        ' here, while rowIndex 3 falls through to the create-or-Nothing branch.
                        If rCol.Count > rowIndex Then
                            result = CType(rCol.Item(rowIndex), BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
                        Else
                            ' Within this class, only the El setters pass True, so plain reads
                            ' through the El getters have no side effects on the child table.
                            If ensureRow Then
                                ' Do...Loop While runs the body at least once, which suits this
                                ' branch because reaching it means at least one row is missing.
                                ' Example: with no children and rowIndex 2, three rows are added
                                ' with IDX 0, 1 and 2, and the one with IDX 2 is returned.
                                Do
                                    ' NewRow only creates a row with the child table's schema; the
                                    ' row joins the table at AddRow below, after its keys are
                                    ' filled in.
                                    result = CType(myTable.NewRow(), BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
                                    ' Each new child gets a fresh GUID as its key, written in the
                                    ' N format: 32 hex digits with no hyphens or braces.
                                    result.PKEY = Guid.NewGuid().ToString("N")
                                    ' Setting REFPKEY to this row's PKEY is what makes the new row
                                    ' appear under this parent in the REFPKEY index that rCol came
                                    ' from.
                                    result.REFPKEY = Me.PKEY
                                    ' IDX takes the child count before the add, so rows created in
                                    ' one call carry consecutive values that continue after the
                                    ' existing children: with two children, asking for rowIndex 4
                                    ' adds rows with IDX 2, 3 and 4.
                                    result.IDX = rCol.Count
                                    ' The loop condition rereads rCol.Count after this call, so
                                    ' the loop ends only if each added row shows up in rCol and
                                    ' raises its count by one.
                                    myTable.AddRow(result)
                                Loop While rCol.Count <= rowIndex
                            Else
                                ' Reading past the end leaves the child table untouched; callers
                                ' must check for Nothing before using the row.
                                result = Nothing
                            End If
                        End If

                        ' On the create path this is the last row added by the loop, the one whose
                        ' IDX equals rowIndex in the traces above.
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Yields every BV_ERGGERICHTBER child of this row through the same index lookup
                ''' that BV_ERGGERICHTBER_Row uses, typed for the caller; unlike that property, it
                ''' never creates rows.
                ''' </summary>
                Public ReadOnly Property BV_ERGGERICHTBER_Rows As IEnumerable(Of BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
                    Get
                        ' The table name must match the one in BV_ERGGERICHTBER_Row, so that
                        ' positions used there line up with what is enumerated here.
                        Dim myTable = CType(GetSafeChildTableProperties("BV_ERGGERICHTBER"), BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable)
                        ' Rows(PKEY) is the same collection the _Row property indexes into;
                        ' AsEnumerable(Of T) only gives it the typed row type.
                        Return myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes the ERGGERICHT column of the child at position index. A
                ''' position with no child reads as Nothing, and writing to such a position creates
                ''' the missing children first.
                ''' </summary>
                Public Property ERGGERICHTEl(index As Integer) As String
                    Get
                        ' ensureRow False: reading an absent position adds no rows, so a getter
                        ' can safely be called for any index.
                        Dim row = Me.[BV_ERGGERICHTBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.ERGGERICHT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        ' ensureRow True: setting ERGGERICHTEl(3) on a row with no children
                        ' creates four children with IDX 0 to 3, and writes the value only into
                        ' the last one; the other three keep whatever a fresh NewRow holds.
                        Me.[BV_ERGGERICHTBER_Row](index, True).ERGGERICHT = value
                    End Set
                End Property

                ''' <summary>
                ''' Same position scheme as ERGGERICHTEl: ERGVERFARTEl(2) and ERGGERICHTEl(2) read
                ''' and write the same child row, just different columns.
                ''' </summary>
                Public Property ERGVERFARTEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_ERGGERICHTBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.ERGVERFART
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        ' A write to an existing position, for example index 1 when three children
                        ' exist, changes that one child and creates nothing.
                        Me.[BV_ERGGERICHTBER_Row](index, True).ERGVERFART = value
                    End Set
                End Property

                Public Property ERGDATEINREl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_ERGGERICHTBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.ERGDATEINR
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        ' Assigning Nothing still takes the creating path, so clearing ERGDATEINR
                        ' at a position that does not exist adds rows up to that position.
                        Me.[BV_ERGGERICHTBER_Row](index, True).ERGDATEINR = value
                    End Set
                End Property

                Public Property ERGTXTEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_ERGGERICHTBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.ERGTXT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        ' Writing several El properties at one index fills a single child: the
                        ' first write creates it, and later writes find it through the Count test.
                        Me.[BV_ERGGERICHTBER_Row](index, True).ERGTXT = value
                    End Set
                End Property

                Public Property ERGZNREl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_ERGGERICHTBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.ERGZNR
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        ' Like the other setters, this one does not check index against the
                        ' current count; any index at or beyond it grows the child list.
                        Me.[BV_ERGGERICHTBER_Row](index, True).ERGZNR = value
                    End Set
                End Property

                Public Property ERGAKTZEIEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_ERGGERICHTBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.ERGAKTZEI
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_ERGGERICHTBER_Row](index, True).ERGAKTZEI = value
                    End Set
                End Property

                Public Property ERGDATVERKEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_ERGGERICHTBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.ERGDATVERK
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_ERGGERICHTBER_Row](index, True).ERGDATVERK = value
                    End Set
                End Property

                Public Property ERGDATZUGEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_ERGGERICHTBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.ERGDATZUG
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_ERGGERICHTBER_Row](index, True).ERGDATZUG = value
                    End Set
                End Property

                ''' <summary>
                ''' Positional lookup over this row's BV_KLASSMRBER children, following the same
                ''' rules as BV_ERGGERICHTBER_Row: the child at rowIndex, new rows appended when
                ''' ensureRow is True, Nothing otherwise.
                ''' </summary>
                Public ReadOnly Property BV_KLASSMRBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow
                    Get
                        Dim result As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow
                        ' The name string selects the child table; it must stay in step with the
                        ' one in BV_KLASSMRBER_Rows.
                        Dim myTable = CType(GetSafeChildTableProperties("BV_KLASSMRBER"), BV_KLASSMRBERView.BV_KLASSMRBERTable)
                        Dim rCol = myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY)
                        ' rowIndex 0 with no children fails this test; with ensureRow set, exactly
                        ' one row with IDX 0 is then added and returned.
                        If rCol.Count > rowIndex Then
                            result = CType(rCol.Item(rowIndex), BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
                        Else
                            If ensureRow Then
                                Do
                                    result = CType(myTable.NewRow(), BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
                                    result.PKEY = Guid.NewGuid().ToString("N")
                                    result.REFPKEY = Me.PKEY
                                    ' IDX comes from the current child count, not from rowIndex,
                                    ' so the new rows continue directly after the rows already
                                    ' there.
                                    result.IDX = rCol.Count
                                    myTable.AddRow(result)
                                Loop While rCol.Count <= rowIndex
                            Else
                                result = Nothing
                            End If
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' All BV_KLASSMRBER children linked to this row through REFPKEY; reading them adds
                ''' no rows.
                ''' </summary>
                Public ReadOnly Property BV_KLASSMRBER_Rows As IEnumerable(Of BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
                    Get
                        Dim myTable = CType(GetSafeChildTableProperties("BV_KLASSMRBER"), BV_KLASSMRBERView.BV_KLASSMRBERTable)
                        Return myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' The getter goes through BV_KLASSMRBER_Row without creation, so an absent
                ''' position gives Nothing rather than a new empty child.
                ''' </summary>
                Public Property KLASSMRANZEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_KLASSMRBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.KLASSMRANZ
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        ' KLASSMRANZEl, KLASSMREl, KLASSMRANZMANEl and KLASSMRNATEl share
                        ' positions, so writing KLASSMRANZEl(2) followed by KLASSMREl(2) fills two
                        ' columns of one child.
                        Me.[BV_KLASSMRBER_Row](index, True).KLASSMRANZ = value
                    End Set
                End Property

                Public Property KLASSMREl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_KLASSMRBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.KLASSMR
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_KLASSMRBER_Row](index, True).KLASSMR = value
                    End Set
                End Property

                Public Property KLASSMRANZMANEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_KLASSMRBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.KLASSMRANZMAN
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        ' With one KLASSMRBER child, setting index 3 adds children with IDX 1, 2
                        ' and 3, and only the child with IDX 3 receives the value.
                        Me.[BV_KLASSMRBER_Row](index, True).KLASSMRANZMAN = value
                    End Set
                End Property

                Public Property KLASSMRNATEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_KLASSMRBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.KLASSMRNAT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_KLASSMRBER_Row](index, True).KLASSMRNAT = value
                    End Set
                End Property

                ''' <summary>
                ''' Positional lookup over this row's BV_BETRAGIDBER children; it returns Nothing
                ''' past the end unless ensureRow asks for padding rows.
                ''' </summary>
                Public ReadOnly Property BV_BETRAGIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow
                    Get
                        Dim result As BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow
                        Dim myTable = CType(GetSafeChildTableProperties("BV_BETRAGIDBER"), BV_BETRAGIDBERView.BV_BETRAGIDBERTable)
                        Dim rCol = myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY)
                        ' With five children, rowIndex 4 is the last position found here; rowIndex
                        ' 5 makes the creating branch add one row.
                        If rCol.Count > rowIndex Then
                            result = CType(rCol.Item(rowIndex), BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)
                        Else
                            If ensureRow Then
                                Do
                                    result = CType(myTable.NewRow(), BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)
                                    result.PKEY = Guid.NewGuid().ToString("N")
                                    result.REFPKEY = Me.PKEY
                                    ' The first new row gets IDX equal to the child count at
                                    ' entry, and each later pass gets one more.
                                    result.IDX = rCol.Count
                                    myTable.AddRow(result)
                                Loop While rCol.Count <= rowIndex
                            Else
                                result = Nothing
                            End If
                        End If

                        Return result
                    End Get
                End Property

                Public ReadOnly Property BV_BETRAGIDBER_Rows As IEnumerable(Of BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)
                    Get
                        Dim myTable = CType(GetSafeChildTableProperties("BV_BETRAGIDBER"), BV_BETRAGIDBERView.BV_BETRAGIDBERTable)
                        ' Live lookup on each call: children added through the El setters appear
                        ' here the next time the property is read.
                        Return myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)
                    End Get
                End Property

                Public Property BETRAGEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_BETRAGIDBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.BETRAG
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        ' BETRAGEl(0) = x on a row with no BETRAGIDBER children adds one child
                        ' with IDX 0, linked to this row, and stores x in it.
                        Me.[BV_BETRAGIDBER_Row](index, True).BETRAG = value
                    End Set
                End Property

                Public Property BETRAGWSLEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_BETRAGIDBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.BETRAGWSL
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_BETRAGIDBER_Row](index, True).BETRAGWSL = value
                    End Set
                End Property

                Public Property BETRAGDATEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_BETRAGIDBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.BETRAGDAT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        ' The two BETRAG setters above and this one all address the same child
                        ' when given the same index.
                        Me.[BV_BETRAGIDBER_Row](index, True).BETRAGDAT = value
                    End Set
                End Property

                ''' <summary>
                ''' Positional lookup over this row's BV_VERWEIIDBER children, with the same
                ''' create-or-Nothing rule as the other _Row properties.
                ''' </summary>
                Public ReadOnly Property BV_VERWEIIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow
                    Get
                        Dim result As BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow
                        Dim myTable = CType(GetSafeChildTableProperties("BV_VERWEIIDBER"), BV_VERWEIIDBERView.BV_VERWEIIDBERTable)
                        Dim rCol = myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY)
                        ' A child at rowIndex is returned as found; only missing positions lead to
                        ' new rows.
                        If rCol.Count > rowIndex Then
                            result = CType(rCol.Item(rowIndex), BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)
                        Else
                            If ensureRow Then
                                Do
                                    result = CType(myTable.NewRow(), BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)
                                    result.PKEY = Guid.NewGuid().ToString("N")
                                    result.REFPKEY = Me.PKEY
                                    result.IDX = rCol.Count
                                    ' AddRow runs after PKEY, REFPKEY and IDX are set, so each row
                                    ' already carries its link to this parent when it is added to
                                    ' the table.
                                    myTable.AddRow(result)
                                Loop While rCol.Count <= rowIndex
                            Else
                                result = Nothing
                            End If
                        End If

                        Return result
                    End Get
                End Property

                Public ReadOnly Property BV_VERWEIIDBER_Rows As IEnumerable(Of BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)
                    Get
                        Dim myTable = CType(GetSafeChildTableProperties("BV_VERWEIIDBER"), BV_VERWEIIDBERView.BV_VERWEIIDBERTable)
                        ' Same REFPKEY index and PKEY key as BV_VERWEIIDBER_Row, so this
                        ' enumeration and that property see the same set of children.
                        Return myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' An absent position reads as Nothing; no VERWEIIDBER child is created by reading.
                ''' </summary>
                Public Property VERWEIEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_VERWEIIDBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.VERWEI
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        ' Writing VERWEIEl at an index past the end pads the child list up to that
                        ' index before storing the value.
                        Me.[BV_VERWEIIDBER_Row](index, True).VERWEI = value
                    End Set
                End Property

                Public Property VERWEIBEMEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_VERWEIIDBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.VERWEIBEM
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_VERWEIIDBER_Row](index, True).VERWEIBEM = value
                    End Set
                End Property

                Public Property VERWEIIPCEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_VERWEIIDBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.VERWEIIPC
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_VERWEIIDBER_Row](index, True).VERWEIIPC = value
                    End Set
                End Property

                ''' <summary>
                ''' Positional lookup over this row's BV_HISTIDBER children: the child at rowIndex,
                ''' new linked rows when ensureRow is True, Nothing otherwise.
                ''' </summary>
                Public ReadOnly Property BV_HISTIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow
                    Get
                        Dim result As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow
                        Dim myTable = CType(GetSafeChildTableProperties("BV_HISTIDBER"), BV_HISTIDBERView.BV_HISTIDBERTable)
                        Dim rCol = myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY)
                        ' With two children, rowIndex 1 returns the second one; rowIndex 2 needs
                        ' one new row.
                        If rCol.Count > rowIndex Then
                            result = CType(rCol.Item(rowIndex), BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
                        Else
                            If ensureRow Then
                                Do
                                    result = CType(myTable.NewRow(), BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
                                    result.PKEY = Guid.NewGuid().ToString("N")
                                    result.REFPKEY = Me.PKEY
                                    result.IDX = rCol.Count
                                    ' Each pass adds one row whose REFPKEY points back to this
                                    ' row, so the next pass sees a count that is one higher.
                                    myTable.AddRow(result)
                                Loop While rCol.Count <= rowIndex
                            Else
                                result = Nothing
                            End If
                        End If

                        Return result
                    End Get
                End Property

                Public ReadOnly Property BV_HISTIDBER_Rows As IEnumerable(Of BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
                    Get
                        Dim myTable = CType(GetSafeChildTableProperties("BV_HISTIDBER"), BV_HISTIDBERView.BV_HISTIDBERTable)
                        ' Enumerates all BV_HISTIDBER children of this row without creating any.
                        Return myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' HISTEl, HISTDTEl, HISTUSEl and HISTINFOEl share positions: index n selects the
                ''' same child for all four.
                ''' </summary>
                Public Property HISTEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_HISTIDBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.HIST
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        ' A first write at index 0 on a row without HISTIDBER children creates
                        ' exactly one child and stores the value in it.
                        Me.[BV_HISTIDBER_Row](index, True).HIST = value
                    End Set
                End Property

                Public Property HISTDTEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_HISTIDBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.HISTDT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_HISTIDBER_Row](index, True).HISTDT = value
                    End Set
                End Property

                Public Property HISTUSEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_HISTIDBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.HISTUS
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_HISTIDBER_Row](index, True).HISTUS = value
                    End Set
                End Property

                Public Property HISTINFOEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_HISTIDBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.HISTINFO
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_HISTIDBER_Row](index, True).HISTINFO = value
                    End Set
                End Property

                ''' <summary>
                ''' Positional lookup over this row's BV_RT_TAXLITYPBER children, with the same
                ''' rules as the other _Row properties in this class.
                ''' </summary>
                Public ReadOnly Property BV_RT_TAXLITYPBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow
                    Get
                        Dim result As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow
                        ' The table name here and in BV_RT_TAXLITYPBER_Rows must agree, or the two
                        ' would read from different tables.
                        Dim myTable = CType(GetSafeChildTableProperties("BV_RT_TAXLITYPBER"), BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
                        Dim rCol = myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY)
                        If rCol.Count > rowIndex Then
                            result = CType(rCol.Item(rowIndex), BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
                        Else
                            If ensureRow Then
                                Do
                                    result = CType(myTable.NewRow(), BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
                                    ' Each padding row gets its own GUID key, so rows added in one
                                    ' call never share a PKEY.
                                    result.PKEY = Guid.NewGuid().ToString("N")
                                    result.REFPKEY = Me.PKEY
                                    result.IDX = rCol.Count
                                    myTable.AddRow(result)
                                Loop While rCol.Count <= rowIndex
                            Else
                                result = Nothing
                            End If
                        End If

                        Return result
                    End Get
                End Property

                Public ReadOnly Property BV_RT_TAXLITYPBER_Rows As IEnumerable(Of BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
                    Get
                        Dim myTable = CType(GetSafeChildTableProperties("BV_RT_TAXLITYPBER"), BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
                        ' Returns the collection of linked children as typed rows; enumerating it
                        ' adds nothing to the table.
                        Return myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
                    End Get
                End Property

                Public Property RT_TAXLITYPEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_RT_TAXLITYPBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.RT_TAXLITYP
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        ' Setting RT_TAXLITYPEl(1) on a row with no RT_TAXLITYPBER children adds
                        ' two children, IDX 0 and 1, and writes only the second one.
                        Me.[BV_RT_TAXLITYPBER_Row](index, True).RT_TAXLITYP = value
                    End Set
                End Property

                Public Property RT_TAXLISTAEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_RT_TAXLITYPBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.RT_TAXLISTA
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_RT_TAXLITYPBER_Row](index, True).RT_TAXLISTA = value
                    End Set
                End Property

                Public Property RT_TAXLIANLEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_RT_TAXLITYPBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.RT_TAXLIANL
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_RT_TAXLITYPBER_Row](index, True).RT_TAXLIANL = value
                    End Set
                End Property

                ''' <summary>
                ''' The property and column names are used exactly as declared, including the Ä.
                ''' </summary>
                Public Property RT_TAXLIFÄLLEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_RT_TAXLITYPBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.RT_TAXLIFÄLL
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_RT_TAXLITYPBER_Row](index, True).RT_TAXLIFÄLL = value
                    End Set
                End Property

                Public Property RT_TAXLISTUEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_RT_TAXLITYPBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.RT_TAXLISTU
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        Me.[BV_RT_TAXLITYPBER_Row](index, True).RT_TAXLISTU = value
                    End Set
                End Property

                Public Property RT_TAXLISUDEl(index As Integer) As String
                    Get
                        Dim row = Me.[BV_RT_TAXLITYPBER_Row](index, False)
                        If row IsNot Nothing Then
                            Return row.RT_TAXLISUD
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set
                        ' Like every setter in this class, a write to a missing position first
                        ' creates the children up to it, then stores the value in the child at
                        ' index.
                        Me.[BV_RT_TAXLITYPBER_Row](index, True).RT_TAXLISUD = value
                    End Set
                End Property

            End Class
        End Class
    End Class

End Namespace
