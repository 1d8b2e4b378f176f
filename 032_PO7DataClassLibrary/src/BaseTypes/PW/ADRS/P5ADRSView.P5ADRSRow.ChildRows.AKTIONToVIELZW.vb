' Gives each P5ADRSRow typed access to its child rows in the AKTIONBER, VERBANDBER, BMERKIDBER,
' ANMNRIDBER, VOLLMIDBER and VIELZWIDBER child tables, and string accessors for ARTKENNZANZ
' children. Every lookup fetches the child table by name from the base row and reads an index
' keyed on REFPKEY, or on REFPKEY plus IDDB, with this row's PKEY. The row getters return the
' child at a zero-based position. When ensureRow is True they first append the missing children up
' to that position, and otherwise they return Nothing. The _Rows properties expose the same groups
' as typed sequences. The Id and El properties read IDDB or VALUEDB through the row getters
' without creating rows, and they write through ensureRow True, so one write at a high index or
' skip count can add several children at once.
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.ADRS
Partial Public Class P5ADRSView
    Inherits ModelView

    Partial Public Class P5ADRSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class P5ADRSRow
            Inherits ObroFen.Data.ModelRow


#Region "Legacy-Support:  ''' Returns the Child-Row with the specified Index for  element 'ARTKENNZANZId';  ok"
            ''' <summary>
            ''' Positional access to the IDDB of the index-th ARTKENNZANZ child, counting all
            ''' children of this row whatever id they carry.
            ''' </summary>
            Public Property ARTKENNZANZId(ByVal index As Integer) As String
                Get
                    ' The null-conditional read yields Nothing when ARTKENNZANZIDBER_Row finds no
                    ' row at index, and passing False keeps a read from adding children.
                    Return ARTKENNZANZIDBER_Row(index, False)?.IDDB
                End Get
                Set(value As String)
                    ' Passing True means a write past the current count first creates the missing
                    ' children, then overwrites IDDB on the one at index.
                    ARTKENNZANZIDBER_Row(index, True).IDDB = value
                End Set
            End Property

            ''' <summary>
            ''' Returns the Value of the Child-Row with the specified Index for Element 'ARTKENNZANZ' and Attribute 'POS1' for ID,  (without POS1 - POS9)
            '''  Returns Nothing if no Row is found.
            ''' </summary>
            ''' <value>Vaue to assign</value>
            Public Property ARTKENNZANZEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    ' Looks up children whose IDDB equals id and skips the first skipRows matches,
                    ' so skipRows 1 selects the second child with that id; False makes a miss
                    ' return Nothing instead of adding rows.
                    Dim row = ARTKENNZANZIDBER_Row(id, False, skipRows)
                    If row IsNot Nothing Then
                        Return row.VALUEDB
                    End If
                    ' Reached when fewer than skipRows plus one children carry this id.
                    Return Nothing
                End Get
                Set(value As String)
                    ' A write for an id with no matches and skipRows 1 asks the row getter to make
                    ' position 1 exist, so two children with that id are involved and only the
                    ' second receives the value.
                    ARTKENNZANZIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property
#End Region


#Region "Functional Support:  ''' Returns the Child-Row with the specified Index for  element 'ARTKENNZANZ';  ok"
            ''' <summary>
            ''' Index-based counterpart of the id overload; here the index counts over all
            ''' ARTKENNZANZ children of this row, not only those sharing an id.
            ''' </summary>
            Public Property ARTKENNZANZEl(ByVal index As Integer) As String
                Get
                    ' False means a missing position returns Nothing rather than adding rows.
                    Dim row = ARTKENNZANZIDBER_Row(index, False)
                    If row IsNot Nothing Then Return row.VALUEDB
                    Return Nothing
                End Get
                Set(value As String)
                    ' Creates any missing children up to index before writing VALUEDB on the one
                    ' at index.
                    ARTKENNZANZIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property
#End Region


