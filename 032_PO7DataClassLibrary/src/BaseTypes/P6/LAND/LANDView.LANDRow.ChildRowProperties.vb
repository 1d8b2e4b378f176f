' Gives each LAND row typed access to its child rows in other tables. Each child row links back to
' its parent by holding the parent's PKEY in REFPKEY, and the accessors find children through an
' index on the child table. Two child kinds, BMERKIDBER and VARFLDIDBER, act as lists: a row is
' reached by position, or by IDDB value plus a count of matches to skip, and the string properties
' read or write IDDB and VALUEDB on those rows, creating missing rows when written. Six other
' child kinds each hold a single row that the accessor creates on first touch, even on a read, and
' their setters keep VALUEDB and VALUE in step. ADRSALGOTable defines the columns, row
' construction and cloning for one of those single-row child tables.
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.LAND

Partial Public Class LANDView
  Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class LANDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Partial Public Class LANDRow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' Returns the child at position rowIndex among this row's BMERKIDBER children, in the order
      ''' the REFPKEY index yields them. With ensureRow set, missing positions are filled first: for
      ''' rowIndex 2 and no children, rows with IDX 0, 1 and 2 are added and the last one is
      ''' returned. Without ensureRow, a position past the end gives Nothing.
      ''' </summary>
      Public ReadOnly Property BMERKIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
        Get
          Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
          ' GetSafeChildTableProperties supplies the child table by name, and the DirectCast
          ' throws if that object is not a BMERKIDBERTable.
          Dim tbl As BMERKIDBERView.BMERKIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
          ' The index is keyed on REFPKEY alone, so this collection holds every child of this row,
          ' whatever its IDDB.
          Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(Me.PKEY)
          If rows.Count > rowIndex Then
            row = DirectCast(rows(rowIndex), BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
          ElseIf ensureRow Then
            ' Each pass appends one row, and the loop ends only when rows.Count passes rowIndex.
            ' It therefore depends on AddRow making each new row appear in this same index
            ' collection.
            Do
              row = DirectCast(tbl.NewRow, BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
              ' The "N" format gives 32 hex digits without hyphens, so each created child gets a
              ' fresh key.
              row.PKEY = System.Guid.NewGuid.ToString("N")
              ' Setting REFPKEY ties the new row to this parent, which places it under this
              ' parent's key in the index read above.
              row.REFPKEY = Me.PKEY
              ' IDX is taken before AddRow, so it equals the new row's zero-based position among
              ' the children that exist at that moment.
              row.IDX = rows.Count
              tbl.AddRow(row)
            Loop While rows.Count <= rowIndex
          Else
            row = Nothing
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Finds the children whose IDDB equals id and returns the match at position skipRows, so
      ''' skipRows 1 picks the second row that shares that id. With ensureRow set, rows carrying
      ''' that id are appended until such a match exists. For example, with no matches and skipRows
      ''' 1, two rows with IDX 0 and 1 are created and the second is returned.
      ''' </summary>
      Public ReadOnly Property BMERKIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
        Get
          Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
          Dim tbl As BMERKIDBERView.BMERKIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
          ' This index is keyed on REFPKEY and IDDB together, so the count covers only this
          ' parent's rows with this id, not all of its children.
          Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn, tbl.IDDBColumn}).Rows(Me.PKEY, id)
          If rows.Count > skipRows Then
            row = DirectCast(rows(skipRows), BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
          ElseIf ensureRow Then
            Do
              row = DirectCast(tbl.NewRow, BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              ' Because rows is the id-filtered set, IDX counts only earlier rows with the same
              ' id, so it can equal the IDX of a child that has a different id.
              row.IDX = rows.Count
              ' IDDB is set before AddRow so that the new row falls into the (REFPKEY, IDDB) group
              ' whose count the loop condition checks.
              row.IDDB = id
              tbl.AddRow(row)
            Loop While rows.Count <= skipRows
          Else
            row = Nothing
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Yields all BMERKIDBER children of this row as typed rows. Unlike the _Row accessors, it
      ''' never adds rows, so a row with no children gives an empty sequence.
      ''' </summary>
      Public ReadOnly Property BMERKIDBER_Rows As IEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
        Get
          Dim tbl As BMERKIDBERView.BMERKIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
          Return tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' Yields only the children whose IDDB equals id, in index order. Like the parameterless
      ''' overload, it never creates rows.
      ''' </summary>
      Public ReadOnly Property BMERKIDBER_Rows(id As String) As IEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
        Get
          Dim tbl As BMERKIDBERView.BMERKIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
          Return tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn, tbl.IDDBColumn}).Rows(Me.PKEY, id).AsEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' Gets or sets the IDDB of the child at position index. The getter returns Nothing when that
      ''' position does not exist. The setter first creates any missing children up to index, each
      ''' with only PKEY, REFPKEY and IDX filled, and then writes IDDB on the last one.
      ''' </summary>
      Public Property BMERKId(index As Integer) As String
        Get
          Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow = Me.BMERKIDBER_Row(index, False)
          Return If(Object.ReferenceEquals(row, Nothing), Nothing, row.IDDB)
        End Get
        Set(value As String)
          Me.BMERKIDBER_Row(index, True).IDDB = value
        End Set
      End Property

      ''' <summary>
      ''' Gets or sets VALUEDB by id. The getter returns the VALUEDB of the skipRows-th child with
      ''' that IDDB, or Nothing if there is no such child. The setter appends rows with that id as
      ''' needed, so assigning to an unknown id adds a child rather than failing.
      ''' </summary>
      Public Property BMERKEl(id As String, Optional skipRows As Integer = 0) As String
        Get
          Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow = Me.BMERKIDBER_Row(id, False, skipRows)
          Return If(Object.ReferenceEquals(row, Nothing), Nothing, row.VALUEDB)
        End Get
        Set(value As String)
          Me.BMERKIDBER_Row(id, True, skipRows).VALUEDB = value
        End Set
      End Property

      ''' <summary>
      ''' Gets or sets VALUEDB by position. It shares BMERKIDBER_Row(index) with BMERKId, so for the
      ''' same index the two properties address one row: BMERKId its IDDB and this property its
      ''' VALUEDB.
      ''' </summary>
      Public Property BMERKEl(index As Integer) As String
        Get
          Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow = Me.BMERKIDBER_Row(index, False)
          Return If(Object.ReferenceEquals(row, Nothing), Nothing, row.VALUEDB)
        End Get
        Set(value As String)
          Me.BMERKIDBER_Row(index, True).VALUEDB = value
        End Set
      End Property

      ''' <summary>
      ''' Applies the same position lookup and fill rules as BMERKIDBER_Row(rowIndex) to the
      ''' VARFLDIDBER child table.
      ''' </summary>
      Public ReadOnly Property VARFLDIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
        Get
          Dim row As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
          Dim tbl As VARFLDIDBERView.VARFLDIDBERTable = DirectCast(Me.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
          Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(Me.PKEY)
          If rows.Count > rowIndex Then
            row = DirectCast(rows(rowIndex), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
          ElseIf ensureRow Then
            ' Appends one row per pass until the REFPKEY index reports more than rowIndex children
            ' for this parent.
            Do
              row = DirectCast(tbl.NewRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              ' IDX comes from the child count before the add, which gives the new row's
              ' zero-based position.
              row.IDX = rows.Count
              tbl.AddRow(row)
            Loop While rows.Count <= rowIndex
          Else
            row = Nothing
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Applies the id-and-skip lookup of BMERKIDBER_Row(id) to VARFLDIDBER. Created rows carry
      ''' IDDB = id and an IDX counted only among rows with that id.
      ''' </summary>
      Public ReadOnly Property VARFLDIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
        Get
          Dim row As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
          Dim tbl As VARFLDIDBERView.VARFLDIDBERTable = DirectCast(Me.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
          Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn, tbl.IDDBColumn}).Rows(Me.PKEY, id)
          If rows.Count > skipRows Then
            row = DirectCast(rows(skipRows), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
          ElseIf ensureRow Then
            Do
              row = DirectCast(tbl.NewRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              row.IDX = rows.Count
              row.IDDB = id
              tbl.AddRow(row)
            Loop While rows.Count <= skipRows
          Else
            row = Nothing
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Yields every VARFLDIDBER child of this row through the REFPKEY index and never creates
      ''' rows.
      ''' </summary>
      Public ReadOnly Property VARFLDIDBER_Rows As IEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
        Get
          Dim tbl As VARFLDIDBERView.VARFLDIDBERTable = DirectCast(Me.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
          Return tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' Yields the VARFLDIDBER children whose IDDB equals id. An id with no match gives an empty
      ''' sequence and adds nothing.
      ''' </summary>
      Public ReadOnly Property VARFLDIDBER_Rows(id As String) As IEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
        Get
          Dim tbl As VARFLDIDBERView.VARFLDIDBERTable = DirectCast(Me.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
          Return tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn, tbl.IDDBColumn}).Rows(Me.PKEY, id).AsEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' Gets or sets IDDB at a position. Reading past the end yields Nothing, while writing past
      ''' the end first creates the rows in between.
      ''' </summary>
      Public Property VARFLDId(index As Integer) As String
        Get
          Dim row As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow = Me.VARFLDIDBER_Row(index, False)
          Return If(Object.ReferenceEquals(row, Nothing), Nothing, row.IDDB)
        End Get
        Set(value As String)
          Me.VARFLDIDBER_Row(index, True).IDDB = value
        End Set
      End Property

      ''' <summary>
      ''' Writing a value for an id with fewer than skipRows + 1 matches appends rows with that id
      ''' until the requested match exists, then sets its VALUEDB.
      ''' </summary>
      Public Property VARFLDEl(id As String, Optional skipRows As Integer = 0) As String
        Get
          Dim row As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow = Me.VARFLDIDBER_Row(id, False, skipRows)
          Return If(Object.ReferenceEquals(row, Nothing), Nothing, row.VALUEDB)
        End Get
        Set(value As String)
          Me.VARFLDIDBER_Row(id, True, skipRows).VALUEDB = value
        End Set
      End Property

      ''' <summary>
      ''' Gets or sets VALUEDB by position and addresses the same row as VARFLDId for the same
      ''' index.
      ''' </summary>
      Public Property VARFLDEl(index As Integer) As String
        Get
          Dim row As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow = Me.VARFLDIDBER_Row(index, False)
          Return If(Object.ReferenceEquals(row, Nothing), Nothing, row.VALUEDB)
        End Get
        Set(value As String)
          Me.VARFLDIDBER_Row(index, True).VALUEDB = value
        End Set
      End Property

      ''' <summary>
      ''' Returns this row's single ADRSALGO child and creates and adds one when none exists, so
      ''' even a read through ADRSALGO or ADRSALGO_DESC adds a row to the child table. If several
      ''' children exist, only the first one the index yields is used.
      ''' </summary>
      Public ReadOnly Property ADRSALGO_Row As ADRSALGOTable.ADRSALGORow
        Get
          Dim tbl As ADRSALGOTable = DirectCast(Me.GetSafeChildTableProperties("ADRSALGO"), ADRSALGOTable)
          Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(Me.PKEY)
          If rows.Count <> 0 Then
            Return DirectCast(rows(0), ADRSALGOTable.ADRSALGORow)
          End If
          ' The created row gets a GUID PKEY and this row's PKEY as REFPKEY. IDX is not assigned
          ' and stays as NewRow left it.
          Dim newRow As ADRSALGOTable.ADRSALGORow = DirectCast(tbl.NewRow, ADRSALGOTable.ADRSALGORow)
          newRow.PKEY = System.Guid.NewGuid.ToString("N")
          newRow.REFPKEY = Me.PKEY
          tbl.AddRow(newRow)
          Return newRow
        End Get
      End Property

      ''' <summary>
      ''' The stored value lives in VALUEDB. ADRSALGO_DESC exposes VALUE, which this setter sets to
      ''' the same string.
      ''' </summary>
      Public Property ADRSALGO As String
        Get
          Return Me.ADRSALGO_Row.VALUEDB
        End Get
        Set(value As String)
          With Me.ADRSALGO_Row
            ' Compare.String gates the write, so assigning a value it treats as equal leaves
            ' VALUE, VALUE1 and VALUE2 as they were.
            If Not Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
              ' Each real change clears VALUE1 and VALUE2, which are the two columns that
              ' ADRSALGOTable tags with a ColFunction extended property.
              .VALUE1 = Nothing
              .VALUE2 = Nothing
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Matches ADRSALGO after a change made through that setter. Reading it still creates the
      ''' child row if none exists.
      ''' </summary>
      Public ReadOnly Property ADRSALGO_DESC As String
        Get
          Return Me.ADRSALGO_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Uses the same single-child pattern as ADRSALGO_Row for AUSLFAKT: it returns the first
      ''' child, or adds a new one with a GUID PKEY.
      ''' </summary>
      Public ReadOnly Property AUSLFAKT_Row As AUSLFAKTTable.AUSLFAKTRow
        Get
          Dim tbl As AUSLFAKTTable = DirectCast(Me.GetSafeChildTableProperties("AUSLFAKT"), AUSLFAKTTable)
          Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(Me.PKEY)
          If rows.Count <> 0 Then
            Return DirectCast(rows(0), AUSLFAKTTable.AUSLFAKTRow)
          End If
          Dim newRow As AUSLFAKTTable.AUSLFAKTRow = DirectCast(tbl.NewRow, AUSLFAKTTable.AUSLFAKTRow)
          newRow.PKEY = System.Guid.NewGuid.ToString("N")
          newRow.REFPKEY = Me.PKEY
          tbl.AddRow(newRow)
          Return newRow
        End Get
      End Property

      ''' <summary>
      ''' Unlike ADRSALGO, a change here sets only VALUEDB and VALUE and clears no other columns.
      ''' </summary>
      Public Property AUSLFAKT As String
        Get
          Return Me.AUSLFAKT_Row.VALUEDB
        End Get
        Set(value As String)
          With Me.AUSLFAKT_Row
            ' When Compare.String treats the values as equal, nothing is written, so VALUE keeps
            ' its current content.
            If Not Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Reading this description also creates the AUSLFAKT child when it is absent.
      ''' </summary>
      Public ReadOnly Property AUSLFAKT_DESC As String
        Get
          Return Me.AUSLFAKT_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Single-child accessor for ERDTEIL: it returns the first child under this PKEY or adds an
      ''' empty one.
      ''' </summary>
      Public ReadOnly Property ERDTEIL_Row As ERDTEILTable.ERDTEILRow
        Get
          Dim tbl As ERDTEILTable = DirectCast(Me.GetSafeChildTableProperties("ERDTEIL"), ERDTEILTable)
          Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(Me.PKEY)
          If rows.Count <> 0 Then
            Return DirectCast(rows(0), ERDTEILTable.ERDTEILRow)
          End If
          Dim newRow As ERDTEILTable.ERDTEILRow = DirectCast(tbl.NewRow, ERDTEILTable.ERDTEILRow)
          newRow.PKEY = System.Guid.NewGuid.ToString("N")
          newRow.REFPKEY = Me.PKEY
          tbl.AddRow(newRow)
          Return newRow
        End Get
      End Property

      ''' <summary>
      ''' Both the getter and the setter go through ERDTEIL_Row, so either one can add the child
      ''' row.
      ''' </summary>
      Public Property ERDTEIL As String
        Get
          Return Me.ERDTEIL_Row.VALUEDB
        End Get
        Set(value As String)
          With Me.ERDTEIL_Row
            If Not Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE, which the setter keeps equal to VALUEDB.
      ''' </summary>
      Public ReadOnly Property ERDTEIL_DESC As String
        Get
          Return Me.ERDTEIL_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Single-child accessor for PORTO that follows the same find-or-create rule.
      ''' </summary>
      Public ReadOnly Property PORTO_Row As PORTOTable.PORTORow
        Get
          Dim tbl As PORTOTable = DirectCast(Me.GetSafeChildTableProperties("PORTO"), PORTOTable)
          Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(Me.PKEY)
          If rows.Count <> 0 Then
            Return DirectCast(rows(0), PORTOTable.PORTORow)
          End If
          Dim newRow As PORTOTable.PORTORow = DirectCast(tbl.NewRow, PORTOTable.PORTORow)
          newRow.PKEY = System.Guid.NewGuid.ToString("N")
          newRow.REFPKEY = Me.PKEY
          tbl.AddRow(newRow)
          Return newRow
        End Get
      End Property

      ''' <summary>
      ''' The setter writes VALUEDB and VALUE together, and only when Compare.String reports a
      ''' difference.
      ''' </summary>
      Public Property PORTO As String
        Get
          Return Me.PORTO_Row.VALUEDB
        End Get
        Set(value As String)
          With Me.PORTO_Row
            If Not Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      Public ReadOnly Property PORTO_DESC As String
        Get
          Return Me.PORTO_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Backs LastModifiedBy. The child table name differs from the property name, so the value is
      ''' stored in USERDATAENIDBER rows.
      ''' </summary>
      Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
        Get
          Dim tbl As USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
          Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(Me.PKEY)
          If rows.Count <> 0 Then
            Return DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
          End If
          Dim newRow As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(tbl.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
          newRow.PKEY = System.Guid.NewGuid.ToString("N")
          newRow.REFPKEY = Me.PKEY
          tbl.AddRow(newRow)
          Return newRow
        End Get
      End Property

      ''' <summary>
      ''' Even reading this on a row without the child adds an empty USERDATAENIDBER row, whose
      ''' VALUEDB is then returned.
      ''' </summary>
      Public Property LastModifiedBy As String
        Get
          Return Me.USERDATAENIDBER_Row.VALUEDB
        End Get
        Set(value As String)
          With Me.USERDATAENIDBER_Row
            If Not Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      Public ReadOnly Property LastModifiedBy_DESC As String
        Get
          Return Me.USERDATAENIDBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Backs Author and follows the same find-or-create rule as the other single-child accessors.
      ''' </summary>
      Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
        Get
          Dim tbl As USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
          Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(New ModelColumn() {tbl.REFPKEYColumn}).Rows(Me.PKEY)
          If rows.Count <> 0 Then
            Return DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
          End If
          Dim newRow As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(tbl.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
          newRow.PKEY = System.Guid.NewGuid.ToString("N")
          newRow.REFPKEY = Me.PKEY
          tbl.AddRow(newRow)
          Return newRow
        End Get
      End Property

      ''' <summary>
      ''' The setter writes VALUEDB and VALUE together, and only when Compare.String finds the new
      ''' value different.
      ''' </summary>
      Public Property Author As String
        Get
          Return Me.USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(value As String)
          With Me.USERDATZUIDBER_Row
            If Not Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE from the USERDATZUIDBER child and creates that child if it is missing.
      ''' </summary>
      Public ReadOnly Property Author_DESC As String
        Get
          Return Me.USERDATZUIDBER_Row.VALUE
        End Get
      End Property

    End Class

  End Class

  '''<summary>
  '''Represents the strongly named DataTable class.
  '''</summary>
  Partial Public Class ADRSALGOTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' PKEY is the only column flagged IsPKey. The LANDRow accessors fill it with a GUID string.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    ''' <summary>
    ''' REFPKEY holds the parent LAND row's PKEY and is the column that the LANDRow accessors index
    ''' on.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    ''' <summary>
    ''' VALUEDB holds the value that the ADRSALGO property reads and writes.
    ''' </summary>
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
    ''' <summary>
    ''' VALUE1 and VALUE2 are cleared by the ADRSALGO setter whenever VALUEDB changes.
    ''' </summary>
    Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
    Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

    ''' <summary>
    ''' Parameterless constructor used by Clone. It builds the same column set but passes no parent
    ''' table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("ADRSALGO")
      Me.AddColumns()
      ' In both constructors, the columns are added before InitClass runs.
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Registers the table under the name ADRSALGO beneath the given LAND table.
    ''' </summary>
    Public Sub New(parentTable As LANDView.LANDTable)
      MyBase.New("ADRSALGO", parentTable)
      Me.AddColumns()
      Me.InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' InitClone receives a fresh ADRSALGOTable whose columns already exist from the protected
      ' constructor.
      Return Me.InitClone(New ADRSALGOTable)
    End Function

    ''' <summary>
    ''' Adds the columns in a fixed order, which sets their positions in Columns. Each ColFunction
    ''' tag is set right after its column is added.
    ''' </summary>
    Protected Sub AddColumns()
      MyBase.Columns.Add(PKEYColumn)
      MyBase.Columns.Add(REFPKEYColumn)
      MyBase.Columns.Add(IDXColumn)
      MyBase.Columns.Add(VALUEColumn)
      MyBase.Columns.Add(VALUEFICColumn)
      MyBase.Columns.Add(VALUEQMODEColumn)
      MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(VALUEDBColumn)
      MyBase.Columns.Add(VALUE1Column)
      VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
      MyBase.Columns.Add(VALUE2Column)
      VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
    End Sub

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Fills the primary-key column with the row's RowIdentifier. The LANDRow accessors then
      ' overwrite PKEY with a GUID string, so rows created there end up keyed by the GUID.
      result(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' Every new row passes through InitRow, so it has a key before any caller sets a field.
      Return Me.InitRow(New ADRSALGORow(Me))
    End Function

    ''' <summary>
    ''' Reports ADRSALGORow as the row class this table produces, matching what NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(ADRSALGORow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.TxtKz
      End Get
    End Property

    Partial Public Class ADRSALGORow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As ADRSALGOTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Each accessor casts the row's container to ADRSALGOTable to reach the column object, so
      ''' the row must belong to an ADRSALGOTable or the DirectCast throws InvalidCastException.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, ADRSALGOTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, ADRSALGOTable).PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' REFPKEY is what the parent's REFPKEY index groups by, so its value decides which LAND row
      ''' finds this row as its ADRSALGO child.
      ''' </summary>
      Public Property REFPKEY As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, ADRSALGOTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, ADRSALGOTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The LANDRow single-child accessors never assign IDX on ADRSALGO rows.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(Me._container, ADRSALGOTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(DirectCast(Me._container, ADRSALGOTable).IDXColumn, value)
        End Set
      End Property

    End Class

  End Class

End Class
End Namespace
