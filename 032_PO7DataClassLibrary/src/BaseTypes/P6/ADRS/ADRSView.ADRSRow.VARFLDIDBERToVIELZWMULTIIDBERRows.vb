' Gives each row of the ADRS table access to child tables whose rows point back to it: a child
' belongs to this row when its REFPKEY equals this row's PKEY. The VARFLDIDBER, VERBANDBER,
' VIELZWIDBER and VIELZWMULTIIDBER groups can hold many children per row. These are reached by
' zero-based position, and the VARFLDIDBER and VIELZWIDBER groups can also be reached by the pair
' of REFPKEY and IDDB. Their getters return Nothing for a missing child unless ensureRow is True,
' in which case new rows are appended until the requested one exists. The remaining groups keep
' one child per row, and their _Row accessors create that child on first access. The string
' properties built on top read VALUEDB, and the single-value setters copy a changed value into
' both VALUEDB and VALUE.
Imports PO7DataClassLibrary.BaseTypes.Type.ADRS
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.ADRS
  Partial Public Class ADRSView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Properties"
#Region "Tables"

#End Region
#End Region

#Region "ModelView Members"
#Region "Subclasses"
    Partial Public Class ADRSTable
      Inherits ObroFen.Data.Specialized.ModelTable
#Region "Subclasses"
      Partial Public Class ADRSRow
        Inherits ObroFen.Data.ModelRow