#Region "Functional Support:  Returns the Child-Row with the specified Index.   ok"
            ''' <summary>
            ''' Returns the rowIndex-th AKTIONBER child of this row, in the order the REFPKEY index
            ''' yields them, optionally filling the group up to that position; every other
            ''' positional _Row getter in this class follows the same steps.
            ''' </summary>
            Public ReadOnly Property AKTIONBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTIONBERView.AKTIONBERTable.AKTIONBERRow
                Get
                    ' Fetches the child table by name from the base row; CType fails if the table
                    ' registered as "AKTIONBER" is not an AKTIONBERTable.
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("AKTIONBER"), AKTIONBERView.AKTIONBERTable)
                    ' The single-column index on REFPKEY, queried with this row's PKEY, gives the
                    ' children pointing at this parent.
                    Dim rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    Dim row As AKTIONBERView.AKTIONBERTable.AKTIONBERRow
                    ' Positions are zero-based: with two children, rowIndex 0 and 1 hit existing
                    ' rows and rowIndex 2 falls through to the creation branch.
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), AKTIONBERView.AKTIONBERTable.AKTIONBERRow)
                    ElseIf ensureRow Then
                        ' Appends one child per pass until position rowIndex exists, relying on
                        ' rows, fetched before the loop, to count each row AddRow inserts; with no
                        ' children and rowIndex 2 it adds three rows with IDX 0, 1 and 2 and
                        ' returns the last.
                        Do
                            row = CType(childTable.NewRow(), AKTIONBERView.AKTIONBERTable.AKTIONBERRow)
                            ' Each child gets its own PKEY, a new Guid formatted "N" as 32
                            ' hexadecimal digits without hyphens.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY  ' must be done implicitelly prior to setting IDX
                            ' IDX takes the count before this row is added, so it equals the
                            ' position the row will occupy in the group.
                            row.IDX = rows.Count
                            childTable.AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        ' A missing position is not an error without ensureRow; callers receive
                        ' Nothing and must check for it.
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Returns child record IEnumerable 
            ''' </summary>
            Public ReadOnly Property AKTIONBER_Rows As IEnumerable(Of AKTIONBERView.AKTIONBERTable.AKTIONBERRow)
                Get
                    ' Same child table and REFPKEY index as AKTIONBER_Row, but returns the whole
                    ' group as a typed sequence and never creates rows.
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("AKTIONBER"), AKTIONBERView.AKTIONBERTable)
                    Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of AKTIONBERView.AKTIONBERTable.AKTIONBERRow)()
                End Get
            End Property
#End Region


#Region "Legacy-Support:  ''' Returns the Child-Row with the specified Index for  element 'AKTION';  ok"
            Public Property AKTIONEl(ByVal index As Integer) As String
                Get
                    ' ensureRow stays at its default False, so an out-of-range index reads as
                    ' Nothing and leaves the child table unchanged.
                    Dim row = AKTIONBER_Row(index)
                    If row IsNot Nothing Then
                        Return row.VALUEDB
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    ' With two existing children, writing index 4 creates children 2, 3 and 4 and
                    ' sets VALUEDB only on child 4.
                    AKTIONBER_Row(index, True).VALUEDB = value
                End Set
            End Property
#End Region


