' Gives each ADRS row typed access to eleven child tables whose REFPKEY column holds this row's
' PKEY, each through the same three members. For each child kind, the _Row property fetches the
' child table by name, finds this row's children through that table's REFPKEY index and returns
' the one at a zero-based position, optionally appending rows until that position exists. The
' _Rows property returns the whole matching set, typed. The El property reads or writes the
' VALUEDB string of the child at a position through _Row: reads never add rows, while writes pass
' ensureRow True, so writing past the end grows the child list. Nothing is cached, so every call
' fetches the table and index again, and this row's PKEY must be set before use because it is both
' the lookup key and the REFPKEY stamped on new children.
Option Strict On
Option Explicit On
Option Infer On

Imports ObroFen.Data
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.ADRS

    Partial Public Class ADRSView
        Inherits Global.ObroFen.Data.Specialized.ModelView

        Partial Public Class ADRSTable
            Inherits Global.ObroFen.Data.Specialized.ModelTable

            Partial Public Class ADRSRow
                Inherits Global.ObroFen.Data.ModelRow

                #Region "HOCDBEZVGRBERView.HOCDBEZVGRBERTable.HOCDBEZVGRBERRow"

                ''' <summary>
                ''' Returns the HOCDBEZVGRBER child at zero-based position rowIndex among this row's
                ''' children. If there are not that many, it returns Nothing when ensureRow is
                ''' False, and when ensureRow is True it first appends blank children until the
                ''' position exists.
                ''' </summary>
                Public ReadOnly Property HOCDBEZVGRBER_Row( _
                      ByVal rowIndex As Integer _
                    , Optional ByVal ensureRow As Boolean = False) _
                    As HOCDBEZVGRBERView.HOCDBEZVGRBERTable.HOCDBEZVGRBERRow
                    Get
                        ' The child table is fetched by its name string and converted with CType,
                        ' which Option Strict requires for narrowing to the concrete table type; a
                        ' table of another type makes this cast fail at run time.
                        Dim t As HOCDBEZVGRBERView.HOCDBEZVGRBERTable _
                            = CType(Me.GetSafeChildTableProperties("HOCDBEZVGRBER"),  HOCDBEZVGRBERView.HOCDBEZVGRBERTable)
                        ' The REFPKEY index keyed by this row's PKEY yields only this row's
                        ' children, so rowIndex counts positions within that set, not within the
                        ' whole table.
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex( _
                            t.REFPKEYColumn).Rows(Me.PKEY)
                        ' Count is never below zero, so a negative rowIndex always takes this
                        ' branch and reaches the collection's indexer, never row creation.
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), HOCDBEZVGRBERView.HOCDBEZVGRBERTable.HOCDBEZVGRBERRow)
                        Else
                            ' Here Count is at most rowIndex, so at least one position is missing,
                            ' and a Do loop whose test follows the body fits: it always adds one
                            ' row before checking.
                            If ensureRow Then
                                Dim row As HOCDBEZVGRBERView.HOCDBEZVGRBERTable.HOCDBEZVGRBERRow
                                Do
                                    ' Each new child gets a fresh key from Guid.ToString("N"), 32
                                    ' hex digits with no hyphens, and is tied to this row through
                                    ' REFPKEY. Its IDX equals the count of children before it was
                                    ' added. Example: with 1 existing child and rowIndex 3, the
                                    ' loop adds children with IDX 1, 2 and 3 and stops once Count
                                    ' reaches 4.
                                    row = CType(t.NewRow(), HOCDBEZVGRBERView.HOCDBEZVGRBERTable.HOCDBEZVGRBERRow)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    row.IDX = rows.Count
                                    ' The exit test re-reads Count on the collection fetched
                                    ' before the loop, so the loop relies on AddRow making the new
                                    ' row appear in that same collection; otherwise Count would
                                    ' not grow.
                                    t.AddRow(row)
                                Loop Until rows.Count > rowIndex
                                ' The row returned is the last one created, whose IDX equals
                                ' rowIndex; on the filler rows before it, this code sets only
                                ' PKEY, REFPKEY and IDX.
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Returns all HOCDBEZVGRBER children of this row, typed, from the same REFPKEY
                ''' index that HOCDBEZVGRBER_Row uses; this property never creates rows.
                ''' </summary>
                Public ReadOnly Property HOCDBEZVGRBER_Rows() _
                    As IEnumerable(Of HOCDBEZVGRBERView.HOCDBEZVGRBERTable.HOCDBEZVGRBERRow)
                    Get
                        Dim t As HOCDBEZVGRBERView.HOCDBEZVGRBERTable _
                            = CType(Me.GetSafeChildTableProperties("HOCDBEZVGRBER"),  HOCDBEZVGRBERView.HOCDBEZVGRBERTable)
                        Return t.IndexContainer.GetIndex( _
                                    t.REFPKEYColumn).Rows(Me.PKEY) _
                                .AsEnumerable(Of HOCDBEZVGRBERView.HOCDBEZVGRBERTable.HOCDBEZVGRBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes the VALUEDB string of the HOCDBEZVGRBER child at position index,
                ''' so the child rows act like an indexed string list.
                ''' </summary>
                Public Property HOCDBEZVGREl(ByVal index As Integer) As String
                    Get
                        ' The read leaves ensureRow False, so reading past the end returns Nothing
                        ' and adds no rows.
                        Dim row As HOCDBEZVGRBERView.HOCDBEZVGRBERTable.HOCDBEZVGRBERRow = Me.HOCDBEZVGRBER_Row(index)
                        If Not row Is Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' The write passes ensureRow True, so _Row does not return Nothing here.
                        ' Assigning at position 2 when no children exist creates three children
                        ' and stores the value only in the last one. Writing Nothing still creates
                        ' the rows.
                        Me.HOCDBEZVGRBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                #End Region

                #Region "HOCDGR2BERView.HOCDGR2BERTable.HOCDGR2BERRow"

                ''' <summary>
                ''' Uses the same lookup-or-grow scheme as HOCDBEZVGRBER_Row, applied to the
                ''' HOCDGR2BER child table, and returns a HOCDGR2BER row.
                ''' </summary>
                Public ReadOnly Property HOCDGR2BER_Row( _
                      ByVal rowIndex As Integer _
                    , Optional ByVal ensureRow As Boolean = False) _
                    As HOCDGR2BERView.HOCDGR2BERTable.HOCDGR2BERRow
                    Get
                        Dim t As HOCDGR2BERView.HOCDGR2BERTable _
                            = CType(Me.GetSafeChildTableProperties("HOCDGR2BER"),  HOCDGR2BERView.HOCDGR2BERTable)
                        ' Only children whose REFPKEY equals this row's PKEY are counted, so
                        ' positions start at zero for each parent row, whatever other rows the
                        ' table holds.
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex( _
                            t.REFPKEYColumn).Rows(Me.PKEY)
                        ' Example: with 3 HOCDGR2BER children, rowIndex 0 to 2 returns an existing
                        ' child, while rowIndex 3 either triggers creation or yields Nothing.
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), HOCDGR2BERView.HOCDGR2BERTable.HOCDGR2BERRow)
                        Else
                            If ensureRow Then
                                Dim row As HOCDGR2BERView.HOCDGR2BERTable.HOCDGR2BERRow
                                Do
                                    row = CType(t.NewRow(), HOCDGR2BERView.HOCDGR2BERTable.HOCDGR2BERRow)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    row.IDX = rows.Count
                                    t.AddRow(row)
                                Loop Until rows.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Each call performs a fresh index lookup, so children added earlier through
                ''' HOCDGR2BER_Row or HOCDGR2El show up the next time this property is read.
                ''' </summary>
                Public ReadOnly Property HOCDGR2BER_Rows() _
                    As IEnumerable(Of HOCDGR2BERView.HOCDGR2BERTable.HOCDGR2BERRow)
                    Get
                        Dim t As HOCDGR2BERView.HOCDGR2BERTable _
                            = CType(Me.GetSafeChildTableProperties("HOCDGR2BER"),  HOCDGR2BERView.HOCDGR2BERTable)
                        Return t.IndexContainer.GetIndex( _
                                    t.REFPKEYColumn).Rows(Me.PKEY) _
                                .AsEnumerable(Of HOCDGR2BERView.HOCDGR2BERTable.HOCDGR2BERRow)
                    End Get
                End Property

                Public Property HOCDGR2El(ByVal index As Integer) As String
                    Get
                        Dim row As HOCDGR2BERView.HOCDGR2BERTable.HOCDGR2BERRow = Me.HOCDGR2BER_Row(index)
                        If Not row Is Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Setting HOCDGR2El(0) on a row with no HOCDGR2BER children creates
                        ' exactly one child with IDX 0 and stores the value in it; setting an
                        ' existing position only overwrites its VALUEDB.
                        Me.HOCDGR2BER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                #End Region

                #Region "HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow"

                ''' <summary>
                ''' HOCDGR3BER counterpart of HOCDBEZVGRBER_Row: returns the child at rowIndex,
                ''' returns Nothing when it is missing, or, with ensureRow True, appends children
                ''' until it exists.
                ''' </summary>
                Public ReadOnly Property HOCDGR3BER_Row( _
                      ByVal rowIndex As Integer _
                    , Optional ByVal ensureRow As Boolean = False) _
                    As HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow
                    Get
                        Dim t As HOCDGR3BERView.HOCDGR3BERTable _
                            = CType(Me.GetSafeChildTableProperties("HOCDGR3BER"),  HOCDGR3BERView.HOCDGR3BERTable)
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex( _
                            t.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow)
                        Else
                            If ensureRow Then
                                Dim row As HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow
                                Do
                                    row = CType(t.NewRow(), HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow)
                                    ' A new key is generated on each pass, so every filler row
                                    ' created in one call gets a distinct PKEY.
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    ' IDX is taken from Count before AddRow. With rowIndex 1 and
                                    ' no children, the first pass writes IDX 0 and the second
                                    ' writes IDX 1.
                                    row.IDX = rows.Count
                                    t.AddRow(row)
                                Loop Until rows.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                Public ReadOnly Property HOCDGR3BER_Rows() _
                    As IEnumerable(Of HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow)
                    Get
                        Dim t As HOCDGR3BERView.HOCDGR3BERTable _
                            = CType(Me.GetSafeChildTableProperties("HOCDGR3BER"),  HOCDGR3BERView.HOCDGR3BERTable)
                        Return t.IndexContainer.GetIndex( _
                                    t.REFPKEYColumn).Rows(Me.PKEY) _
                                .AsEnumerable(Of HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow)
                    End Get
                End Property

                Public Property HOCDGR3El(ByVal index As Integer) As String
                    Get
                        Dim row As HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow = Me.HOCDGR3BER_Row(index)
                        ' A missing HOCDGR3BER child and a child whose VALUEDB is Nothing both
                        ' read back as Nothing, so this getter cannot tell the two apart.
                        If Not row Is Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' The value goes straight into the returned row's VALUEDB; this code sets
                        ' no other column of a newly created child beyond PKEY, REFPKEY and IDX.
                        Me.HOCDGR3BER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                #End Region

                #Region "HOCDGR4BERView.HOCDGR4BERTable.HOCDGR4BERRow"

                ''' <summary>
                ''' Typed accessor for the HOCDGR4BER child at a position, sharing the creation
                ''' rules described for HOCDBEZVGRBER_Row.
                ''' </summary>
                Public ReadOnly Property HOCDGR4BER_Row( _
                      ByVal rowIndex As Integer _
                    , Optional ByVal ensureRow As Boolean = False) _
                    As HOCDGR4BERView.HOCDGR4BERTable.HOCDGR4BERRow
                    Get
                        Dim t As HOCDGR4BERView.HOCDGR4BERTable _
                            = CType(Me.GetSafeChildTableProperties("HOCDGR4BER"),  HOCDGR4BERView.HOCDGR4BERTable)
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex( _
                            t.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), HOCDGR4BERView.HOCDGR4BERTable.HOCDGR4BERRow)
                        Else
                            ' When ensureRow is False, no rows are touched, so plain reads leave
                            ' the HOCDGR4BER table unchanged.
                            If ensureRow Then
                                Dim row As HOCDGR4BERView.HOCDGR4BERTable.HOCDGR4BERRow
                                Do
                                    row = CType(t.NewRow(), HOCDGR4BERView.HOCDGR4BERTable.HOCDGR4BERRow)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    row.IDX = rows.Count
                                    ' After AddRow, the new child counts in the REFPKEY index
                                    ' under this row's PKEY, which is what raises Count and lets
                                    ' the loop stop.
                                    t.AddRow(row)
                                Loop Until rows.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Yields the HOCDGR4BER children in whatever order the index holds them; this code
                ''' applies no sort by IDX.
                ''' </summary>
                Public ReadOnly Property HOCDGR4BER_Rows() _
                    As IEnumerable(Of HOCDGR4BERView.HOCDGR4BERTable.HOCDGR4BERRow)
                    Get
                        Dim t As HOCDGR4BERView.HOCDGR4BERTable _
                            = CType(Me.GetSafeChildTableProperties("HOCDGR4BER"),  HOCDGR4BERView.HOCDGR4BERTable)
                        Return t.IndexContainer.GetIndex( _
                                    t.REFPKEYColumn).Rows(Me.PKEY) _
                                .AsEnumerable(Of HOCDGR4BERView.HOCDGR4BERTable.HOCDGR4BERRow)
                    End Get
                End Property

                Public Property HOCDGR4El(ByVal index As Integer) As String
                    Get
                        ' The index is passed through unchanged, so HOCDGR4El(n) reads the same
                        ' child as HOCDGR4BER_Row(n).
                        Dim row As HOCDGR4BERView.HOCDGR4BERTable.HOCDGR4BERRow = Me.HOCDGR4BER_Row(index)
                        If Not row Is Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.HOCDGR4BER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                #End Region

                #Region "HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow"

                ''' <summary>
                ''' Returns the HOCDGR5BER child of this row at rowIndex and creates missing
                ''' positions only when ensureRow is True, as the other _Row properties here do.
                ''' </summary>
                Public ReadOnly Property HOCDGR5BER_Row( _
                      ByVal rowIndex As Integer _
                    , Optional ByVal ensureRow As Boolean = False) _
                    As HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow
                    Get
                        Dim t As HOCDGR5BERView.HOCDGR5BERTable _
                            = CType(Me.GetSafeChildTableProperties("HOCDGR5BER"),  HOCDGR5BERView.HOCDGR5BERTable)
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex( _
                            t.REFPKEYColumn).Rows(Me.PKEY)
                        ' Example: rowIndex 0 on a row with no HOCDGR5BER children fails this test
                        ' because 0 > 0 is false, so the child is either created or Nothing is
                        ' returned.
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow)
                        Else
                            If ensureRow Then
                                Dim row As HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow
                                Do
                                    row = CType(t.NewRow(), HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    ' REFPKEY takes this row's PKEY, the same value the index
                                    ' lookup above used, so each new child joins the set being
                                    ' counted.
                                    row.REFPKEY = Me.PKEY
                                    row.IDX = rows.Count
                                    t.AddRow(row)
                                Loop Until rows.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                Public ReadOnly Property HOCDGR5BER_Rows() _
                    As IEnumerable(Of HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow)
                    Get
                        Dim t As HOCDGR5BERView.HOCDGR5BERTable _
                            = CType(Me.GetSafeChildTableProperties("HOCDGR5BER"),  HOCDGR5BERView.HOCDGR5BERTable)
                        Return t.IndexContainer.GetIndex( _
                                    t.REFPKEYColumn).Rows(Me.PKEY) _
                                .AsEnumerable(Of HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Indexed string view over the VALUEDB column of this row's HOCDGR5BER children:
                ''' reads never create children, writes create any that are missing.
                ''' </summary>
                Public Property HOCDGR5El(ByVal index As Integer) As String
                    Get
                        Dim row As HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow = Me.HOCDGR5BER_Row(index)
                        If Not row Is Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.HOCDGR5BER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                #End Region

                #Region "HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow"

                ''' <summary>
                ''' HOCDGRBER variant of the lookup-or-grow accessor; only the table name string and
                ''' the row type differ from the other regions.
                ''' </summary>
                Public ReadOnly Property HOCDGRBER_Row( _
                      ByVal rowIndex As Integer _
                    , Optional ByVal ensureRow As Boolean = False) _
                    As HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow
                    Get
                        ' The name string and the cast type must refer to the same child table;
                        ' here both name HOCDGRBER.
                        Dim t As HOCDGRBERView.HOCDGRBERTable _
                            = CType(Me.GetSafeChildTableProperties("HOCDGRBER"),  HOCDGRBERView.HOCDGRBERTable)
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex( _
                            t.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow)
                        Else
                            If ensureRow Then
                                Dim row As HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow
                                Do
                                    row = CType(t.NewRow(), HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    row.IDX = rows.Count
                                    ' Children are added one per pass, so filling k missing
                                    ' positions costs k NewRow and AddRow calls.
                                    t.AddRow(row)
                                Loop Until rows.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Unlike HOCDGRBER_Row, this getter never adds rows, so it lets callers inspect
                ''' HOCDGRBER children without altering the table.
                ''' </summary>
                Public ReadOnly Property HOCDGRBER_Rows() _
                    As IEnumerable(Of HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow)
                    Get
                        Dim t As HOCDGRBERView.HOCDGRBERTable _
                            = CType(Me.GetSafeChildTableProperties("HOCDGRBER"),  HOCDGRBERView.HOCDGRBERTable)
                        Return t.IndexContainer.GetIndex( _
                                    t.REFPKEYColumn).Rows(Me.PKEY) _
                                .AsEnumerable(Of HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow)
                    End Get
                End Property

                Public Property HOCDGREl(ByVal index As Integer) As String
                    Get
                        Dim row As HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow = Me.HOCDGRBER_Row(index)
                        If Not row Is Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Because it goes through ensureRow True, this setter can only add rows at
                        ' or beyond the current end; it never removes HOCDGRBER children or
                        ' renumbers IDX.
                        Me.HOCDGRBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                #End Region

                #Region "KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow"

                ''' <summary>
                ''' Returns the KRESEKTIONBER child at rowIndex among this row's children, with
                ''' ensureRow deciding between returning Nothing and creating children.
                ''' </summary>
                Public ReadOnly Property KRESEKTIONBER_Row( _
                      ByVal rowIndex As Integer _
                    , Optional ByVal ensureRow As Boolean = False) _
                    As KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow
                    Get
                        Dim t As KRESEKTIONBERView.KRESEKTIONBERTable _
                            = CType(Me.GetSafeChildTableProperties("KRESEKTIONBER"),  KRESEKTIONBERView.KRESEKTIONBERTable)
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex( _
                            t.REFPKEYColumn).Rows(Me.PKEY)
                        ' The comparison is strict because positions run from 0 to Count minus 1:
                        ' with 2 children, rowIndex 2 is already past the end.
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow)
                        Else
                            If ensureRow Then
                                Dim row As KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow
                                Do
                                    row = CType(t.NewRow(), KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow)
                                    ' Each pass draws a new Guid, so KRESEKTIONBER keys stay
                                    ' distinct, while REFPKEY is the same for every child of this
                                    ' row.
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    row.IDX = rows.Count
                                    t.AddRow(row)
                                Loop Until rows.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                Public ReadOnly Property KRESEKTIONBER_Rows() _
                    As IEnumerable(Of KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow)
                    Get
                        Dim t As KRESEKTIONBERView.KRESEKTIONBERTable _
                            = CType(Me.GetSafeChildTableProperties("KRESEKTIONBER"),  KRESEKTIONBERView.KRESEKTIONBERTable)
                        Return t.IndexContainer.GetIndex( _
                                    t.REFPKEYColumn).Rows(Me.PKEY) _
                                .AsEnumerable(Of KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow)
                    End Get
                End Property

                Public Property KRESEKTIONEl(ByVal index As Integer) As String
                    Get
                        ' KRESEKTIONEl(i) reads VALUEDB of the KRESEKTIONBER child at i, and the
                        ' read leaves the child list unchanged.
                        Dim row As KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow = Me.KRESEKTIONBER_Row(index)
                        If Not row Is Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.KRESEKTIONBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                #End Region

                #Region "MANDATBERView.MANDATBERTable.MANDATBERRow"

                ''' <summary>
                ''' The MANDATBER accessor works the same way: it fetches the table by name, finds
                ''' this row's children through the REFPKEY index, and returns or creates the one at
                ''' rowIndex.
                ''' </summary>
                Public ReadOnly Property MANDATBER_Row( _
                      ByVal rowIndex As Integer _
                    , Optional ByVal ensureRow As Boolean = False) _
                    As MANDATBERView.MANDATBERTable.MANDATBERRow
                    Get
                        Dim t As MANDATBERView.MANDATBERTable _
                            = CType(Me.GetSafeChildTableProperties("MANDATBER"),  MANDATBERView.MANDATBERTable)
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex( _
                            t.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), MANDATBERView.MANDATBERTable.MANDATBERRow)
                        Else
                            If ensureRow Then
                                Dim row As MANDATBERView.MANDATBERTable.MANDATBERRow
                                Do
                                    row = CType(t.NewRow(), MANDATBERView.MANDATBERTable.MANDATBERRow)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    ' IDX equals the count before adding, so if children at IDX 0
                                    ' and 1 exist, the next MANDATBER child created gets IDX 2.
                                    row.IDX = rows.Count
                                    t.AddRow(row)
                                Loop Until rows.Count > rowIndex
                                ' Row is always assigned by this point, because a Do loop ending
                                ' in Loop Until runs its body at least once.
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Typed enumeration of this row's MANDATBER children, produced by AsEnumerable
                ''' from the untyped ModelRowCollection that the index returns.
                ''' </summary>
                Public ReadOnly Property MANDATBER_Rows() _
                    As IEnumerable(Of MANDATBERView.MANDATBERTable.MANDATBERRow)
                    Get
                        Dim t As MANDATBERView.MANDATBERTable _
                            = CType(Me.GetSafeChildTableProperties("MANDATBER"),  MANDATBERView.MANDATBERTable)
                        Return t.IndexContainer.GetIndex( _
                                    t.REFPKEYColumn).Rows(Me.PKEY) _
                                .AsEnumerable(Of MANDATBERView.MANDATBERTable.MANDATBERRow)
                    End Get
                End Property

                Public Property MANDATEl(ByVal index As Integer) As String
                    Get
                        Dim row As MANDATBERView.MANDATBERTable.MANDATBERRow = Me.MANDATBER_Row(index)
                        If Not row Is Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Writing MANDATEl(1) on a row with one MANDATBER child adds one child
                        ' with IDX 1 and stores the value there; the existing child keeps its
                        ' value.
                        Me.MANDATBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                #End Region

                #Region "MANSTBERView.MANSTBERTable.MANSTBERRow"

                ''' <summary>
                ''' Lookup-or-grow accessor for MANSTBER children, following the same rules on
                ''' rowIndex and ensureRow as the accessors above it.
                ''' </summary>
                Public ReadOnly Property MANSTBER_Row( _
                      ByVal rowIndex As Integer _
                    , Optional ByVal ensureRow As Boolean = False) _
                    As MANSTBERView.MANSTBERTable.MANSTBERRow
                    Get
                        Dim t As MANSTBERView.MANSTBERTable _
                            = CType(Me.GetSafeChildTableProperties("MANSTBER"),  MANSTBERView.MANSTBERTable)
                        ' The index is fetched anew on every call, so no result from an earlier
                        ' call is reused.
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex( _
                            t.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), MANSTBERView.MANSTBERTable.MANSTBERRow)
                        Else
                            If ensureRow Then
                                Dim row As MANSTBERView.MANSTBERTable.MANSTBERRow
                                Do
                                    row = CType(t.NewRow(), MANSTBERView.MANSTBERTable.MANSTBERRow)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    row.IDX = rows.Count
                                    t.AddRow(row)
                                Loop Until rows.Count > rowIndex
                                Return row
                            Else
                                ' Nothing here means only that fewer than rowIndex plus one
                                ' MANSTBER children exist; callers that need a row must pass
                                ' ensureRow True.
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                Public ReadOnly Property MANSTBER_Rows() _
                    As IEnumerable(Of MANSTBERView.MANSTBERTable.MANSTBERRow)
                    Get
                        Dim t As MANSTBERView.MANSTBERTable _
                            = CType(Me.GetSafeChildTableProperties("MANSTBER"),  MANSTBERView.MANSTBERTable)
                        Return t.IndexContainer.GetIndex( _
                                    t.REFPKEYColumn).Rows(Me.PKEY) _
                                .AsEnumerable(Of MANSTBERView.MANSTBERTable.MANSTBERRow)
                    End Get
                End Property

                Public Property MANSTEl(ByVal index As Integer) As String
                    Get
                        Dim row As MANSTBERView.MANSTBERTable.MANSTBERRow = Me.MANSTBER_Row(index)
                        ' The Nothing check is needed because this getter calls MANSTBER_Row
                        ' without ensureRow, and that call returns Nothing past the end.
                        If Not row Is Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.MANSTBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                #End Region

                #Region "SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow"

                ''' <summary>
                ''' SEKTIONBER counterpart of the other _Row properties; returns a SEKTIONBER row at
                ''' a position under this row.
                ''' </summary>
                Public ReadOnly Property SEKTIONBER_Row( _
                      ByVal rowIndex As Integer _
                    , Optional ByVal ensureRow As Boolean = False) _
                    As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow
                    Get
                        Dim t As SEKTIONBERView.SEKTIONBERTable _
                            = CType(Me.GetSafeChildTableProperties("SEKTIONBER"),  SEKTIONBERView.SEKTIONBERTable)
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex( _
                            t.REFPKEYColumn).Rows(Me.PKEY)
                        ' Example: with 5 SEKTIONBER children, rowIndex 4 returns the last one
                        ' directly, while rowIndex 6 with ensureRow True adds children with IDX 5
                        ' and 6.
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
                        Else
                            If ensureRow Then
                                Dim row As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow
                                Do
                                    row = CType(t.NewRow(), SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    row.IDX = rows.Count
                                    t.AddRow(row)
                                Loop Until rows.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Returns every SEKTIONBER child of this row, the same set in which SEKTIONBER_Row
                ''' counts positions.
                ''' </summary>
                Public ReadOnly Property SEKTIONBER_Rows() _
                    As IEnumerable(Of SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
                    Get
                        Dim t As SEKTIONBERView.SEKTIONBERTable _
                            = CType(Me.GetSafeChildTableProperties("SEKTIONBER"),  SEKTIONBERView.SEKTIONBERTable)
                        Return t.IndexContainer.GetIndex( _
                                    t.REFPKEYColumn).Rows(Me.PKEY) _
                                .AsEnumerable(Of SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
                    End Get
                End Property

                Public Property SEKTIONEl(ByVal index As Integer) As String
                    Get
                        Dim row As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow = Me.SEKTIONBER_Row(index)
                        If Not row Is Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' This setter relies on SEKTIONBER_Row with ensureRow True returning a
                        ' row, since it assigns VALUEDB on the result without checking for
                        ' Nothing.
                        Me.SEKTIONBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                #End Region

                #Region "UIDBEABERView.UIDBEABERTable.UIDBEABERRow"

                ''' <summary>
                ''' Accessor for UIDBEABER children: returns the child at rowIndex, returns Nothing,
                ''' or, when ensureRow is True, returns a newly appended child.
                ''' </summary>
                Public ReadOnly Property UIDBEABER_Row( _
                      ByVal rowIndex As Integer _
                    , Optional ByVal ensureRow As Boolean = False) _
                    As UIDBEABERView.UIDBEABERTable.UIDBEABERRow
                    Get
                        Dim t As UIDBEABERView.UIDBEABERTable _
                            = CType(Me.GetSafeChildTableProperties("UIDBEABER"),  UIDBEABERView.UIDBEABERTable)
                        ' Positions are taken only from the UIDBEABER rows under this row's PKEY,
                        ' so children of other parents in the same table do not shift them.
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex( _
                            t.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                        Else
                            If ensureRow Then
                                Dim row As UIDBEABERView.UIDBEABERTable.UIDBEABERRow
                                Do
                                    row = CType(t.NewRow(), UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                                    ' Each appended UIDBEABER child gets a 32-character key, the
                                    ' parent link and IDX equal to the prior count, and then joins
                                    ' the table through AddRow.
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    row.IDX = rows.Count
                                    t.AddRow(row)
                                Loop Until rows.Count > rowIndex
                                Return row
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Typed, read-only view of this row's UIDBEABER children that never adds rows,
                ''' unlike UIDBEABER_Row with ensureRow True.
                ''' </summary>
                Public ReadOnly Property UIDBEABER_Rows() _
                    As IEnumerable(Of UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                    Get
                        Dim t As UIDBEABERView.UIDBEABERTable _
                            = CType(Me.GetSafeChildTableProperties("UIDBEABER"),  UIDBEABERView.UIDBEABERTable)
                        Return t.IndexContainer.GetIndex( _
                                    t.REFPKEYColumn).Rows(Me.PKEY) _
                                .AsEnumerable(Of UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                    End Get
                End Property

                ''' <summary>
                ''' String view over VALUEDB of this row's UIDBEABER children: reads return Nothing
                ''' past the end, while writes first extend the list up to index.
                ''' </summary>
                Public Property UIDBEAEl(ByVal index As Integer) As String
                    Get
                        Dim row As UIDBEABERView.UIDBEABERTable.UIDBEABERRow = Me.UIDBEABER_Row(index)
                        If Not row Is Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' A write at an existing position only replaces that child's VALUEDB; a
                        ' write past the end appends children first and stores the value only in
                        ' the one at index.
                        Me.UIDBEABER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                #End Region

            End Class

        End Class

    End Class


End Namespace