#Region "Properties"
#Region "Sub VARFLDIDBER"
        ''' <summary>
        ''' Returns the VARFLDIDBER child at position rowIndex among all children of this row.
        ''' Without ensureRow, a missing position yields Nothing. With ensureRow, the gap up to
        ''' rowIndex is filled with new rows, so the VARFLDId and VARFLDEl setters can write to any
        ''' position without checking first that it exists.
        ''' </summary>
        Public ReadOnly Property VARFLDIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
          Get
            Dim row As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
            Dim table As VARFLDIDBERView.VARFLDIDBERTable = DirectCast(GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
            ' The index uses only the REFPKEY column, so rowIndex counts across every child of
            ' this row whatever its IDDB, not within one id.
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' Positions are zero-based: rowIndex 0 needs at least one child row, and rowIndex 2
            ' needs three.
            If rows.Count > rowIndex Then
              row = DirectCast(rows(rowIndex), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
            ElseIf ensureRow Then
              ' The exit test re-reads rows.Count, so the loop relies on the index collection
              ' growing as table.AddRow adds a matching row. With no children and rowIndex 2, the
              ' passes create rows with IDX 0, 1 and 2, and the row with IDX 2 is returned. With
              ' one existing child, they create IDX 1 and 2.
              Do
                row = DirectCast(table.NewRow(), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                ' The "N" format writes the GUID as 32 hexadecimal digits with no hyphens, giving
                ' each new child its own PKEY.
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = PKEY
                ' IDX is the count of matching rows before this one is added, so new rows continue
                ' the numbering of the rows already present.
                row.IDX = rows.Count
                table.AddRow(row)
              Loop While rows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Looks up children by the pair of REFPKEY and IDDB, so only this row's children that
        ''' carry the given id count. skipRows chooses among several such children, with zero
        ''' meaning the first. Rows created under ensureRow already carry IDDB equal to id, so a
        ''' later lookup for the same id finds them.
        ''' </summary>
        Public ReadOnly Property VARFLDIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
          Get
            Dim row As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
            Dim table As VARFLDIDBERView.VARFLDIDBERTable = DirectCast(GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(New Object() {PKEY, id})
            If rows.Count > skipRows Then
              row = DirectCast(rows(skipRows), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
            ElseIf ensureRow Then
              Do
                row = DirectCast(table.NewRow(), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = PKEY
                ' Here rows holds only the matches for this id, so IDX numbers rows within one id.
                ' For example, with one existing row for id and skipRows 1, a single row with IDX
                ' 1 is created and returned, even if a child with another id already has IDX 1.
                row.IDX = rows.Count
                row.IDDB = id
                table.AddRow(row)
              Loop While rows.Count <= skipRows
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Enumerates every VARFLDIDBER child of this row through the REFPKEY index, without
        ''' creating any rows.
        ''' </summary>
        Public ReadOnly Property VARFLDIDBER_Rows As IEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
          Get
            Dim table As VARFLDIDBERView.VARFLDIDBERTable = DirectCast(GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
            Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Works like the parameterless form but keeps only children whose IDDB equals id, using
        ''' the same two-column index as the id-based VARFLDIDBER_Row.
        ''' </summary>
        Public ReadOnly Property VARFLDIDBER_Rows(id As String) As IEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
          Get
            Dim table As VARFLDIDBERView.VARFLDIDBERTable = DirectCast(GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
            Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(New Object() {PKEY, id}).AsEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Maps a position to the IDDB stored on the child at that position. Reading a missing
        ''' position gives Nothing through the null-conditional and creates nothing. Writing first
        ''' fills in rows up to index, so assigning VARFLDId(3) on a row with no children creates
        ''' four rows and sets IDDB only on the last one.
        ''' </summary>
        Public Property VARFLDId(index As Integer) As String
          Get
            Return VARFLDIDBER_Row(index, False)?.IDDB
          End Get
          Set(value As String)
            VARFLDIDBER_Row(index, True).IDDB = value
          End Set
        End Property

        ''' <summary>
        ''' Reads or writes VALUEDB of the child found by id and skipRows. The getter passes
        ''' skipRows by name, so ensureRow keeps its False default and a read never adds rows. The
        ''' setter passes True, so it creates a row with IDDB set to id when no match exists.
        ''' </summary>
        Public Property VARFLDEl(id As String, Optional skipRows As Integer = 0) As String
          Get
            Dim row = VARFLDIDBER_Row(id, skipRows:=skipRows)
            If row IsNot Nothing Then
              Return row.VALUEDB
            End If
            Return Nothing
          End Get
          Set(value As String)
            VARFLDIDBER_Row(id, True, skipRows).VALUEDB = value
          End Set
        End Property
        ''' <summary>
        ''' Positional counterpart of the id-based VARFLDEl. Rows are chosen by position across all
        ''' children, so a row created by this setter has no IDDB until VARFLDId is set for the same
        ''' index.
        ''' </summary>
        Public Property VARFLDEl(index As Integer) As String
          Get
            Dim row = VARFLDIDBER_Row(index)
            If row IsNot Nothing Then
              Return row.VALUEDB
            End If
            Return Nothing
          End Get
          Set(value As String)
            ' Any missing positions below index are created as well, each with empty values; only
            ' the row at index receives the value.
            VARFLDIDBER_Row(index, True).VALUEDB = value
          End Set
        End Property
#End Region
#Region "Sub VERBANDBER"
        ''' <summary>
        ''' Positional accessor for VERBANDBER children, built the same way as VARFLDIDBER_Row. This
        ''' group has no lookup by id, so its children are reached only by position or through
        ''' VERBANDBER_Rows.
        ''' </summary>
        Public ReadOnly Property VERBANDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As VERBANDBERView.VERBANDBERTable.VERBANDBERRow
          Get
            Dim row As VERBANDBERView.VERBANDBERTable.VERBANDBERRow
            Dim table As VERBANDBERView.VERBANDBERTable = DirectCast(GetSafeChildTableProperties("VERBANDBER"), VERBANDBERView.VERBANDBERTable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count > rowIndex Then
              row = DirectCast(rows(rowIndex), VERBANDBERView.VERBANDBERTable.VERBANDBERRow)
            ElseIf ensureRow Then
              Do
                row = DirectCast(table.NewRow(), VERBANDBERView.VERBANDBERTable.VERBANDBERRow)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = PKEY
                row.IDX = rows.Count
                table.AddRow(row)
              Loop While rows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Enumerates all VERBANDBER children of this row through the REFPKEY index, without adding
        ''' rows.
        ''' </summary>
        Public ReadOnly Property VERBANDBER_Rows As IEnumerable(Of VERBANDBERView.VERBANDBERTable.VERBANDBERRow)
          Get
            Dim table As VERBANDBERView.VERBANDBERTable = DirectCast(GetSafeChildTableProperties("VERBANDBER"), VERBANDBERView.VERBANDBERTable)
            Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of VERBANDBERView.VERBANDBERTable.VERBANDBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Reads VALUEDB at a position without creating rows. The setter creates the missing rows
        ''' up to index before writing, as VARFLDEl does.
        ''' </summary>
        Public Property VERBANDEl(index As Integer) As String
          Get
            Dim row = VERBANDBER_Row(index)
            If row IsNot Nothing Then
              Return row.VALUEDB
            End If
            Return Nothing
          End Get
          Set(value As String)
            VERBANDBER_Row(index, True).VALUEDB = value
          End Set
        End Property
#End Region
#Region "Sub VIELZWIDBER"
        ''' <summary>
        ''' VIELZWIDBER children follow the same scheme as VARFLDIDBER: position runs over all
        ''' children of this row, and missing positions are filled only when ensureRow is True.
        ''' </summary>
        Public ReadOnly Property VIELZWIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
          Get
            Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
            Dim table As VIELZWIDBERView.VIELZWIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count > rowIndex Then
              row = DirectCast(rows(rowIndex), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
            ElseIf ensureRow Then
              Do
                row = DirectCast(table.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = PKEY
                row.IDX = rows.Count
                table.AddRow(row)
              Loop While rows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Looks up children through the REFPKEY and IDDB index. Created rows get IDDB set to id
        ''' and an IDX counted only among rows with that id, so skipRows 0 on an id with no rows
        ''' creates one row with IDX 0.
        ''' </summary>
        Public ReadOnly Property VIELZWIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
          Get
            Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
            Dim table As VIELZWIDBERView.VIELZWIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(New Object() {PKEY, id})
            If rows.Count > skipRows Then
              row = DirectCast(rows(skipRows), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
            ElseIf ensureRow Then
              Do
                row = DirectCast(table.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = PKEY
                row.IDX = rows.Count
                row.IDDB = id
                table.AddRow(row)
              Loop While rows.Count <= skipRows
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        Public ReadOnly Property VIELZWIDBER_Rows As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
          Get
            Dim table As VIELZWIDBERView.VIELZWIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
            Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Narrows the enumeration to children carrying the given id and never creates rows.
        ''' </summary>
        Public ReadOnly Property VIELZWIDBER_Rows(id As String) As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
          Get
            Dim table As VIELZWIDBERView.VIELZWIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
            Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(New Object() {PKEY, id}).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Reads the IDDB of the child at index, giving Nothing when that position does not exist.
        ''' As with VARFLDId, only the setter creates rows.
        ''' </summary>
        Public Property VIELZWId(index As Integer) As String
          Get
            Return VIELZWIDBER_Row(index, False)?.IDDB
          End Get
          Set(value As String)
            VIELZWIDBER_Row(index, True).IDDB = value
          End Set
        End Property

        ''' <summary>
        ''' The getter never creates a row and returns Nothing when no match exists. The setter
        ''' creates the matching row with IDDB set to id when needed, then writes VALUEDB.
        ''' </summary>
        Public Property VIELZWEl(id As String, Optional skipRows As Integer = 0) As String
          Get
            Dim row = VIELZWIDBER_Row(id, skipRows:=skipRows)
            If row IsNot Nothing Then
              Return row.VALUEDB
            End If
            Return Nothing
          End Get
          Set(value As String)
            VIELZWIDBER_Row(id, True, skipRows).VALUEDB = value
          End Set
        End Property
        ''' <summary>
        ''' Addresses children by position across all ids. A row created here has no IDDB until
        ''' VIELZWId is set for the same index.
        ''' </summary>
        Public Property VIELZWEl(index As Integer) As String
          Get
            Dim row = VIELZWIDBER_Row(index)
            If row IsNot Nothing Then
              Return row.VALUEDB
            End If
            Return Nothing
          End Get
          Set(value As String)
            VIELZWIDBER_Row(index, True).VALUEDB = value
          End Set
        End Property
#End Region
#Region "Sub VIELZWMULTIIDBER"
        ''' <summary>
        ''' VIELZWMULTIIDBER has only positional access and enumeration. In this file, the
        ''' VIELZWMULTIEl setter is the only member that passes ensureRow as True for it.
        ''' </summary>
        Public ReadOnly Property VIELZWMULTIIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow
          Get
            Dim row As VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow
            Dim table As VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWMULTIIDBER"), VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count > rowIndex Then
              row = DirectCast(rows(rowIndex), VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow)
            ElseIf ensureRow Then
              Do
                row = DirectCast(table.NewRow(), VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = PKEY
                row.IDX = rows.Count
                table.AddRow(row)
              Loop While rows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        Public ReadOnly Property VIELZWMULTIIDBER_Rows As IEnumerable(Of VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow)
          Get
            Dim table As VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWMULTIIDBER"), VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable)
            Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Like VERBANDEl, a read at a missing index gives Nothing, and a write first creates rows
        ''' up to index.
        ''' </summary>
        Public Property VIELZWMULTIEl(index As Integer) As String
          Get
            Dim row = VIELZWMULTIIDBER_Row(index)
            If row IsNot Nothing Then
              Return row.VALUEDB
            End If
            Return Nothing
          End Get
          Set(value As String)
            VIELZWMULTIIDBER_Row(index, True).VALUEDB = value
          End Set
        End Property
#End Region

        ''' <summary>
        ''' Returns the single ANSVOR child of this row, creating and adding it on first use, so the
        ''' result is never Nothing. If several children share this REFPKEY, the one at position 0
        ''' is used. Unlike the multi-row groups, no IDX is set on the created row.
        ''' </summary>
        Public ReadOnly Property ANSVOR_Row As ADRSView.ANSVORTable.ANSVORRow
          Get
            Dim row As ADRSView.ANSVORTable.ANSVORRow
            Dim table As ADRSView.ANSVORTable = DirectCast(GetSafeChildTableProperties("ANSVOR"), ADRSView.ANSVORTable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), ADRSView.ANSVORTable.ANSVORRow)
            Else
              row = DirectCast(table.NewRow(), ADRSView.ANSVORTable.ANSVORRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property
        ''' <summary>
        ''' Reads and writes VALUEDB of the ANSVOR child. Because ANSVOR_Row creates the child when
        ''' it is absent, even reading this property adds a row to the child table.
        ''' </summary>
        Public Property ANSVOR As String
          Get
            Return ANSVOR_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With ANSVOR_Row
              ' The write happens only when Compare.String reports a difference, so assigning the
              ' current value again leaves the row untouched. VALUE receives the same string, and
              ' that is what ANSVOR_DESC returns.
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reads VALUE rather than VALUEDB. Within this file, VALUE is written only by the ANSVOR
        ''' setter, with the same string it writes to VALUEDB.
        ''' </summary>
        Public ReadOnly Property ANSVOR_DESC As String
          Get
            Return ANSVOR_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Uses the same get-or-create pattern as ANSVOR_Row for the BABREDE child, so it never
        ''' returns Nothing.
        ''' </summary>
        Public ReadOnly Property BABREDE_Row As ADRSView.BABREDETable.BABREDERow
          Get
            Dim row As ADRSView.BABREDETable.BABREDERow
            Dim table As ADRSView.BABREDETable = DirectCast(GetSafeChildTableProperties("BABREDE"), ADRSView.BABREDETable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), ADRSView.BABREDETable.BABREDERow)
            Else
              row = DirectCast(table.NewRow(), ADRSView.BABREDETable.BABREDERow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property
        ''' <summary>
        ''' As with ANSVOR, the getter creates the child row when none exists, and the setter writes
        ''' VALUEDB and VALUE only when the value changes.
        ''' </summary>
        Public Property BABREDE As String
          Get
            Return BABREDE_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With BABREDE_Row
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE, which the BABREDE setter keeps equal to VALUEDB on every change it makes.
        ''' </summary>
        Public ReadOnly Property BABREDE_DESC As String
          Get
            Return BABREDE_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Get-or-create accessor for the BANREDE child: position 0 if present, otherwise a new row
        ''' linked through REFPKEY.
        ''' </summary>
        Public ReadOnly Property BANREDE_Row As ADRSView.BANREDETable.BANREDERow
          Get
            Dim row As ADRSView.BANREDETable.BANREDERow
            Dim table As ADRSView.BANREDETable = DirectCast(GetSafeChildTableProperties("BANREDE"), ADRSView.BANREDETable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), ADRSView.BANREDETable.BANREDERow)
            Else
              row = DirectCast(table.NewRow(), ADRSView.BANREDETable.BANREDERow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property
        ''' <summary>
        ''' Reading creates the BANREDE child if it is missing. Writing an unchanged value, as
        ''' judged by Compare.String, changes neither VALUEDB nor VALUE.
        ''' </summary>
        Public Property BANREDE As String
          Get
            Return BANREDE_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With BANREDE_Row
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property BANREDE_DESC As String
          Get
            Return BANREDE_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Get-or-create accessor for the BULA child. Every caller below relies on it returning a
        ''' row, so none of them checks for Nothing.
        ''' </summary>
        Public ReadOnly Property BULA_Row As ADRSView.BULATable.BULARow
          Get
            Dim row As ADRSView.BULATable.BULARow
            Dim table As ADRSView.BULATable = DirectCast(GetSafeChildTableProperties("BULA"), ADRSView.BULATable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), ADRSView.BULATable.BULARow)
            Else
              row = DirectCast(table.NewRow(), ADRSView.BULATable.BULARow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property
        ''' <summary>
        ''' Reads and writes VALUEDB of the BULA child. A changed value is copied into VALUE too,
        ''' which BULA_DESC reads back.
        ''' </summary>
        Public Property BULA As String
          Get
            Return BULA_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With BULA_Row
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property BULA_DESC As String
          Get
            Return BULA_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Get-or-create accessor for the DEBITORGR child, following the same pattern as the other
        ''' single-row groups.
        ''' </summary>
        Public ReadOnly Property DEBITORGR_Row As ADRSView.DEBITORGRTable.DEBITORGRRow
          Get
            Dim row As ADRSView.DEBITORGRTable.DEBITORGRRow
            Dim table As ADRSView.DEBITORGRTable = DirectCast(GetSafeChildTableProperties("DEBITORGR"), ADRSView.DEBITORGRTable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), ADRSView.DEBITORGRTable.DEBITORGRRow)
            Else
              row = DirectCast(table.NewRow(), ADRSView.DEBITORGRTable.DEBITORGRRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property
        ''' <summary>
        ''' Reading creates the DEBITORGR child if it is absent. The setter writes VALUEDB and VALUE
        ''' only when the new value differs.
        ''' </summary>
        Public Property DEBITORGR As String
          Get
            Return DEBITORGR_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With DEBITORGR_Row
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property DEBITORGR_DESC As String
          Get
            Return DEBITORGR_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create accessor for the GESCHLECHT child, whose rows carry the additional columns
        ''' VALUE1 to VALUE5 that the property below resets.
        ''' </summary>
        Public ReadOnly Property GESCHLECHT_Row As ADRSView.GESCHLECHTTable.GESCHLECHTRow
          Get
            Dim row As ADRSView.GESCHLECHTTable.GESCHLECHTRow
            Dim table As ADRSView.GESCHLECHTTable = DirectCast(GetSafeChildTableProperties("GESCHLECHT"), ADRSView.GESCHLECHTTable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), ADRSView.GESCHLECHTTable.GESCHLECHTRow)
            Else
              row = DirectCast(table.NewRow(), ADRSView.GESCHLECHTTable.GESCHLECHTRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property
        ''' <summary>
        ''' Unlike the other single-value properties, a change here also resets the row's additional
        ''' columns along with VALUEDB and VALUE.
        ''' </summary>
        Public Property GESCHLECHT As String
          Get
            Return GESCHLECHT_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With GESCHLECHT_Row
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
                ' On a change, VALUE1, VALUE2, VALUE3 and VALUE5 are cleared to Nothing and VALUE4
                ' is set to 0, so no additional column keeps data belonging to the previous value.
                ' Assigning an unchanged value leaves all of them as they were.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
                .VALUE4 = 0
                .VALUE5 = Nothing
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE, which the GESCHLECHT setter sets to the same string as VALUEDB whenever
        ''' the value changes.
        ''' </summary>
        Public ReadOnly Property GESCHLECHT_DESC As String
          Get
            Return GESCHLECHT_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Get-or-create accessor for the KREWBERGRUNDNB child, taking position 0 or adding a new
        ''' linked row.
        ''' </summary>
        Public ReadOnly Property KREWBERGRUNDNB_Row As ADRSView.KREWBERGRUNDNBTable.KREWBERGRUNDNBRow
          Get
            Dim row As ADRSView.KREWBERGRUNDNBTable.KREWBERGRUNDNBRow
            Dim table As ADRSView.KREWBERGRUNDNBTable = DirectCast(GetSafeChildTableProperties("KREWBERGRUNDNB"), ADRSView.KREWBERGRUNDNBTable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), ADRSView.KREWBERGRUNDNBTable.KREWBERGRUNDNBRow)
            Else
              row = DirectCast(table.NewRow(), ADRSView.KREWBERGRUNDNBTable.KREWBERGRUNDNBRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property
        ''' <summary>
        ''' Reading creates the KREWBERGRUNDNB child when it is absent. Writing copies a changed
        ''' value into both VALUEDB and VALUE.
        ''' </summary>
        Public Property KREWBERGRUNDNB As String
          Get
            Return KREWBERGRUNDNB_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With KREWBERGRUNDNB_Row
              If Not Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property KREWBERGRUNDNB_DESC As String
          Get
            Return KREWBERGRUNDNB_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create accessor for the LANDSL child. Unlike the other single-row groups, this
        ''' file adds no string property or DESC accessor over it, so its columns are reached
        ''' through the returned row.
        ''' </summary>
        Public ReadOnly Property LANDSL_Row As ADRSView.LANDSLTable.LANDSLRow
          Get
            Dim row As ADRSView.LANDSLTable.LANDSLRow
            Dim table As ADRSView.LANDSLTable = DirectCast(GetSafeChildTableProperties("LANDSL"), ADRSView.LANDSLTable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), ADRSView.LANDSLTable.LANDSLRow)
            Else
              ' The new child gets a fresh PKEY and is linked back through REFPKEY before AddRow,
              ' so the next call finds it in the REFPKEY index instead of creating a second one.
              row = DirectCast(table.NewRow(), ADRSView.LANDSLTable.LANDSLRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property

#End Region

      End Class
#End Region
    End Class
#End Region
#End Region

  End Class

End Namespace