#Region "Functional Support:  Returns the Child-Row with the specified Index.   ok"
            ''' <summary>
            ''' Positional lookup and fill-up over VERBANDBER children, built the same way as
            ''' AKTIONBER_Row.
            ''' </summary>
            Public ReadOnly Property VERBANDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VERBANDBERView.VERBANDBERTable.VERBANDBERRow
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("VERBANDBER"), VERBANDBERView.VERBANDBERTable)
                    ' Keyed on REFPKEY alone, so rowIndex counts every VERBANDBER child of this
                    ' row.
                    Dim rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    Dim row As VERBANDBERView.VERBANDBERTable.VERBANDBERRow
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), VERBANDBERView.VERBANDBERTable.VERBANDBERRow)
                    ElseIf ensureRow Then
                        ' Each pass adds one child, so the number created equals rowIndex plus one
                        ' minus the count found before the loop.
                        Do
                            row = CType(childTable.NewRow(), VERBANDBERView.VERBANDBERTable.VERBANDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY  ' must be done implicitelly prior to setting IDX
                            ' IDX matches the position of the new row within this parent's
                            ' VERBANDBER children.
                            row.IDX = rows.Count
                            childTable.AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        ' Nothing tells the caller no VERBANDBER child exists at rowIndex.
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Returns child record IEnumerable 
            ''' </summary>
            Public ReadOnly Property VERBANDBER_Rows As IEnumerable(Of VERBANDBERView.VERBANDBERTable.VERBANDBERRow)
                Get
                    ' Read-only view of all VERBANDBER children of this row; enumerating it adds
                    ' nothing.
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("VERBANDBER"), VERBANDBERView.VERBANDBERTable)
                    Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of VERBANDBERView.VERBANDBERTable.VERBANDBERRow)()
                End Get
            End Property
#End Region


#Region "Legacy-Support:  ''' Returns the Child-Row with the specified Index for  element 'VERBAND';  ok"
            Public Property VERBANDEl(ByVal index As Integer) As String
                Get
                    ' A read past the last child returns Nothing without creating rows.
                    Dim row = VERBANDBER_Row(index)
                    If row IsNot Nothing Then
                        Return row.VALUEDB
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    ' Writing fills the VERBANDBER group up to index before setting VALUEDB, so
                    ' writing index 1 on an empty group creates two children.
                    VERBANDBER_Row(index, True).VALUEDB = value
                End Set
            End Property
#End Region


#Region "Functional Support:  ''' Returns the Child-Row with the specified Index for 'BMERKIDBER' ;  ok"

            '-- ROW GETTER ...
            '  - Normal
            Public ReadOnly Property BMERKIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
                Get
                    ' Positional lookup over all BMERKIDBER children, ignoring IDDB; BMERKId and
                    ' BMERKEl(index) read and write through it.
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
                    Dim rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                    ElseIf ensureRow Then
                        Do
                            ' Rows created here receive no IDDB, only key columns and IDX.
                            row = CType(childTable.NewRow(), BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY  ' must be done implicitelly prior to setting IDX
                            row.IDX = rows.Count
                            childTable.AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        ' Nothing signals that fewer than rowIndex plus one BMERKIDBER children
                        ' exist.
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            '  - for Id
            Public ReadOnly Property BMERKIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
                    ' The two-column index on REFPKEY and IDDB, queried with this row's PKEY and
                    ' id, narrows the group to children carrying that id.
                    Dim rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn, childTable.IDDBColumn}).Rows(New Object() {PKEY, id})
                    Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
                    ' skipRows picks among the matches: 0 is the first child with this id, 1 the
                    ' second, and so on.
                    If rows.Count > skipRows Then
                        row = CType(rows(skipRows), BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                    ElseIf ensureRow Then
                        ' Appends children with this id until position skipRows exists among the
                        ' matches; with one existing match and skipRows 2 it adds two rows and
                        ' returns the second.
                        Do
                            row = CType(childTable.NewRow(), BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY  ' must be done implicitelly prior to setting IDX
                            ' IDX is the count within the id group, not among all children: with
                            ' three children of which one has id A, a new A row gets IDX 1.
                            row.IDX = rows.Count
                            ' IDDB is set before AddRow so the new row carries the same PKEY and
                            ' id key that rows was queried with, which is the group the loop
                            ' condition counts.
                            row.IDDB = id
                            childTable.AddRow(row)
                        Loop While rows.Count <= skipRows
                    Else
                        ' No match at skipRows and no ensureRow gives Nothing.
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Returns child record IEnumerable for 'BMERKIDBER'
            ''' </summary>
            Public ReadOnly Property BMERKIDBER_Rows As IEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
                    ' All BMERKIDBER children of this row regardless of id, as a typed sequence;
                    ' nothing is created.
                    Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Returns  child record IEnumerable for 'BMERKIDBER' and Id
            ''' </summary>
            Public ReadOnly Property BMERKIDBER_Rows(ByVal id As String) As IEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
                    ' Only the children carrying this id, from the same two-column index that
                    ' BMERKIDBER_Row(id) counts skipRows in.
                    Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn, childTable.IDDBColumn}).Rows(New Object() {PKEY, id}).AsEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)()
                End Get
            End Property

#End Region


