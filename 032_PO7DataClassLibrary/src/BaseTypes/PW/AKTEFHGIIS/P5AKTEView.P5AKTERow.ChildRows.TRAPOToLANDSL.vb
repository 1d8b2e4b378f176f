Imports ObroFen.Data.Collections
Imports ObroFen.Data.ModelRowBase
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.Data.Generic
Imports ObroFen.DBAccess
Imports System.Data.SqlClient
Imports ObroFen.Data.Specialized
Imports ObroFen.Applications.Commands
Imports ObroFen.Applications.Menu
Imports ObroFen.Entities

Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView


    Partial Class P5AKTETable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Class P5AKTERow
            Inherits ObroFen.Data.ModelRow


#Region " --- children --- "


            ''' <summary>
            ''' Returns the child row at position rowIndex among this record's TRAPOIDBER rows.
            ''' Returns Nothing when there are too few rows and ensureRow is False.
            ''' </summary>
            Public ReadOnly Property TRAPOIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow
                Get
                    ' The child table is fetched by its name and cast to the typed TRAPOIDBER
                    ' table. CType throws InvalidCastException if the returned object is of
                    ' another type, so the name string and the cast type have to stay in step.
                    ' Every TRAPOIDBER accessor below repeats this lookup rather than caching it.
                    Dim ct As TRAPOIDBERView.TRAPOIDBERTable = CType(MyBase.GetSafeChildTableProperties("TRAPOIDBER"), TRAPOIDBERView.TRAPOIDBERTable)
                    ' This uses only the single-column REFPKEY index, so the collection holds
                    ' every TRAPOIDBER row of this record whatever its IDDB. rowIndex is a
                    ' position in that collection, not a match on the IDX column.
                    Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                    ' With 3 rows, rowIndex 2 returns the third row. With rowIndex 3 the code
                    ' falls through to the ensureRow test. With no rows at all and ensureRow
                    ' False, the last branch returns Nothing.
                    If rows.Count > rowIndex Then
                        Return CType(rows(rowIndex), TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                    ElseIf ensureRow Then
                        ' With ensureRow, rows are appended until rowIndex is reachable. For
                        ' example, with 2 existing rows and rowIndex 4, rows with IDX 2, 3 and 4
                        ' are added and the IDX 4 row is returned. The filler rows carry no IDDB
                        ' or VALUEDB.
                        Dim fct As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow
                        ' A Do...Loop While body runs at least once. This branch is reached only
                        ' when rows.Count <= rowIndex, so at least one row is missing. The exit
                        ' test rereads rows.Count after each AddRow, so the loop ends only once
                        ' the index collection counts the rows just added.
                        Do
                            fct = CType(ct.NewRow, TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                            ' Format "N" gives 32 hex digits without hyphens; every new child row
                            ' gets a fresh key and points back to this record through REFPKEY.
                            fct.PKEY = System.Guid.NewGuid.ToString("N")
                            ' REFPKEY ties the new row to this record, so the row can show up in
                            ' the REFPKEY collection for Me.PKEY. Without it the count checked by
                            ' the loop would not grow.
                            fct.REFPKEY = Me.PKEY
                            ' IDX takes the count from before the add, so it continues from the
                            ' existing rows. With 2 rows present, the first filler gets IDX 2, the
                            ' next IDX 3.
                            fct.IDX = rows.Count
                            ct.AddRow(fct)
                        Loop While rows.Count <= rowIndex
                        ' fct holds the row from the final pass, which sits at position rowIndex.
                        ' The earlier fillers stay in the table and appear in TRAPOIDBER_Rows.
                        Return fct
                    Else
                        ' TRAPOId and the positional TRAPOEl getter both pass this Nothing on for
                        ' an index past the end.
                        Return Nothing
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Looks up this record's rows whose IDDB equals id. skipRows picks among several rows
            ''' sharing that id, with 0 meaning the first.
            ''' </summary>
            Public ReadOnly Property TRAPOIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow
                Get
                    ' Both TRAPOIDBER_Row overloads fetch and add into the same child table, so
                    ' fillers made by one overload are rows of the same table the other reads.
                    Dim ct As TRAPOIDBERView.TRAPOIDBERTable = CType(MyBase.GetSafeChildTableProperties("TRAPOIDBER"), TRAPOIDBERView.TRAPOIDBERTable)
                    ' The composite key (REFPKEY, IDDB) narrows the collection to this record's
                    ' rows carrying exactly this id. skipRows is a position inside that narrower
                    ' collection and has no relation to positions in the positional overload.
                    Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn, ct.IDDBColumn).Rows(Me.PKEY, id)
                    ' With 2 rows for this id, skipRows 0 and 1 return existing rows, and skipRows
                    ' 2 moves on to the ensureRow test.
                    If rows.Count > skipRows Then
                        Return CType(rows(skipRows), TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                    ElseIf ensureRow Then
                        ' For example, with 1 row for this id and skipRows 2, rows with IDX 1 and
                        ' 2 are added, both with IDDB set to id, and the second is returned.
                        Dim fct As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow
                        ' As in the positional overload, the body runs at least once because at
                        ' least one row for this id is missing, and the exit test rereads the
                        ' count after each AddRow.
                        Do
                            fct = CType(ct.NewRow, TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                            fct.PKEY = System.Guid.NewGuid.ToString("N")
                            fct.REFPKEY = Me.PKEY
                            ' IDX here counts only rows with this id, so it starts at 0 for each
                            ' id and can repeat IDX values already held by rows with other ids.
                            fct.IDX = rows.Count
                            ' The collection contains only rows whose IDDB equals id. Each filler
                            ' therefore needs IDDB set, or it would not count toward rows.Count
                            ' and the loop could not reach skipRows.
                            fct.IDDB = id
                            ct.AddRow(fct)
                        Loop While rows.Count <= skipRows
                        ' Returns the filler from the last pass, which is at position skipRows
                        ' among this id's rows.
                        Return fct
                    Else
                        ' TRAPOEl(id) passes this Nothing on when the id, or the requested
                        ' repetition of it, is absent.
                        Return Nothing
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Covers all TRAPOIDBER rows of this record regardless of IDDB; unlike the row
            ''' accessors, it never adds rows.
            ''' </summary>
            Public ReadOnly Property TRAPOIDBER_Rows() As IEnumerable(Of TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                Get
                    ' The rows come straight from the same REFPKEY collection the positional
                    ' TRAPOIDBER_Row indexes into, typed through AsEnumerable. Element n here is
                    ' the row that TRAPOIDBER_Row(n) returns.
                    Dim ct As TRAPOIDBERView.TRAPOIDBERTable = CType(MyBase.GetSafeChildTableProperties("TRAPOIDBER"), TRAPOIDBERView.TRAPOIDBERTable)
                    Return ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)()
                End Get
            End Property
            ''' <summary>
            ''' Restricts to rows whose IDDB equals id, using the same two-column index as the id
            ''' lookup.
            ''' </summary>
            Public ReadOnly Property TRAPOIDBER_Rows(ByVal id As String) As IEnumerable(Of TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                Get
                    ' This is the collection TRAPOIDBER_Row(id, , skipRows) picks from, so its
                    ' n-th element is the row returned for skipRows n. Positional fillers, which
                    ' carry no IDDB, are not in it.
                    Dim ct As TRAPOIDBERView.TRAPOIDBERTable = CType(MyBase.GetSafeChildTableProperties("TRAPOIDBER"), TRAPOIDBERView.TRAPOIDBERTable)
                    Return ct.IndexContainer.GetIndex(ct.REFPKEYColumn, ct.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Reading never creates a row and yields Nothing past the end. Writing first creates
            ''' any missing rows up to index.
            ''' </summary>
            Property TRAPOId(ByVal index As Integer) As String
                Get
                    ' The ?. operator turns a missing row into Nothing instead of a
                    ' NullReferenceException, since TRAPOIDBER_Row(index) with ensureRow False
                    ' returns Nothing past the end.
                    Return TRAPOIDBER_Row(index)?.IDDB
                End Get
                Set(ByVal value As String)
                    ' Setting TRAPOId(3) on a record with 1 row first adds fillers with IDX 1, 2
                    ' and 3, then writes IDDB on the IDX 3 row. The rows at 1 and 2 keep no IDDB.
                    ' The value is written even when it already matches.
                    TRAPOIDBER_Row(index, True).IDDB = value
                End Set
            End Property
            ''' <summary>
            ''' The getter leaves ensureRow False, so reading an absent id yields Nothing without
            ''' adding a row. The setter adds rows for that id as needed.
            ''' </summary>
            Property TRAPOEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    ' The empty argument slot keeps ensureRow at its default False, so a read
                    ' never grows the table.
                    Dim l As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow = TRAPOIDBER_Row(id, , skipRows)
                    ' A missing row and a row whose VALUEDB is Nothing both read as Nothing, so a
                    ' caller cannot tell them apart through this property.
                    Return If(l Is Nothing, Nothing, l.VALUEDB)
                End Get
                Set(ByVal value As String)
                    ' Unlike the single-row setters further down, this writes VALUEDB
                    ' unconditionally and leaves VALUE alone. On a record with no rows for id,
                    ' TRAPOEl(id) = v adds one row with IDX 0, IDDB id and VALUEDB v.
                    TRAPOIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property
            ''' <summary>
            ''' Positional counterpart of the id-based property, with the same rule: reads never add
            ''' rows, writes fill up to index.
            ''' </summary>
            Property TRAPOEl(ByVal index As Integer) As String
                Get
                    ' This reads by position in the REFPKEY collection, so rows of any IDDB are
                    ' counted. TRAPOEl(0) may therefore return a value stored under some id.
                    Dim l As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow = TRAPOIDBER_Row(index)
                    Return If(l Is Nothing, Nothing, l.VALUEDB)
                End Get
                Set(ByVal value As String)
                    ' A positional write fills up to index with rows that carry no IDDB. Those
                    ' fillers are not part of the id-based collection used by TRAPOEl(id) and
                    ' TRAPOIDBER_Rows(id).
                    TRAPOIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Unlike the list accessors, this never returns Nothing. Even a read adds an empty
            ''' VGART row when none exists, so merely reading VGART or VGART_DESC adds a child row.
            ''' When several rows exist, only the first is used.
            ''' </summary>
            Public ReadOnly Property VGART_Row() As P5AKTEView.VGARTTable.VGARTRow
                Get
                    ' The single-row accessors use the same REFPKEY index but only ever touch
                    ' position 0. Any rows beyond the first are never read or changed through
                    ' these properties.
                    Dim ct As P5AKTEView.VGARTTable = CType(MyBase.GetSafeChildTableProperties("VGART"), P5AKTEView.VGARTTable)
                    Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                    ' No IDX is assigned on this path, unlike the list accessors, since only
                    ' position 0 is ever used.
                    If rows.Count = 0 Then
                        Dim fct As P5AKTEView.VGARTTable.VGARTRow
                        fct = CType(ct.NewRow, P5AKTEView.VGARTTable.VGARTRow)
                        fct.PKEY = System.Guid.NewGuid.ToString("N")
                        fct.REFPKEY = Me.PKEY
                        ct.AddRow(fct)
                        Return fct
                    Else
                        ' When several VGART rows exist for this record, whichever one the index
                        ' lists first is the one both read and written.
                        Return CType(rows(0), P5AKTEView.VGARTTable.VGARTRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Both getter and setter go through VGART_Row, so either one may add the child row
            ''' first.
            ''' </summary>
            Public Property VGART() As String
                Get
                    ' Calling this getter on a record without a VGART row adds that row before
                    ' returning its VALUEDB. A pass that only reads records can still leave new
                    ' rows in the child table.
                    Return VGART_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' With evaluates VGART_Row once, so the comparison and both writes act on one
                    ' row object, and the index is consulted a single time per set.
                    With VGART_Row
                        ' Writes only when Compare.String reports a difference, so assigning the
                        ' current value leaves the row untouched. VALUE is overwritten with the
                        ' raw value, so VGART_DESC then equals VGART.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            ' Any text VALUE held that differed from VALUEDB is lost once a
                            ' differing value is assigned. Assigning the stored value again keeps
                            ' it.
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE rather than VALUEDB, and like VGART it creates the row when missing.
            ''' </summary>
            Public ReadOnly Property VGART_DESC() As String
                Get
                    Return VGART_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same create-on-read single-row pattern as VGART_Row.
            ''' </summary>
            Public ReadOnly Property NAMEAGANID_Row() As P5AKTEView.NAMEAGANIDTable.NAMEAGANIDRow
                Get
                    ' NAMEAGANID has its own child table, separate from VGART's, so creating one
                    ' of these rows does not create the other.
                    Dim ct As P5AKTEView.NAMEAGANIDTable = CType(MyBase.GetSafeChildTableProperties("NAMEAGANID"), P5AKTEView.NAMEAGANIDTable)
                    Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count = 0 Then
                        Dim fct As P5AKTEView.NAMEAGANIDTable.NAMEAGANIDRow
                        fct = CType(ct.NewRow, P5AKTEView.NAMEAGANIDTable.NAMEAGANIDRow)
                        fct.PKEY = System.Guid.NewGuid.ToString("N")
                        fct.REFPKEY = Me.PKEY
                        ct.AddRow(fct)
                        Return fct
                    Else
                        Return CType(rows(0), P5AKTEView.NAMEAGANIDTable.NAMEAGANIDRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Getter and setter both go through NAMEAGANID_Row, so either may add the child row
            ''' first. The getter returns VALUEDB, not VALUE.
            ''' </summary>
            Public Property NAMEAGANID() As String
                Get
                    Return NAMEAGANID_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With NAMEAGANID_Row
                        ' Same change-only write as VGART, with VALUE mirroring the new value.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE, which equals the new VALUEDB after a change through NAMEAGANID.
            ''' Reading it on a record without a row adds that row.
            ''' </summary>
            Public ReadOnly Property NAMEAGANID_DESC() As String
                Get
                    Return NAMEAGANID_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same create-on-read single-row pattern as VGART_Row.
            ''' </summary>
            Public ReadOnly Property STATUSSACH_Row() As P5AKTEView.STATUSSACHTable.STATUSSACHRow
                Get
                    ' The name string passed here has to match the typed table in the cast. A
                    ' mismatch surfaces as InvalidCastException on first access, not at compile
                    ' time.
                    Dim ct As P5AKTEView.STATUSSACHTable = CType(MyBase.GetSafeChildTableProperties("STATUSSACH"), P5AKTEView.STATUSSACHTable)
                    Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count = 0 Then
                        Dim fct As P5AKTEView.STATUSSACHTable.STATUSSACHRow
                        fct = CType(ct.NewRow, P5AKTEView.STATUSSACHTable.STATUSSACHRow)
                        fct.PKEY = System.Guid.NewGuid.ToString("N")
                        fct.REFPKEY = Me.PKEY
                        ct.AddRow(fct)
                        Return fct
                    Else
                        Return CType(rows(0), P5AKTEView.STATUSSACHTable.STATUSSACHRow)
                    End If
                End Get
            End Property
            Public Property STATUSSACH() As String
                Get
                    Return STATUSSACH_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' The With target is evaluated before the comparison. Assigning a value that
                    ' Compare.String reports as equal therefore still creates the row when it was
                    ' missing, even though nothing is then written.
                    With STATUSSACH_Row
                        ' Same change-only write as VGART, with VALUE mirroring the new value.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the row's VALUE column. The code here sets VALUE only together with VALUEDB
            ''' in the STATUSSACH setter.
            ''' </summary>
            Public ReadOnly Property STATUSSACH_DESC() As String
                Get
                    Return STATUSSACH_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same create-on-read single-row pattern as VGART_Row.
            ''' </summary>
            Public ReadOnly Property STATUSAKT_Row() As P5AKTEView.STATUSAKTTable.STATUSAKTRow
                Get
                    ' A new STATUSAKT row gets a fresh 32-digit key and REFPKEY equal to this
                    ' record's PKEY. No other field is set here.
                    Dim ct As P5AKTEView.STATUSAKTTable = CType(MyBase.GetSafeChildTableProperties("STATUSAKT"), P5AKTEView.STATUSAKTTable)
                    Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count = 0 Then
                        Dim fct As P5AKTEView.STATUSAKTTable.STATUSAKTRow
                        fct = CType(ct.NewRow, P5AKTEView.STATUSAKTTable.STATUSAKTRow)
                        fct.PKEY = System.Guid.NewGuid.ToString("N")
                        fct.REFPKEY = Me.PKEY
                        ct.AddRow(fct)
                        Return fct
                    Else
                        Return CType(rows(0), P5AKTEView.STATUSAKTTable.STATUSAKTRow)
                    End If
                End Get
            End Property
            Public Property STATUSAKT() As String
                Get
                    ' Like every single-row getter, this adds the STATUSAKT row on first read.
                    Return STATUSAKT_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With STATUSAKT_Row
                        ' Same change-only write as VGART, with VALUE mirroring the new value.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property STATUSAKT_DESC() As String
                Get
                    Return STATUSAKT_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same create-on-read single-row pattern as VGART_Row.
            ''' </summary>
            Public ReadOnly Property ERFVIELZW1ID_Row() As P5AKTEView.ERFVIELZW1IDTable.ERFVIELZW1IDRow
                Get
                    Dim ct As P5AKTEView.ERFVIELZW1IDTable = CType(MyBase.GetSafeChildTableProperties("ERFVIELZW1ID"), P5AKTEView.ERFVIELZW1IDTable)
                    ' Me.PKEY is both the lookup key and the REFPKEY written into new rows. It
                    ' needs to hold this record's key before any accessor here runs, or child rows
                    ' would be filed under the wrong value.
                    Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count = 0 Then
                        Dim fct As P5AKTEView.ERFVIELZW1IDTable.ERFVIELZW1IDRow
                        fct = CType(ct.NewRow, P5AKTEView.ERFVIELZW1IDTable.ERFVIELZW1IDRow)
                        fct.PKEY = System.Guid.NewGuid.ToString("N")
                        fct.REFPKEY = Me.PKEY
                        ct.AddRow(fct)
                        Return fct
                    Else
                        Return CType(rows(0), P5AKTEView.ERFVIELZW1IDTable.ERFVIELZW1IDRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Reading and writing ERFVIELZW1ID both go through ERFVIELZW1ID_Row, so either one
            ''' adds the row when the record has none.
            ''' </summary>
            Public Property ERFVIELZW1ID() As String
                Get
                    Return ERFVIELZW1ID_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With ERFVIELZW1ID_Row
                        ' Writes happen only on a reported difference. Assigning the stored value
                        ' again changes neither column.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' This reads VALUE of the same row, so after ERFVIELZW1ID = v it returns v.
            ''' </summary>
            Public ReadOnly Property ERFVIELZW1ID_DESC() As String
                Get
                    Return ERFVIELZW1ID_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same create-on-read single-row pattern as VGART_Row.
            ''' </summary>
            Public ReadOnly Property ERFVIELZW2ID_Row() As P5AKTEView.ERFVIELZW2IDTable.ERFVIELZW2IDRow
                Get
                    ' ERFVIELZW2ID is a separate child table from ERFVIELZW1ID, so the two values
                    ' never share a row.
                    Dim ct As P5AKTEView.ERFVIELZW2IDTable = CType(MyBase.GetSafeChildTableProperties("ERFVIELZW2ID"), P5AKTEView.ERFVIELZW2IDTable)
                    Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count = 0 Then
                        Dim fct As P5AKTEView.ERFVIELZW2IDTable.ERFVIELZW2IDRow
                        fct = CType(ct.NewRow, P5AKTEView.ERFVIELZW2IDTable.ERFVIELZW2IDRow)
                        fct.PKEY = System.Guid.NewGuid.ToString("N")
                        fct.REFPKEY = Me.PKEY
                        ct.AddRow(fct)
                        Return fct
                    Else
                        Return CType(rows(0), P5AKTEView.ERFVIELZW2IDTable.ERFVIELZW2IDRow)
                    End If
                End Get
            End Property
            Public Property ERFVIELZW2ID() As String
                Get
                    Return ERFVIELZW2ID_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With ERFVIELZW2ID_Row
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property ERFVIELZW2ID_DESC() As String
                Get
                    Return ERFVIELZW2ID_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same create-on-read single-row pattern as VGART_Row.
            ''' </summary>
            Public ReadOnly Property STATUSTX_Row() As P5AKTEView.STATUSTXTable.STATUSTXRow
                Get
                    Dim ct As P5AKTEView.STATUSTXTable = CType(MyBase.GetSafeChildTableProperties("STATUSTX"), P5AKTEView.STATUSTXTable)
                    Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count = 0 Then
                        Dim fct As P5AKTEView.STATUSTXTable.STATUSTXRow
                        fct = CType(ct.NewRow, P5AKTEView.STATUSTXTable.STATUSTXRow)
                        fct.PKEY = System.Guid.NewGuid.ToString("N")
                        fct.REFPKEY = Me.PKEY
                        ct.AddRow(fct)
                        Return fct
                    Else
                        Return CType(rows(0), P5AKTEView.STATUSTXTable.STATUSTXRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' STATUSTX and STATUSTXID are two separate child tables, so a value written here is
            ''' not seen through STATUSTXID.
            ''' </summary>
            Public Property STATUSTX() As String
                Get
                    Return STATUSTX_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With STATUSTX_Row
                        ' A differing value updates VALUEDB and VALUE together, so STATUSTX and
                        ' STATUSTX_DESC then return the same string.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property STATUSTX_DESC() As String
                Get
                    Return STATUSTX_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same positional lookup and fill-up as TRAPOIDBER_Row; see the worked example there.
            ''' </summary>
            Public ReadOnly Property VIELZWIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                Get
                    ' VIELZWIDBER is its own child table, independent of TRAPOIDBER. Positions and
                    ' IDX values here count only VIELZWIDBER rows of this record.
                    Dim ct As VIELZWIDBERView.VIELZWIDBERTable = CType(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                    Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        Return CType(rows(rowIndex), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    ElseIf ensureRow Then
                        Dim fct As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                        Do
                            fct = CType(ct.NewRow, VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                            fct.PKEY = System.Guid.NewGuid.ToString("N")
                            fct.REFPKEY = Me.PKEY
                            ' IDX continues from the current count. For a record with no rows and
                            ' rowIndex 1, the fillers get IDX 0 and 1, and the IDX 1 row is
                            ' returned.
                            fct.IDX = rows.Count
                            ct.AddRow(fct)
                        Loop While rows.Count <= rowIndex
                        Return fct
                    Else
                        Return Nothing
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Same id lookup as TRAPOIDBER_Row; IDX of added rows counts only rows with this id.
            ''' </summary>
            Public ReadOnly Property VIELZWIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                Get
                    Dim ct As VIELZWIDBERView.VIELZWIDBERTable = CType(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                    Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn, ct.IDDBColumn).Rows(Me.PKEY, id)
                    ' With no rows for this id, even skipRows 0 fails the Count test, so the
                    ' result is Nothing unless ensureRow is True.
                    If rows.Count > skipRows Then
                        Return CType(rows(skipRows), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    ElseIf ensureRow Then
                        Dim fct As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                        Do
                            fct = CType(ct.NewRow, VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                            fct.PKEY = System.Guid.NewGuid.ToString("N")
                            fct.REFPKEY = Me.PKEY
                            ' With no rows for id and skipRows 0, one row with IDX 0 and IDDB id
                            ' is added and returned.
                            fct.IDX = rows.Count
                            fct.IDDB = id
                            ct.AddRow(fct)
                        Loop While rows.Count <= skipRows
                        Return fct
                    Else
                        Return Nothing
                    End If
                End Get
            End Property
            ''' <summary>
            ''' This uses the same REFPKEY collection as the positional VIELZWIDBER_Row, so element
            ''' n here is the row VIELZWIDBER_Row(n) returns.
            ''' </summary>
            Public ReadOnly Property VIELZWIDBER_Rows() As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                Get
                    Dim ct As VIELZWIDBERView.VIELZWIDBERTable = CType(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                    Return ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
                End Get
            End Property
            ''' <summary>
            ''' Holds only this record's rows whose IDDB equals id. Positional fillers without an
            ''' IDDB are left out.
            ''' </summary>
            Public ReadOnly Property VIELZWIDBER_Rows(ByVal id As String) As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                Get
                    Dim ct As VIELZWIDBERView.VIELZWIDBERTable = CType(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                    Return ct.IndexContainer.GetIndex(ct.REFPKEYColumn, ct.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Reading never creates a row; writing creates missing rows up to index first.
            ''' </summary>
            Property VIELZWId(ByVal index As Integer) As String
                Get
                    ' Reading VIELZWId(n) past the end gives Nothing through ?. instead of
                    ' throwing.
                    Return VIELZWIDBER_Row(index)?.IDDB
                End Get
                Set(ByVal value As String)
                    ' Writes IDDB on the row at position index, adding fillers before it as
                    ' needed. After VIELZWId(1) = "A" on a record with no rows, rows IDX 0 and 1
                    ' exist and only the second has an IDDB.
                    VIELZWIDBER_Row(index, True).IDDB = value
                End Set
            End Property
            ''' <summary>
            ''' Reading an absent id yields Nothing without adding a row; writing adds rows for that
            ''' id as needed.
            ''' </summary>
            Property VIELZWEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    ' The skipped argument leaves ensureRow False. skipRows selects among repeated
                    ' rows that share this id.
                    Dim l As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = VIELZWIDBER_Row(id, , skipRows)
                    Return If(l Is Nothing, Nothing, l.VALUEDB)
                End Get
                Set(ByVal value As String)
                    ' Writes VALUEDB whether or not it changes, and never touches VALUE.
                    VIELZWIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property
            ''' <summary>
            ''' This is the positional read and write over all VIELZWIDBER rows, with the same rules
            ''' as the positional TRAPOEl.
            ''' </summary>
            Property VIELZWEl(ByVal index As Integer) As String
                Get
                    Dim l As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = VIELZWIDBER_Row(index)
                    Return If(l Is Nothing, Nothing, l.VALUEDB)
                End Get
                Set(ByVal value As String)
                    ' Fillers added by this write carry neither IDDB nor VALUEDB; only the row at
                    ' index receives the value.
                    VIELZWIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Same create-on-read single-row pattern as VGART_Row.
            ''' </summary>
            Public ReadOnly Property STATUSTXID_Row() As P5AKTEView.STATUSTXIDTable.STATUSTXIDRow
                Get
                    Dim ct As P5AKTEView.STATUSTXIDTable = CType(MyBase.GetSafeChildTableProperties("STATUSTXID"), P5AKTEView.STATUSTXIDTable)
                    Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count = 0 Then
                        Dim fct As P5AKTEView.STATUSTXIDTable.STATUSTXIDRow
                        fct = CType(ct.NewRow, P5AKTEView.STATUSTXIDTable.STATUSTXIDRow)
                        fct.PKEY = System.Guid.NewGuid.ToString("N")
                        fct.REFPKEY = Me.PKEY
                        ct.AddRow(fct)
                        Return fct
                    Else
                        Return CType(rows(0), P5AKTEView.STATUSTXIDTable.STATUSTXIDRow)
                    End If
                End Get
            End Property
            Public Property STATUSTXID() As String
                Get
                    Return STATUSTXID_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With STATUSTXID_Row
                        ' Compare.String decides equality, and only on a reported difference are
                        ' both columns rewritten.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property STATUSTXID_DESC() As String
                Get
                    Return STATUSTXID_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same create-on-read single-row pattern as VGART_Row.
            ''' </summary>
            Public ReadOnly Property LANDSL_Row() As P5AKTEView.LANDSLTable.LANDSLRow
                Get
                    ' LANDSL's row is created on the first read or write of LANDSL or LANDSL_DESC,
                    ' whichever comes first.
                    Dim ct As P5AKTEView.LANDSLTable = CType(MyBase.GetSafeChildTableProperties("LANDSL"), P5AKTEView.LANDSLTable)
                    Dim rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count = 0 Then
                        Dim fct As P5AKTEView.LANDSLTable.LANDSLRow
                        fct = CType(ct.NewRow, P5AKTEView.LANDSLTable.LANDSLRow)
                        fct.PKEY = System.Guid.NewGuid.ToString("N")
                        fct.REFPKEY = Me.PKEY
                        ct.AddRow(fct)
                        Return fct
                    Else
                        Return CType(rows(0), P5AKTEView.LANDSLTable.LANDSLRow)
                    End If
                End Get
            End Property
            Public Property LANDSL() As String
                Get
                    Return LANDSL_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With LANDSL_Row
                        ' A change writes the raw value into both columns, so LANDSL_DESC holds no
                        ' separate description after a set through LANDSL.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property LANDSL_DESC() As String
                Get
                    ' Returns VALUE of the first LANDSL row, adding an empty row when the record
                    ' has none.
                    Return LANDSL_Row.VALUE
                End Get
            End Property


#End Region

        End Class
    End Class

    Partial Class AKTEEX01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' These are the typed column handles of AKTEEX01Table. As ReadOnly fields without
        ''' initializers, they can be assigned only in a constructor of this class, and each keeps
        ''' that column object afterwards.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly APNAMEColumn As ModelColumn(Of String)
        Public ReadOnly APTELColumn As ModelColumn(Of String)
        Public ReadOnly APEMAILColumn As ModelColumn(Of String)
        Public ReadOnly APBEMColumn As ModelColumn(Of String)
        Public ReadOnly TECHNOColumn As ModelColumn(Of String)
        Public ReadOnly DESCRIPTIONColumn As ModelColumn(Of String)
        ''' <summary>
        ''' WEIGHT and FACTOR hold Integer and VALUE holds Double; every other column here is a
        ''' String.
        ''' </summary>
        Public ReadOnly WEIGHTColumn As ModelColumn(Of Integer)
        Public ReadOnly FACTORColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of Double)
        ''' <summary>
        ''' Each handle's type argument fixes the type its column is accessed as. INTNR through
        ''' FEGRUBER are all accessed as String.
        ''' </summary>
        Public ReadOnly INTNRColumn As ModelColumn(Of String)
        Public ReadOnly FACHGColumn As ModelColumn(Of String)
        Public ReadOnly ABLGColumn As ModelColumn(Of String)
        Public ReadOnly BEMColumn As ModelColumn(Of String)
        Public ReadOnly LIPROColumn As ModelColumn(Of String)
        Public ReadOnly INHRIGHTSColumn As ModelColumn(Of String)
        Public ReadOnly VTRGINFColumn As ModelColumn(Of String)
        Public ReadOnly LIZBEMColumn As ModelColumn(Of String)
        Public ReadOnly FEGRUBERColumn As ModelColumn(Of String)

    End Class

End Class
End Namespace
