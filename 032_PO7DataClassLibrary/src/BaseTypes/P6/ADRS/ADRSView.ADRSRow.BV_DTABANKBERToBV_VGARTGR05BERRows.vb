' Gives each ADRSRow typed access to six child tables, whose rows link back to it by holding its
' PKEY in their REFPKEY column. Each child table has a Row accessor and a Rows accessor. The Row
' accessor finds the linked rows through an index on REFPKEY and returns one by position, or, when
' asked, first appends linked rows until that position exists; the Rows accessor returns all
' linked rows. The per-field ...El properties are built on the Row accessors: their getters never
' create rows and return Nothing for a missing one, while their setters create rows first.
' BV_POSTARTIDBER can also be looked up by an IDDB value, through a second index on REFPKEY and
' IDDB together. PKEY should hold its final value before any child is created, since each new
' child copies it into REFPKEY.
Imports System.Security
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Interrogate
Imports ObroFen.Data.SelectionCriteria

Namespace BaseTypes.P6.ADRS


    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class ADRSTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class ADRSRow
                Inherits ObroFen.Data.ModelRow

#Region " *** BV_DTABANKBER Rows ***"

                ''' <summary>Get 0-based indexed BV_DTABANKBER row (opt. ensure row exists)</summary>
                ''' <param name="rowIndex">0-based Index</param>
                ''' <param name="ensureRow"></param>
                ''' <returns></returns>
                Public ReadOnly Property BV_DTABANKBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow
                    Get
                        ' Fetches the child table registered under the name "BV_DTABANKBER" and
                        ' casts it to its typed form. The Rows accessor and every DTA field
                        ' property below reach the table through this same call, so they all work
                        ' on one table.
                        Dim bV_DTABANKBERTable As BV_DTABANKBERView.BV_DTABANKBERTable = CType(GetSafeChildTableProperties("BV_DTABANKBER"), BV_DTABANKBERView.BV_DTABANKBERTable)
                        ' Asks the table's REFPKEY index for the rows whose REFPKEY equals this
                        ' row's PKEY. rowIndex counts positions in this collection; it does not
                        ' look up IDX values.
                        Dim bV_DTABANKBERIndex As ModelRowCollection = CType(bV_DTABANKBERTable, ModelRowContainer).IndexContainer.GetIndex(bV_DTABANKBERTable.REFPKEYColumn).Rows(PKEY)
                        Dim row As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow
                        ' An in-range position returns the existing row untouched. A negative
                        ' rowIndex also passes this test, because Count cannot be below zero, and
                        ' is handed straight to the collection's indexer.
                        If bV_DTABANKBERIndex.Count > rowIndex Then
                            row = CType(bV_DTABANKBERIndex(rowIndex), BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow)
                        ElseIf ensureRow Then
                            ' Appends linked rows until position rowIndex exists. With 2 linked
                            ' rows and rowIndex 4, it adds rows with IDX 2, 3 and 4 and returns
                            ' the last one. Count is re-read on every pass, so the loop ends only
                            ' because each AddRow makes the new row appear in bV_DTABANKBERIndex.
                            Do
                                ' The new row gets its keys before AddRow, so it enters the table
                                ' already linked to this parent.
                                row = CType(bV_DTABANKBERTable.NewRow(), BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow)
                                ' A fresh GUID in format "N" (32 hex digits, no hyphens) gives
                                ' each created child its own key.
                                row.PKEY = Guid.NewGuid().ToString("N")
                                ' Setting REFPKEY to the parent's PKEY is what puts the row into
                                ' the REFPKEY lookup above, so the loop test counts it.
                                row.REFPKEY = PKEY
                                ' IDX takes the number of linked rows present before this add: 0
                                ' for a parent's first child, 1 for the second, and so on.
                                row.IDX = bV_DTABANKBERIndex.Count
                                CType(bV_DTABANKBERTable, ObroFen.Data.ModelTable).AddRow(row)
                            Loop While bV_DTABANKBERIndex.Count <= rowIndex
                        Else
                            ' The position is out of range and creation was not requested. The
                            ' ...El getters turn this Nothing into a Nothing result.
                            row = Nothing
                        End If
                        ' This is an existing row, the last row built by the loop, or Nothing.
                        Return row
                    End Get
                End Property

                ''' <summary>All BV_DTABANKBER rows of this row</summary>
                Public ReadOnly Property BV_DTABANKBER_Rows As IEnumerable(Of BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow)
                    Get
                        ' Uses the same child table and REFPKEY lookup as BV_DTABANKBER_Row, so
                        ' items come in the same order the positional accessor counts. Reading
                        ' this property never adds rows.
                        Dim bV_DTABANKBERTable As BV_DTABANKBERView.BV_DTABANKBERTable = CType(GetSafeChildTableProperties("BV_DTABANKBER"), BV_DTABANKBERView.BV_DTABANKBERTable)
                        ' AsEnumerable(Of ...) exposes each linked row as the typed BV_DTABANKBER
                        ' row class.
                        Return CType(bV_DTABANKBERTable, ModelRowContainer).IndexContainer.GetIndex(bV_DTABANKBERTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow)()
                    End Get
                End Property

                ''' <summary>Get 0-based indexed DTABANKBEZ (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property DTABANKBEZEl(index As Integer) As String
                    Get
                        ' Passes ensureRow False, so reading a field never adds child rows. An
                        ' index past the last linked row gives Nothing instead of failing.
                        Dim element As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = BV_DTABANKBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.DTABANKBEZ
                        End If
                        ' Callers cannot tell this result apart from an existing row whose
                        ' DTABANKBEZ is Nothing.
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Passes ensureRow True. Assigning at index 3 on a row with one linked
                        ' child first appends rows at positions 1, 2 and 3; only the last gets the
                        ' value, and the rows in between carry just their keys and IDX. Assigning
                        ' Nothing still creates the rows.
                        BV_DTABANKBER_Row(index, True).DTABANKBEZ = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed DTABANKSTR (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property DTABANKSTREl(index As Integer) As String
                    Get
                        ' Like every field property here, this one calls BV_DTABANKBER_Row again.
                        ' Each field access therefore repeats the table fetch and the index query.
                        Dim element As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = BV_DTABANKBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.DTABANKSTR
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Values written at one index through DTABANKBEZEl, DTABANKSTREl and the
                        ' other DTA fields land in the same child row, because all of them resolve
                        ' the position through BV_DTABANKBER_Row.
                        BV_DTABANKBER_Row(index, True).DTABANKSTR = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed DTABANKORT (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property DTABANKORTEl(index As Integer) As String
                    Get
                        ' Example: on a row without children this returns Nothing. After
                        ' DTABANKORTEl(0) is set, one child with IDX 0 exists and this returns the
                        ' stored value.
                        Dim element As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = BV_DTABANKBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.DTABANKORT
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' When the row at this index already exists, only DTABANKORT changes; no
                        ' row is added.
                        BV_DTABANKBER_Row(index, True).DTABANKORT = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed DTABANKLAND (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property DTABANKLANDEl(index As Integer) As String
                    Get
                        ' Reads the DTABANKLAND column of the row at this position, with no
                        ' conversion.
                        Dim element As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = BV_DTABANKBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.DTABANKLAND
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' The setter does not check index. A negative value skips creation and
                        ' goes to the collection indexer, as in BV_DTABANKBER_Row.
                        BV_DTABANKBER_Row(index, True).DTABANKLAND = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed DTABANKBLZ (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property DTABANKBLZEl(index As Integer) As String
                    Get
                        ' This table has no IDDB-keyed overloads in this class, so position is the
                        ' only way to pick its row.
                        Dim element As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = BV_DTABANKBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.DTABANKBLZ
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' The value is stored as given, with no format or length check here.
                        BV_DTABANKBER_Row(index, True).DTABANKBLZ = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed DTABANKKTONR (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property DTABANKKTONREl(index As Integer) As String
                    Get
                        ' Same missing-row rule as the other DTA getters: no row at index gives
                        ' Nothing.
                        Dim element As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = BV_DTABANKBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.DTABANKKTONR
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Creates rows up to index if needed, then sets DTABANKKTONR on the row at
                        ' that position.
                        BV_DTABANKBER_Row(index, True).DTABANKKTONR = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed DTABANKWSL (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property DTABANKWSLEl(index As Integer) As String
                    Get
                        ' Reads DTABANKWSL from the row at index without creating one.
                        Dim element As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = BV_DTABANKBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.DTABANKWSL
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Writing here and reading DTABANKWSLEl at the same index later touch the
                        ' same row, provided no rows have been inserted before it.
                        BV_DTABANKBER_Row(index, True).DTABANKWSL = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed DTAZAHLART (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property DTAZAHLARTEl(index As Integer) As String
                    Get
                        ' Returns the DTAZAHLART string of the positional row, or Nothing when the
                        ' parent has too few linked rows.
                        Dim element As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = BV_DTABANKBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.DTAZAHLART
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' On a parent with no children, DTAZAHLARTEl(2) = value creates three rows
                        ' with IDX 0, 1 and 2, and sets DTAZAHLART only on the row with IDX 2.
                        BV_DTABANKBER_Row(index, True).DTAZAHLART = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed DTAWEISUNG (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property DTAWEISUNGEl(index As Integer) As String
                    Get
                        ' Read-only path: no rows are created for DTAWEISUNG.
                        Dim element As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = BV_DTABANKBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.DTAWEISUNG
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Sets DTAWEISUNG after ensuring the row at index exists.
                        BV_DTABANKBER_Row(index, True).DTAWEISUNG = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed DTAKOSTVER (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property DTAKOSTVEREl(index As Integer) As String
                    Get
                        ' Returns DTAKOSTVER of the row at index, or Nothing.
                        Dim element As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = BV_DTABANKBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.DTAKOSTVER
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Shares the row at index with all other DTA field setters.
                        BV_DTABANKBER_Row(index, True).DTAKOSTVER = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed DTAMNDNR (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property DTAMNDNREl(index As Integer) As String
                    Get
                        ' Reads DTAMNDNR through the positional lookup, creating nothing.
                        Dim element As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = BV_DTABANKBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.DTAMNDNR
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Creates missing rows, then stores DTAMNDNR on the row at index.
                        BV_DTABANKBER_Row(index, True).DTAMNDNR = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed DTAMNDDT (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property DTAMNDDTEl(index As Integer) As String
                    Get
                        ' DTAMNDDT is typed as String here, so any date held in it is neither
                        ' parsed nor checked by this accessor.
                        Dim element As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow = BV_DTABANKBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.DTAMNDDT
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Stores the string as given on the ensured row at index.
                        BV_DTABANKBER_Row(index, True).DTAMNDDT = value
                    End Set
                End Property

#End Region ' BV_DTABANKBER Rows

#Region " *** BV_KALANDBER    Rows ***"

                ''' <summary>Get 0-based indexed BV_KALANDBER row (opt. ensure row exists)</summary>
                ''' <param name="rowIndex">0-based Index</param>
                ''' <param name="ensureRow"></param>
                ''' <returns></returns>
                Public ReadOnly Property BV_KALANDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow
                    Get
                        ' Same position and creation rules as BV_DTABANKBER_Row, applied to the
                        ' child table registered as "BV_KALANDBER". Only this accessor and
                        ' BV_KALANDBER_Rows reach that table in this class; it has no field
                        ' properties here.
                        Dim bV_KALANDBERTable As BV_KALANDBERView.BV_KALANDBERTable = CType(GetSafeChildTableProperties("BV_KALANDBER"), BV_KALANDBERView.BV_KALANDBERTable)
                        ' The lookup counts only rows linked to this parent; rows of other parents
                        ' in the same table are not included.
                        Dim bV_KALANDBERIndex As ModelRowCollection = CType(bV_KALANDBERTable, ModelRowContainer).IndexContainer.GetIndex(bV_KALANDBERTable.REFPKEYColumn).Rows(PKEY)
                        Dim row As BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow
                        ' With no linked rows, BV_KALANDBER_Row(0) returns Nothing, while
                        ' BV_KALANDBER_Row(0, True) creates one row with IDX 0 and returns it.
                        If bV_KALANDBERIndex.Count > rowIndex Then
                            row = CType(bV_KALANDBERIndex(rowIndex), BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow)
                        ElseIf ensureRow Then
                            ' The body runs at least once, which matches the branch: it is only
                            ' reached when Count is at most rowIndex, so at least one row is
                            ' missing.
                            Do
                                row = CType(bV_KALANDBERTable.NewRow(), BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow)
                                ' Each created row gets its own GUID key in "N" format.
                                row.PKEY = Guid.NewGuid().ToString("N")
                                row.REFPKEY = PKEY
                                ' IDX records the row's position among this parent's BV_KALANDBER
                                ' children at the moment it is created.
                                row.IDX = bV_KALANDBERIndex.Count
                                ' After AddRow the row appears in bV_KALANDBERIndex, and the loop
                                ' test below depends on that.
                                CType(bV_KALANDBERTable, ObroFen.Data.ModelTable).AddRow(row)
                            Loop While bV_KALANDBERIndex.Count <= rowIndex
                        Else
                            ' Nothing is returned when the position is out of range and ensureRow
                            ' is False.
                            row = Nothing
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary><see cref="KALABERSPR"/> </summary>
                Public ReadOnly Property BV_KALANDBER_Rows As IEnumerable(Of BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow)
                    Get
                        Dim bV_KALANDBERTable As BV_KALANDBERView.BV_KALANDBERTable = CType(GetSafeChildTableProperties("BV_KALANDBER"), BV_KALANDBERView.BV_KALANDBERTable)
                        ' Yields this parent's BV_KALANDBER rows in index order, typed; it never
                        ' creates rows.
                        Return CType(bV_KALANDBERTable, ModelRowContainer).IndexContainer.GetIndex(bV_KALANDBERTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow)()
                    End Get
                End Property

#End Region ' BV_KALANDBER    Rows

#Region " *** BV_P22ADRSBER   Rows ***"

                ''' <summary>Get 0-based indexed BV_P22ADRSBER row (opt. ensure row exists)</summary>
                ''' <param name="rowIndex">0-based Index</param>
                ''' <param name="ensureRow"></param>
                ''' <returns></returns>
                Public ReadOnly Property BV_P22ADRSBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_P22ADRSBERView.BV_P22ADRSBERTable.BV_P22ADRSBERRow
                    Get
                        ' Looks up the child table registered as "BV_P22ADRSBER"; P22ADRSEl and
                        ' P22ANSVOREl both go through this accessor.
                        Dim bV_P22ADRSBERTable As BV_P22ADRSBERView.BV_P22ADRSBERTable = CType(GetSafeChildTableProperties("BV_P22ADRSBER"), BV_P22ADRSBERView.BV_P22ADRSBERTable)
                        ' Only rows whose REFPKEY equals this row's PKEY are in the collection, so
                        ' rowIndex 0 means this parent's first P22 child.
                        Dim bV_P22ADRSBERIndex As ModelRowCollection = CType(bV_P22ADRSBERTable, ModelRowContainer).IndexContainer.GetIndex(bV_P22ADRSBERTable.REFPKEYColumn).Rows(PKEY)
                        Dim row As BV_P22ADRSBERView.BV_P22ADRSBERTable.BV_P22ADRSBERRow
                        ' In range: the existing row at that position is returned and nothing is
                        ' added.
                        If bV_P22ADRSBERIndex.Count > rowIndex Then
                            row = CType(bV_P22ADRSBERIndex(rowIndex), BV_P22ADRSBERView.BV_P22ADRSBERTable.BV_P22ADRSBERRow)
                        ElseIf ensureRow Then
                            ' Appends linked rows one at a time until position rowIndex exists;
                            ' the returned row is the last one added.
                            Do
                                row = CType(bV_P22ADRSBERTable.NewRow(), BV_P22ADRSBERView.BV_P22ADRSBERTable.BV_P22ADRSBERRow)
                                row.PKEY = Guid.NewGuid().ToString("N")
                                ' REFPKEY links the new row to this parent, so it joins the lookup
                                ' used by the loop test.
                                row.REFPKEY = PKEY
                                ' IDX is set from the count before the add, numbering new rows 0,
                                ' 1, 2… after the existing ones.
                                row.IDX = bV_P22ADRSBERIndex.Count
                                CType(bV_P22ADRSBERTable, ObroFen.Data.ModelTable).AddRow(row)
                            Loop While bV_P22ADRSBERIndex.Count <= rowIndex
                        Else
                            ' No creation requested and no row at this position, so the result is
                            ' Nothing.
                            row = Nothing
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary><see cref="P22ADRSSPR"/> </summary>
                Public ReadOnly Property BV_P22ADRSBER_Rows As IEnumerable(Of BV_P22ADRSBERView.BV_P22ADRSBERTable.BV_P22ADRSBERRow)
                    Get
                        Dim bV_P22ADRSBERTable As BV_P22ADRSBERView.BV_P22ADRSBERTable = CType(GetSafeChildTableProperties("BV_P22ADRSBER"), BV_P22ADRSBERView.BV_P22ADRSBERTable)
                        ' Exposes every P22 child of this row as a typed sequence, in the order
                        ' the positional accessor uses.
                        Return CType(bV_P22ADRSBERTable, ModelRowContainer).IndexContainer.GetIndex(bV_P22ADRSBERTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_P22ADRSBERView.BV_P22ADRSBERTable.BV_P22ADRSBERRow)()
                    End Get
                End Property


                ''' <summary>Get 0-based indexed P22ADRS (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property P22ADRSEl(index As Integer) As String
                    Get
                        ' Passes ensureRow False, so this getter cannot grow the child table.
                        Dim element As BV_P22ADRSBERView.BV_P22ADRSBERTable.BV_P22ADRSBERRow = BV_P22ADRSBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.P22ADRS
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Sets P22ADRS on the row at index, creating rows up to it first.
                        ' P22ANSVOREl at the same index writes to that same row.
                        BV_P22ADRSBER_Row(index, True).P22ADRS = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed P22ANSVOR (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property P22ANSVOREl(index As Integer) As String
                    Get
                        ' Returns P22ANSVOR of the row at index, or Nothing when it does not
                        ' exist.
                        Dim element As BV_P22ADRSBERView.BV_P22ADRSBERTable.BV_P22ADRSBERRow = BV_P22ADRSBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.P22ANSVOR
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Creates rows up to index if needed, then sets P22ANSVOR.
                        BV_P22ADRSBER_Row(index, True).P22ANSVOR = value
                    End Set
                End Property

#End Region ' BV_P22ADRSBER   Rows

#Region " *** BV_P23UIDBER    Rows ***"

                ''' <summary>Get 0-based indexed BV_P23UIDBER row (opt. ensure row exists)</summary>
                ''' <param name="rowIndex">0-based Index</param>
                ''' <param name="ensureRow"></param>
                ''' <returns></returns>
                Public ReadOnly Property BV_P23UIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_P23UIDBERView.BV_P23UIDBERTable.BV_P23UIDBERRow
                    Get
                        ' Looks up the child table registered as "BV_P23UIDBER" for the P23 field
                        ' properties below.
                        Dim bV_P23UIDBERTable As BV_P23UIDBERView.BV_P23UIDBERTable = CType(GetSafeChildTableProperties("BV_P23UIDBER"), BV_P23UIDBERView.BV_P23UIDBERTable)
                        ' Filters that table down to this parent's rows through its REFPKEY index.
                        Dim bV_P23UIDBERIndex As ModelRowCollection = CType(bV_P23UIDBERTable, ModelRowContainer).IndexContainer.GetIndex(bV_P23UIDBERTable.REFPKEYColumn).Rows(PKEY)
                        Dim row As BV_P23UIDBERView.BV_P23UIDBERTable.BV_P23UIDBERRow
                        ' An in-range rowIndex returns the existing row.
                        If bV_P23UIDBERIndex.Count > rowIndex Then
                            row = CType(bV_P23UIDBERIndex(rowIndex), BV_P23UIDBERView.BV_P23UIDBERTable.BV_P23UIDBERRow)
                        ElseIf ensureRow Then
                            ' Keeps adding linked rows until Count exceeds rowIndex. For rowIndex
                            ' 1 on an empty set, two rows are created (IDX 0 and 1) and the second
                            ' is returned.
                            Do
                                row = CType(bV_P23UIDBERTable.NewRow(), BV_P23UIDBERView.BV_P23UIDBERTable.BV_P23UIDBERRow)
                                row.PKEY = Guid.NewGuid().ToString("N")
                                ' Links the new row to this parent so it is counted by
                                ' bV_P23UIDBERIndex.
                                row.REFPKEY = PKEY
                                row.IDX = bV_P23UIDBERIndex.Count
                                CType(bV_P23UIDBERTable, ObroFen.Data.ModelTable).AddRow(row)
                            Loop While bV_P23UIDBERIndex.Count <= rowIndex
                        Else
                            ' Nothing for an out-of-range position when creation is off.
                            row = Nothing
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary><see cref="P23US"/> </summary>
                Public ReadOnly Property BV_P23UIDBER_Rows As IEnumerable(Of BV_P23UIDBERView.BV_P23UIDBERTable.BV_P23UIDBERRow)
                    Get
                        Dim bV_P23UIDBERTable As BV_P23UIDBERView.BV_P23UIDBERTable = CType(GetSafeChildTableProperties("BV_P23UIDBER"), BV_P23UIDBERView.BV_P23UIDBERTable)
                        ' All P23 children of this parent, typed, without creating rows.
                        Return CType(bV_P23UIDBERTable, ModelRowContainer).IndexContainer.GetIndex(bV_P23UIDBERTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_P23UIDBERView.BV_P23UIDBERTable.BV_P23UIDBERRow)()
                    End Get
                End Property

                ''' <summary>Get 0-based indexed P23U (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property P23UEl(index As Integer) As String
                    Get
                        ' Reads P23U without creating rows; Nothing when the position is empty.
                        Dim element As BV_P23UIDBERView.BV_P23UIDBERTable.BV_P23UIDBERRow = BV_P23UIDBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.P23U
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Ensures the row exists, then sets P23U. P23BANREDEEl and P23BABREDEEl at
                        ' the same index share this row.
                        BV_P23UIDBER_Row(index, True).P23U = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed P23BANREDE (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property P23BANREDEEl(index As Integer) As String
                    Get
                        ' Returns P23BANREDE from the row at index, or Nothing.
                        Dim element As BV_P23UIDBERView.BV_P23UIDBERTable.BV_P23UIDBERRow = BV_P23UIDBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.P23BANREDE
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Creates missing rows up to index before storing P23BANREDE.
                        BV_P23UIDBER_Row(index, True).P23BANREDE = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed P23BABREDE (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property P23BABREDEEl(index As Integer) As String
                    Get
                        ' Returns P23BABREDE from the row at index, or Nothing.
                        Dim element As BV_P23UIDBERView.BV_P23UIDBERTable.BV_P23UIDBERRow = BV_P23UIDBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.P23BABREDE
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Creates missing rows up to index before storing P23BABREDE.
                        BV_P23UIDBER_Row(index, True).P23BABREDE = value
                    End Set
                End Property

#End Region ' BV_P23UIDBER    Rows

#Region " *** BV_POSTARTIDBER Rows ***"

                ''' <summary>Get 0-based indexed BV_POSTARTIDBER row (opt. ensure row exists)</summary>
                ''' <param name="rowIndex">0-based Index</param>
                ''' <param name="ensureRow"></param>
                ''' <returns></returns>
                Public ReadOnly Property BV_POSTARTIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow
                    Get
                        ' Positional lookup over the child table registered as "BV_POSTARTIDBER".
                        ' Unlike the id overload below, it counts all of this parent's rows,
                        ' whatever their IDDB.
                        Dim bV_POSTARTIDBERTable As BV_POSTARTIDBERView.BV_POSTARTIDBERTable = CType(GetSafeChildTableProperties("BV_POSTARTIDBER"), BV_POSTARTIDBERView.BV_POSTARTIDBERTable)
                        ' Uses the REFPKEY-only index, so rows with different IDDB values are
                        ' mixed in one positional sequence.
                        Dim bV_POSTARTIDBERIndex As ModelRowCollection = CType(bV_POSTARTIDBERTable, ModelRowContainer).IndexContainer.GetIndex(bV_POSTARTIDBERTable.REFPKEYColumn).Rows(PKEY)
                        Dim row As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow
                        ' In range: the existing row at that position is returned, whatever its
                        ' IDDB.
                        If bV_POSTARTIDBERIndex.Count > rowIndex Then
                            row = CType(bV_POSTARTIDBERIndex(rowIndex), BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)
                        ElseIf ensureRow Then
                            ' Rows created here get no IDDB value. They can be reached by id only
                            ' after IDDB is set, for example through the POSTARTId setter.
                            Do
                                row = CType(bV_POSTARTIDBERTable.NewRow(), BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)
                                row.PKEY = Guid.NewGuid().ToString("N")
                                row.REFPKEY = PKEY
                                ' IDX counts all of this parent's BV_POSTARTIDBER rows present
                                ' before the add.
                                row.IDX = bV_POSTARTIDBERIndex.Count
                                CType(bV_POSTARTIDBERTable, ObroFen.Data.ModelTable).AddRow(row)
                            Loop While bV_POSTARTIDBERIndex.Count <= rowIndex
                        Else
                            ' Out of range with ensureRow False gives Nothing.
                            row = Nothing
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>Get ID_DB indexed BV_POSTARTIDBER row (opt. ensure row exists, opt. skip existing rows)</summary>
                ''' <param name="id">Index</param>
                ''' <param name="ensureRow"></param>
                ''' <param name="skipRows"></param>
                ''' <returns></returns>
                Public ReadOnly Property BV_POSTARTIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow
                    Get
                        ' Looks up the same child table as the positional overload; only the index
                        ' used below differs.
                        Dim bV_POSTARTIDBERTable As BV_POSTARTIDBERView.BV_POSTARTIDBERTable = CType(GetSafeChildTableProperties("BV_POSTARTIDBER"), BV_POSTARTIDBERView.BV_POSTARTIDBERTable)
                        ' Uses a second index keyed on REFPKEY and IDDB together, so the
                        ' collection holds only this parent's rows whose IDDB equals id. skipRows
                        ' counts within that narrower set.
                        Dim bV_POSTARTIDBERIndex As ModelRowCollection = CType(bV_POSTARTIDBERTable, ModelRowContainer).IndexContainer.GetIndex(bV_POSTARTIDBERTable.REFPKEYColumn, bV_POSTARTIDBERTable.IDDBColumn).Rows(PKEY, id)
                        Dim row As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow
                        ' skipRows picks the occurrence of id: 0 is the first matching row, 1 the
                        ' second. With two rows carrying id and skipRows 2, a read gives Nothing
                        ' and an ensured call adds one more row.
                        If bV_POSTARTIDBERIndex.Count > skipRows Then
                            row = CType(bV_POSTARTIDBERIndex(skipRows), BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)
                        ElseIf ensureRow Then
                            ' Adds rows carrying this id until occurrence skipRows exists, and
                            ' returns the last one added.
                            Do
                                row = CType(bV_POSTARTIDBERTable.NewRow(), BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)
                                row.PKEY = Guid.NewGuid().ToString("N")
                                row.REFPKEY = PKEY
                                ' Here IDX counts only rows that share this id. A parent with
                                ' three children, none carrying id, gets a new child with IDX 0.
                                row.IDX = bV_POSTARTIDBERIndex.Count
                                ' IDDB is set before AddRow so the row enters the REFPKEY+IDDB
                                ' collection and raises its Count; without it, the loop condition
                                ' would never become false.
                                row.IDDB = id
                                CType(bV_POSTARTIDBERTable, ObroFen.Data.ModelTable).AddRow(row)
                            Loop While bV_POSTARTIDBERIndex.Count <= skipRows
                        Else
                            ' No matching occurrence and no creation requested, so the result is
                            ' Nothing.
                            row = Nothing
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary><see cref="POSTARTID"/> </summary>
                Public ReadOnly Property BV_POSTARTIDBER_Rows As IEnumerable(Of BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)
                    Get
                        Dim bV_POSTARTIDBERTable As BV_POSTARTIDBERView.BV_POSTARTIDBERTable = CType(GetSafeChildTableProperties("BV_POSTARTIDBER"), BV_POSTARTIDBERView.BV_POSTARTIDBERTable)
                        ' All of this parent's BV_POSTARTIDBER rows, for every IDDB value, in
                        ' positional order.
                        Return CType(bV_POSTARTIDBERTable, ModelRowContainer).IndexContainer.GetIndex(bV_POSTARTIDBERTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)()
                    End Get
                End Property

                ''' <summary><see cref="POSTARTID"/> indexed by "ID_DB"</summary>
                Public ReadOnly Property BV_POSTARTIDBER_Rows(id As String) As IEnumerable(Of BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)
                    Get
                        Dim bV_POSTARTIDBERTable As BV_POSTARTIDBERView.BV_POSTARTIDBERTable = CType(GetSafeChildTableProperties("BV_POSTARTIDBER"), BV_POSTARTIDBERView.BV_POSTARTIDBERTable)
                        ' Only this parent's rows whose IDDB equals id, taken from the composite
                        ' index the id-keyed Row accessor uses.
                        Return CType(bV_POSTARTIDBERTable, ModelRowContainer).IndexContainer.GetIndex(bV_POSTARTIDBERTable.REFPKEYColumn, bV_POSTARTIDBERTable.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)()
                    End Get
                End Property

                ''' <summary><see cref="POSTARTID"/> indexed by index</summary>
                Public Property POSTARTId(index As Integer) As String
                    Get
                        ' ?. turns a missing row into Nothing, so reading the id at a position
                        ' never creates rows.
                        Return BV_POSTARTIDBER_Row(index, False)?.IDDB
                    End Get
                    Set(value As String)
                        ' Creates rows up to this position like the other positional setters, then
                        ' overwrites IDDB of that row only. Rows added along the way get no IDDB
                        ' from this call.
                        BV_POSTARTIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary><see cref="POSTARTID.POSTART"/> </summary>
                Public Property POSTARTEl(id As String, Optional skipRows As Integer = 0) As String
                    Get
                        ' Selects by id and occurrence, not by position. One row can therefore be
                        ' reached both as POSTARTEl(id, n) and as POSTARTEl(index).
                        Dim element As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow = BV_POSTARTIDBER_Row(id, False, skipRows)
                        If element IsNot Nothing Then
                            Return element.POSTART
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' If fewer than skipRows + 1 rows carry id, the setter creates the missing
                        ' ones with IDDB = id and sets POSTART on the last.
                        BV_POSTARTIDBER_Row(id, True, skipRows).POSTART = value
                    End Set
                End Property

                ''' <summary><see cref="POSTARTID.POSTART"/> indexed by index</summary>
                Public Property POSTARTEl(index As Integer) As String
                    Get
                        ' Positional form: ignores IDDB and counts among all of this parent's
                        ' BV_POSTARTIDBER rows. In VB, an Integer argument binds to this overload
                        ' and a String to the id-keyed one.
                        Dim element As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow = BV_POSTARTIDBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.POSTART
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Rows created through this path get no IDDB, so they are not found by the
                        ' id-keyed POSTARTEl until an id is assigned.
                        BV_POSTARTIDBER_Row(index, True).POSTART = value
                    End Set
                End Property

                ''' <summary><see cref="POSTARTID.ANSVOR"/> </summary>
                Public Property ANSVOREl(id As String, Optional skipRows As Integer = 0) As String
                    Get
                        ' Reads ANSVOR from the same row that POSTARTEl(id, skipRows) addresses
                        ' with equal arguments.
                        Dim element As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow = BV_POSTARTIDBER_Row(id, False, skipRows)
                        If element IsNot Nothing Then
                            Return element.ANSVOR
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Writes ANSVOR on the matching occurrence of id, creating id-tagged rows
                        ' first when too few exist.
                        BV_POSTARTIDBER_Row(id, True, skipRows).ANSVOR = value
                    End Set
                End Property

                ''' <summary><see cref="POSTARTID.ANSVOR"/> indexed by index</summary>
                Public Property ANSVOREl(index As Integer) As String
                    Get
                        ' Positional read of ANSVOR over all of this parent's rows; never creates
                        ' rows.
                        Dim element As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow = BV_POSTARTIDBER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.ANSVOR
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Creates rows without IDDB up to index if needed, then sets ANSVOR on the
                        ' row at that position.
                        BV_POSTARTIDBER_Row(index, True).ANSVOR = value
                    End Set
                End Property

#End Region ' BV_POSTARTIDBER Rows

#Region " *** BV_VGARTGR05BER Rows ***"

                ''' <summary>Get 0-based indexed BV_VGARTGR05BER row (opt. ensure row exists)</summary>
                ''' <param name="rowIndex">0-based Index</param>
                ''' <param name="ensureRow"></param>
                ''' <returns></returns>
                Public ReadOnly Property BV_VGARTGR05BER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow
                    Get
                        ' Looks up the child table registered as "BV_VGARTGR05BER" for the four
                        ' field properties below; the position rules match the other positional
                        ' accessors.
                        Dim bV_VGARTGR05BERTable As BV_VGARTGR05BERView.BV_VGARTGR05BERTable = CType(GetSafeChildTableProperties("BV_VGARTGR05BER"), BV_VGARTGR05BERView.BV_VGARTGR05BERTable)
                        ' Narrows the table to rows whose REFPKEY equals this row's PKEY.
                        Dim bV_VGARTGR05BERIndex As ModelRowCollection = CType(bV_VGARTGR05BERTable, ModelRowContainer).IndexContainer.GetIndex(bV_VGARTGR05BERTable.REFPKEYColumn).Rows(PKEY)
                        Dim row As BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow
                        ' An existing row at rowIndex is returned as is.
                        If bV_VGARTGR05BERIndex.Count > rowIndex Then
                            row = CType(bV_VGARTGR05BERIndex(rowIndex), BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow)
                        ElseIf ensureRow Then
                            Do
                                ' The loop runs once per missing position: rowIndex 3 with one
                                ' existing row adds three rows.
                                row = CType(bV_VGARTGR05BERTable.NewRow(), BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow)
                                row.PKEY = Guid.NewGuid().ToString("N")
                                row.REFPKEY = PKEY
                                ' The new rows get IDX 1, 2 and 3 in that example, following the
                                ' existing row's position 0.
                                row.IDX = bV_VGARTGR05BERIndex.Count
                                CType(bV_VGARTGR05BERTable, ObroFen.Data.ModelTable).AddRow(row)
                            Loop While bV_VGARTGR05BERIndex.Count <= rowIndex
                        Else
                            ' No row and no creation requested: Nothing.
                            row = Nothing
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary><see cref="VGARTGR05"/> </summary>
                Public ReadOnly Property BV_VGARTGR05BER_Rows As IEnumerable(Of BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow)
                    Get
                        Dim bV_VGARTGR05BERTable As BV_VGARTGR05BERView.BV_VGARTGR05BERTable = CType(GetSafeChildTableProperties("BV_VGARTGR05BER"), BV_VGARTGR05BERView.BV_VGARTGR05BERTable)
                        ' Typed sequence of this parent's VGARTGR05 children; reading it adds
                        ' nothing.
                        Return CType(bV_VGARTGR05BERTable, ModelRowContainer).IndexContainer.GetIndex(bV_VGARTGR05BERTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow)()
                    End Get
                End Property

                ''' <summary>Get 0-based indexed VGARTGR05 (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property VGARTGR05El(index As Integer) As String
                    Get
                        ' Reads VGARTGR05 at index without creating rows.
                        Dim element As BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow = BV_VGARTGR05BER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.VGARTGR05
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Creates rows up to index, then sets VGARTGR05; ABRCDEl, PREISNLEl and
                        ' HINWEl at the same index share that row.
                        BV_VGARTGR05BER_Row(index, True).VGARTGR05 = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed ABRCD (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property ABRCDEl(index As Integer) As String
                    Get
                        ' Returns ABRCD of the positional row, or Nothing when absent.
                        Dim element As BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow = BV_VGARTGR05BER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.ABRCD
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Stores ABRCD on the ensured row at index.
                        BV_VGARTGR05BER_Row(index, True).ABRCD = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed PREISNL (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property PREISNLEl(index As Integer) As String
                    Get
                        ' PREISNL is kept as a String here, so no numeric parsing happens in this
                        ' accessor.
                        Dim element As BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow = BV_VGARTGR05BER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.PREISNL
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Writes the string unchanged after ensuring the row exists.
                        BV_VGARTGR05BER_Row(index, True).PREISNL = value
                    End Set
                End Property

                ''' <summary>Get 0-based indexed HINW (opt. ensure row exists)</summary>
                ''' <param name="index">0-based Index</param>
                ''' <returns></returns>
                Public Property HINWEl(index As Integer) As String
                    Get
                        ' Returns HINW of the row at index, or Nothing when the parent has too few
                        ' rows.
                        Dim element As BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow = BV_VGARTGR05BER_Row(index, False)
                        If element IsNot Nothing Then
                            Return element.HINW
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Creates missing rows up to index, then stores HINW on the last one.
                        BV_VGARTGR05BER_Row(index, True).HINW = value
                    End Set
                End Property

#End Region ' BV_VGARTGR05BER Rows


            End Class

        End Class

    End Class

End Namespace