#Region "Legacy-Support:  ''' Returns the Child-Row with the specified Index of element 'BMERKId' for rows for all Id's ;  ok"
            '-- ID GETTER
            Public Property BMERKId(ByVal index As Integer) As String
                Get
                    ' Resolves the positional overload because index is an Integer; the
                    ' null-conditional turns a missing row into Nothing.
                    Return BMERKIDBER_Row(index)?.IDDB
                End Get
                Set(value As String)
                    ' Writing an id at a position beyond the current count creates the intervening
                    ' children first, then overwrites IDDB on the one at index.
                    BMERKIDBER_Row(index, True).IDDB = value
                End Set
            End Property
#End Region


#Region "Legacy-Support:  ''' Returns the Child-Value of the specified Index for element 'BMERK' and Attribute 'POS1' for ID. Returns Nothing if no Row is found.;  ok"
            Public Property BMERKEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    ' The empty argument keeps ensureRow at False, so reading an unknown id or too
                    ' high a skipRows returns Nothing and adds no rows.
                    Dim row = BMERKIDBER_Row(id, , skipRows)
                    If row IsNot Nothing Then Return row.VALUEDB
                    Return Nothing
                End Get
                Set(value As String)
                ' Writes VALUEDB on the skipRows-th child with this id, first creating children
                ' tagged with that id if there are too few.
                Me.BMERKIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property
#End Region


#Region "Functional Support:  ''' Returns the Child-Row with the specified Index for element 'BMERK';  ok"

            ''' <summary>
            ''' Positional counterpart of BMERKEl(id): index counts all BMERKIDBER children,
            ''' whichever id they carry.
            ''' </summary>
            Public Property BMERKEl(ByVal index As Integer) As String
                Get
                    ' Reads without creating rows; an index past the end yields Nothing.
                    Dim row = BMERKIDBER_Row(index)
                    If row IsNot Nothing Then Return row.VALUEDB
                    Return Nothing
                End Get
                Set(value As String)
                    ' Creates any missing BMERKIDBER children up to index, then sets VALUEDB on
                    ' the one at index.
                    BMERKIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property
#End Region


#Region "Functional Support:  ''' Returns the Child-Row with the specified Index for 'ANMNRIDBER' ;  ok"

            '-- ROW GETTER ...
            '  - Normal
            Public ReadOnly Property ANMNRIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow
                Get
                    ' Positional lookup over all ANMNRIDBER children, used by ANMNRId and
                    ' ANMNREl(index).
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("ANMNRIDBER"), ANMNRIDBERView.ANMNRIDBERTable)
                    Dim rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    Dim row As ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow
                    If rows.Count > rowIndex Then
                        ' Existing child at rowIndex is returned as is; no keys or IDX are
                        ' touched.
                        row = CType(rows(rowIndex), ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                    ElseIf ensureRow Then
                        Do
                            row = CType(childTable.NewRow(), ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY  ' must be done implicitelly prior to setting IDX
                            row.IDX = rows.Count
                            ' After AddRow the rows collection is expected to count the new child,
                            ' which is what advances the loop toward rowIndex.
                            childTable.AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            '  - for Id
            Public ReadOnly Property ANMNRIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("ANMNRIDBER"), ANMNRIDBERView.ANMNRIDBERTable)
                    ' Narrows the ANMNRIDBER group to children whose IDDB equals id, through the
                    ' index on REFPKEY and IDDB.
                    Dim rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn, childTable.IDDBColumn}).Rows(New Object() {PKEY, id})
                    Dim row As ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow
                    If rows.Count > skipRows Then
                        row = CType(rows(skipRows), ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                    ElseIf ensureRow Then
                        Do
                            row = CType(childTable.NewRow(), ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY  ' must be done implicitelly prior to setting IDX
                            ' IDX is numbered within the group for this id, so children with
                            ' different ids can share IDX values.
                            row.IDX = rows.Count
                            ' Tagging the new row with id before AddRow puts it in the group the
                            ' loop condition counts.
                            row.IDDB = id
                            childTable.AddRow(row)
                        Loop While rows.Count <= skipRows
                    Else
                        ' No ensureRow and no match at skipRows gives Nothing.
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Returns child record IEnumerable for 'ANMNRIDBER'
            ''' </summary>
            Public ReadOnly Property ANMNRIDBER_Rows As IEnumerable(Of ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("ANMNRIDBER"), ANMNRIDBERView.ANMNRIDBERTable)
                    ' Every ANMNRIDBER child of this row, whatever its id, with no rows created.
                    Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Returns  child record IEnumerable for 'ANMNRIDBER' and Id
            ''' </summary>
            Public ReadOnly Property ANMNRIDBER_Rows(ByVal id As String) As IEnumerable(Of ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("ANMNRIDBER"), ANMNRIDBERView.ANMNRIDBERTable)
                    ' Children of this row carrying the given id, in the order skipRows walks
                    ' them.
                    Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn, childTable.IDDBColumn}).Rows(New Object() {PKEY, id}).AsEnumerable(Of ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)()
                End Get
            End Property

#End Region


#Region "Legacy-Support:  ''' Returns the Child-Row with the specified Index of element 'ANMNRId' for rows for all Id's ;  ok"
            '-- ID GETTER
            Public Property ANMNRId(ByVal index As Integer) As String
                Get
                    ' Reads IDDB of the index-th child counted over all ids, or Nothing when there
                    ' is none.
                    Return ANMNRIDBER_Row(index)?.IDDB
                End Get
                Set(value As String)
                    ' Setting an id at a position beyond the current count first creates the
                    ' intervening children, which carry no IDDB.
                    ANMNRIDBER_Row(index, True).IDDB = value
                End Set
            End Property
#End Region


#Region "Legacy-Support:  ''' Returns the Child-Value of the specified Index for element 'ANMNR' and Attribute 'POS1' for ID. Returns Nothing if no Row is found.;  ok"
            Public Property ANMNREl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    ' ensureRow is omitted and defaults to False, so reading never appends
                    ' children.
                    Dim row = ANMNRIDBER_Row(id, , skipRows)
                    If row IsNot Nothing Then Return row.VALUEDB
                    Return Nothing
                End Get
                Set(value As String)
                ' Writes VALUEDB on the skipRows-th child with this id, creating id-tagged
                ' children first if there are too few.
                Me.ANMNRIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property
#End Region


#Region "Functional Support:  ''' Returns the Child-Row with the specified Index for element 'ANMNR';  ok"

            ''' <summary>
            ''' index counts all ANMNRIDBER children, not those sharing an id; mixing this with the
            ''' id overload addresses the same rows by different positions.
            ''' </summary>
            Public Property ANMNREl(ByVal index As Integer) As String
                Get
                    Dim row = ANMNRIDBER_Row(index)
                    If row IsNot Nothing Then Return row.VALUEDB
                    Return Nothing
                End Get
                Set(value As String)
                    ' A write to a missing position creates children up to index, then sets
                    ' VALUEDB on the one at index.
                    ANMNRIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property
#End Region


#Region "Legacy-Support:  Returns the Child-Row with the specified Index.   ok"
            ''' <summary>
            ''' Positional lookup over all VOLLMIDBER children, used by VOLLMId and VOLLMEl(index).
            ''' </summary>
            Public ReadOnly Property VOLLMIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("VOLLMIDBER"), VOLLMIDBERView.VOLLMIDBERTable)
                    Dim rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    Dim row As VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow)
                    ElseIf ensureRow Then
                        Do
                            ' Each new child is created from the VOLLMIDBER table and only becomes
                            ' part of the group once AddRow runs.
                            row = CType(childTable.NewRow(), VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY  ' must be done implicitelly prior to setting IDX
                            ' IDX equals the child's position among all VOLLMIDBER children of
                            ' this row.
                            row.IDX = rows.Count
                            childTable.AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        ' Nothing tells the caller there is no VOLLMIDBER child at rowIndex.
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property
#End Region


#Region "Functional Support:  ''' Returns the Child-Row with the specified Index for 'VOLLMIDBER' ;  ok"

            '-- ROW GETTER ...
            '  - for Id
            Public ReadOnly Property VOLLMIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("VOLLMIDBER"), VOLLMIDBERView.VOLLMIDBERTable)
                    ' The two-column index selects children of this row whose IDDB equals id.
                    Dim rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn, childTable.IDDBColumn}).Rows(New Object() {PKEY, id})
                    Dim row As VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow
                    If rows.Count > skipRows Then
                        ' skipRows is a zero-based position within the id group, not within all
                        ' children.
                        row = CType(rows(skipRows), VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow)
                    ElseIf ensureRow Then
                        Do
                            row = CType(childTable.NewRow(), VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY  ' must be done implicitelly prior to setting IDX
                            ' IDX counts within the id group: the first child created for a new id
                            ' gets IDX 0 even if other children exist.
                            row.IDX = rows.Count
                            ' Set before AddRow so the new child matches the id group the loop
                            ' counts.
                            row.IDDB = id
                            childTable.AddRow(row)
                        Loop While rows.Count <= skipRows
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Returns child record IEnumerable for 'VOLLMIDBER'
            ''' </summary>
            Public ReadOnly Property VOLLMIDBER_Rows As IEnumerable(Of VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow)
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("VOLLMIDBER"), VOLLMIDBERView.VOLLMIDBERTable)
                    ' All VOLLMIDBER children of this row, with no rows created.
                    Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow)()
                End Get
            End Property


            ''' <summary>
            ''' Returns  child record IEnumerable for 'VOLLMIDBER' and Id
            ''' </summary>
            Public ReadOnly Property VOLLMIDBER_Rows(ByVal id As String) As IEnumerable(Of VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow)
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("VOLLMIDBER"), VOLLMIDBERView.VOLLMIDBERTable)
                    ' Children of this row carrying the given id, in the order skipRows indexes
                    ' them.
                    Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn, childTable.IDDBColumn}).Rows(New Object() {PKEY, id}).AsEnumerable(Of VOLLMIDBERView.VOLLMIDBERTable.VOLLMIDBERRow)()
                End Get
            End Property

#End Region


#Region "Legacy-Support:  ''' Returns the Child-Row with the specified Index of element 'VOLLMId' for rows for all Id's ;  ok"
            '-- ID GETTER
            Public Property VOLLMId(ByVal index As Integer) As String
                Get
                    ' IDDB of the index-th VOLLMIDBER child across all ids, or Nothing if the
                    ' position does not exist.
                    Return VOLLMIDBER_Row(index)?.IDDB
                End Get
                Set(value As String)
                    ' A write at a position beyond the current count creates the intervening
                    ' children before setting IDDB on the one at index.
                    VOLLMIDBER_Row(index, True).IDDB = value
                End Set
            End Property
#End Region


#Region "Legacy-Support:  ''' Returns the Child-Value of the specified Index for element 'VOLLM' and Attribute 'POS1' for ID. Returns Nothing if no Row is found.;  ok"
            Public Property VOLLMEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    ' Reads the skipRows-th child with this id without creating rows.
                    Dim row = VOLLMIDBER_Row(id, , skipRows)
                    If row IsNot Nothing Then
                        Return row.VALUEDB
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    ' With no child for this id and skipRows 0, one id-tagged child is created and
                    ' receives the value.
                    VOLLMIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property
#End Region


#Region "Functional Support:  ''' Returns the Child-Row with the specified Index for element 'VOLLM';  ok"

            ''' <summary>
            ''' index counts over all VOLLMIDBER children, so the same child can have a different
            ''' position here than in VOLLMEl(id).
            ''' </summary>
            Public Property VOLLMEl(ByVal index As Integer) As String
                Get
                    Dim row = VOLLMIDBER_Row(index)
                    ' Nothing when index is past the last child.
                    If row IsNot Nothing Then Return row.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    ' Fills the group up to index before writing VALUEDB.
                    VOLLMIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property
#End Region

#Region "Legacy-Support:  Returns the Child-Row with the specified Index.   ok"
            ''' <summary>
            ''' Positional lookup over all VIELZWIDBER children, used by VIELZWId and
            ''' VIELZWEl(index).
            ''' </summary>
            Public ReadOnly Property VIELZWIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                    Dim rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    ElseIf ensureRow Then
                        Do
                            row = CType(childTable.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY  ' must be done implicitelly prior to setting IDX
                            row.IDX = rows.Count
                            ' AddRow puts the child into the table; the loop expects rows to count
                            ' it on the next check.
                            childTable.AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        ' Without ensureRow a missing position yields Nothing.
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Returns the Child-Row with the specified Index for 'VIELZWIDBER' 
            ''' </summary>
            Public ReadOnly Property VIELZWIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                    ' Restricts the VIELZWIDBER group to children carrying this id, through the
                    ' index on REFPKEY and IDDB.
                    Dim rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn, childTable.IDDBColumn}).Rows(New Object() {PKEY, id})
                    Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                    ' skipRows selects among children with this id only; 0 is the first match.
                    If rows.Count > skipRows Then
                        row = CType(rows(skipRows), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    ElseIf ensureRow Then
                        Do
                            row = CType(childTable.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY  ' must be done implicitelly prior to setting IDX
                            ' IDX numbers the row within the id group, not among all VIELZWIDBER
                            ' children.
                            row.IDX = rows.Count
                            ' Tagging with id before AddRow makes the new row count toward the
                            ' group that ends the loop.
                            row.IDDB = id
                            childTable.AddRow(row)
                        Loop While rows.Count <= skipRows
                    Else
                        ' Nothing when fewer than skipRows plus one children carry this id and
                        ' ensureRow is False.
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Returns child record IEnumerable 
            ''' </summary>
            Public ReadOnly Property VIELZWIDBER_Rows As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                    ' All VIELZWIDBER children of this row, regardless of id; enumerating adds no
                    ' rows.
                    Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()

                End Get
            End Property
            ''' <summary>
            ''' Typed sequence of the children of this row that carry the given id, matching the
            ''' group skipRows counts in.
            ''' </summary>
            Public ReadOnly Property VIELZWIDBER_Rows(ByVal id As String) As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                Get
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                    Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn, childTable.IDDBColumn}).Rows(New Object() {PKEY, id}).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()

                End Get
            End Property
#End Region


#Region "Legacy-Support:  ''' Returns the Child-Row with the specified Index of element 'VIELZWId' for rows for all Id's ;  ok"
            '-- ID GETTER
            Public Property VIELZWId(ByVal index As Integer) As String
                Get
                    ' Reads IDDB of the index-th child across all ids, or Nothing when the
                    ' position is missing.
                    Return VIELZWIDBER_Row(index)?.IDDB
                End Get
                Set(value As String)
                    ' A write at a position beyond the current count creates children without ids
                    ' up to index, then sets IDDB on the one at index.
                    VIELZWIDBER_Row(index, True).IDDB = value
                End Set
            End Property
#End Region


#Region "Legacy-Support:  ''' Returns the Child-Value of the specified Index for element 'VIELZW' and Attribute 'POS1' for ID. Returns Nothing if no Row is found.;  ok"
            Public Property VIELZWEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    ' ensureRow defaults to False here, so reading an unknown id returns Nothing
                    ' without adding rows.
                    Dim row = VIELZWIDBER_Row(id, , skipRows)
                    If row IsNot Nothing Then
                        Return row.VALUEDB
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    ' Writes VALUEDB on the skipRows-th child with this id; with one match and
                    ' skipRows 1, one new id-tagged child is created and written.
                    VIELZWIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property
#End Region


#Region "Functional Support:  ''' Returns the Child-Row with the specified Index for element 'VIELZW' ;  ok"
            ''' <summary>
            ''' Reading never adds rows; writing sets VALUEDB on the row at index, asking for it with
            ''' ensureRow True.
            ''' </summary>
            Public Property VIELZWEl(ByVal index As Integer) As String
                Get
                    ' A position past the last child gives Nothing.
                    Dim row = VIELZWIDBER_Row(index)
                    If row IsNot Nothing Then
                        Return row.VALUEDB
                    End If
                    Return Nothing
                End Get
                Set(value As String)
                    ' Writing index 2 on an empty group creates three children and sets VALUEDB
                    ' only on the third.
                    Me.VIELZWIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property
#End Region

        End Class
    End Class
End Class

End Namespace
