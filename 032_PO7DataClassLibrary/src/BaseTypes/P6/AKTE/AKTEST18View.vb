' Builds a model view that puts an AKTEST18 record and its KLASSMRLD attribute row side by side in
' one set of view columns, along with the typed tables and rows behind it. AKTEST18Table is built
' under an AKTE parent table. It creates its AKTEST18ST01 and KLASSMRLD child tables and relates
' each child's REFPKEY to its own PKEY. AKTEST18Row reaches child rows through the REFPKEY index,
' creating them on demand, and its KLASSMRLD property keeps VALUEDB, VALUE, VALUE1 and VALUE2 in
' step. AKTEST18View.CreateColumns wraps columns of both tables, and AKTEST18RowView reads and
' writes row values through the view's column getters.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE
Partial Public Class AKTEST18View
  Inherits ObroFen.Data.Specialized.ModelView

#Region "User-Table AKTEST18, primary fields"

  ''' <summary>
  ''' View columns that wrap AKTEST18 and KLASSMRLD table columns. They hold Nothing until
  ''' CreateColumns assigns them, and the public getters below return these fields as they are.
  ''' </summary>
  Protected _AKTEST18_KLASSMRNATColumn As ModelColumn(Of Boolean?, Boolean?)
  Protected _AKTEST18_KLASSMRANZMANColumn As ModelColumn(Of Integer, Integer)
  Protected _AKTEST18_KLASSMRANZColumn As ModelColumn(Of Integer, Integer)
  ''' <summary>
  ''' The KLASSMRLD_ fields wrap columns of the KLASSMRLD attribute table, so a view row shows
  ''' attribute values beside the AKTEST18 values. PKEY, REFPKEY and IDX of either table get no view
  ''' column.
  ''' </summary>
  Protected _KLASSMRLD_VALUEColumn As ModelColumn(Of String, String)
  Protected _KLASSMRLD_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _KLASSMRLD_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _KLASSMRLD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _KLASSMRLD_VALUEDBColumn As ModelColumn(Of String, String)
  Protected _KLASSMRLD_VALUE1Column As ModelColumn(Of String, String)
  Protected _KLASSMRLD_VALUE2Column As ModelColumn(Of String, String)

#End Region

#Region "Constructors"

  ''' <summary>
  ''' Builds a view bound straight to an AKTEST18Table; CreateView picks this constructor when no
  ''' parent row is given. Every constructor passes the same view name "AKTE_AKTEST18" to the base.
  ''' </summary>
  Public Sub New(ByVal mt As AKTEST18Table)
    MyBase.New("AKTE_AKTEST18", mt)
  End Sub

  ''' <summary>
  ''' The four parent-row overloads each match one branch of AKTEST18Table.CreateView, which casts
  ''' the parent row to the exact type before calling. They differ only in the static type of
  ''' parentRow.
  ''' </summary>
  Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
    MyBase.New("AKTE_AKTEST18", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
    MyBase.New("AKTE_AKTEST18", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As AKTEST18RowView, ByVal relation As ModelRelation)
    MyBase.New("AKTE_AKTEST18", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As AKTEST18Table.AKTEST18Row, ByVal relation As ModelRelation)
    MyBase.New("AKTE_AKTEST18", parentRow, relation)
  End Sub

#End Region

#Region "CreateColumns"

  ''' <summary>
  ''' Looks up both tables by name in _tables, so that map must hold "AKTEST18" and "KLASSMRLD"
  ''' entries when the base calls this. Each view column is named after its table prefix, an
  ''' underscore and the table column name: KLASSMRNAT of AKTEST18 becomes "AKTEST18_KLASSMRNAT".
  ''' Each column is stored in its field before it is added to Columns.
  ''' </summary>
  Protected Overrides Sub CreateColumns()

    Dim mt_AKTEST18 As AKTEST18Table = _tables.Value("AKTEST18")
    Dim mt_KLASSMRLD As KLASSMRLDTable = _tables.Value("KLASSMRLD")


    '-- Add all columns from mt
    _AKTEST18_KLASSMRNATColumn = New ModelColumn(Of Boolean?, Boolean?)("AKTEST18_KLASSMRNAT", mt_AKTEST18.KLASSMRNATColumn)
    Columns.Add(_AKTEST18_KLASSMRNATColumn)

    _AKTEST18_KLASSMRANZMANColumn = New ModelColumn(Of Integer, Integer)("AKTEST18_KLASSMRANZMAN", mt_AKTEST18.KLASSMRANZMANColumn)
    Columns.Add(_AKTEST18_KLASSMRANZMANColumn)

    _AKTEST18_KLASSMRANZColumn = New ModelColumn(Of Integer, Integer)("AKTEST18_KLASSMRANZ", mt_AKTEST18.KLASSMRANZColumn)
    Columns.Add(_AKTEST18_KLASSMRANZColumn)

    ' From here on the source table is KLASSMRLD. These seven columns follow the column order of
    ' KLASSMRLDTable, leaving out PKEY, REFPKEY and IDX.
    _KLASSMRLD_VALUEColumn = New ModelColumn(Of String, String)("KLASSMRLD_VALUE", mt_KLASSMRLD.VALUEColumn)
    Columns.Add(_KLASSMRLD_VALUEColumn)

    _KLASSMRLD_VALUEFICColumn = New ModelColumn(Of String, String)("KLASSMRLD_VALUEFIC", mt_KLASSMRLD.VALUEFICColumn)
    Columns.Add(_KLASSMRLD_VALUEFICColumn)

    _KLASSMRLD_VALUEQMODEColumn = New ModelColumn(Of String, String)("KLASSMRLD_VALUEQMODE", mt_KLASSMRLD.VALUEQMODEColumn)
    Columns.Add(_KLASSMRLD_VALUEQMODEColumn)

    _KLASSMRLD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KLASSMRLD_VALUEINFOCONDPARAM", mt_KLASSMRLD.VALUEINFOCONDPARAMColumn)
    Columns.Add(_KLASSMRLD_VALUEINFOCONDPARAMColumn)

    _KLASSMRLD_VALUEDBColumn = New ModelColumn(Of String, String)("KLASSMRLD_VALUEDB", mt_KLASSMRLD.VALUEDBColumn)
    Columns.Add(_KLASSMRLD_VALUEDBColumn)

    _KLASSMRLD_VALUE1Column = New ModelColumn(Of String, String)("KLASSMRLD_VALUE1", mt_KLASSMRLD.VALUE1Column)
    Columns.Add(_KLASSMRLD_VALUE1Column)

    _KLASSMRLD_VALUE2Column = New ModelColumn(Of String, String)("KLASSMRLD_VALUE2", mt_KLASSMRLD.VALUE2Column)
    Columns.Add(_KLASSMRLD_VALUE2Column)


  End Sub

#End Region

#Region "protected columns"

  ''' <summary>
  ''' Exposes the column field to AKTEST18RowView, which casts its container to AKTEST18View and
  ''' reads or writes values through these getters.
  ''' </summary>
  Public ReadOnly Property AKTEST18_KLASSMRNATColumn As ModelColumn(Of Boolean?, Boolean?)
    Get
      Return _AKTEST18_KLASSMRNATColumn
    End Get
  End Property


  Public ReadOnly Property AKTEST18_KLASSMRANZMANColumn As ModelColumn(Of Integer, Integer)
    Get
      Return _AKTEST18_KLASSMRANZMANColumn
    End Get
  End Property


  Public ReadOnly Property AKTEST18_KLASSMRANZColumn As ModelColumn(Of Integer, Integer)
    Get
      Return _AKTEST18_KLASSMRANZColumn
    End Get
  End Property


  Public ReadOnly Property KLASSMRLD_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _KLASSMRLD_VALUEColumn
    End Get
  End Property


  Public ReadOnly Property KLASSMRLD_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _KLASSMRLD_VALUEFICColumn
    End Get
  End Property


  Public ReadOnly Property KLASSMRLD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _KLASSMRLD_VALUEQMODEColumn
    End Get
  End Property


  Public ReadOnly Property KLASSMRLD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _KLASSMRLD_VALUEINFOCONDPARAMColumn
    End Get
  End Property


  Public ReadOnly Property KLASSMRLD_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _KLASSMRLD_VALUEDBColumn
    End Get
  End Property


  Public ReadOnly Property KLASSMRLD_VALUE1Column As ModelColumn(Of String, String)
    Get
      Return _KLASSMRLD_VALUE1Column
    End Get
  End Property


  Public ReadOnly Property KLASSMRLD_VALUE2Column As ModelColumn(Of String, String)
    Get
      Return _KLASSMRLD_VALUE2Column
    End Get
  End Property


#End Region


#Region "NewRow"

  ''' <summary>
  ''' Each inner row the base hands over is wrapped in an AKTEST18RowView tied to this view, the
  ''' type that RowType reports.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New AKTEST18RowView(Me, innerRow)
  End Function

  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(AKTEST18RowView)
    End Get
  End Property

#End Region

#Region "AKTEST18-Table"

  ''' <summary>
  ''' Typed table holding AKTEST18 rows. It owns two child tables whose REFPKEY refers back to this
  ''' table's PKEY.
  ''' </summary>
  Public Class AKTEST18Table
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "User-Columns"

    ''' <summary>
    ''' Only PKEY is marked as primary key, and InitRow fills it from the row identifier. The three
    ''' user columns default to Nothing, 0 and 0.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)  '' REFPKEY
    Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)  '' REFPKEYMAIN
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)  '' IDX

    Public ReadOnly KLASSMRNATColumn As New ModelColumn(Of Boolean?)("KLASSMRNAT", Nothing)
    Public ReadOnly KLASSMRANZMANColumn As New ModelColumn(Of Integer)("KLASSMRANZMAN", 0)
    Public ReadOnly KLASSMRANZColumn As New ModelColumn(Of Integer)("KLASSMRANZ", 0)


#End Region

#Region "Constructors"

    ''' <summary>
    ''' Clone uses this parameterless constructor. It adds the columns but, unlike the parent-table
    ''' constructor, builds no child tables and no relations.
    ''' </summary>
    Protected Sub New()
      MyBase.New("AKTEST18")

      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' The child tables are constructed, with this table as parent, before CreateRelation names
    ''' their REFPKEY columns through Column("AKTEST18ST01", ...) and Column("KLASSMRLD", ...). Both
    ''' relations join this table's PKEY to the child's REFPKEY, the same key the row properties
    ''' look up in the REFPKEY index. InitClass runs last, after the columns and relations exist.
    ''' </summary>
    Public Sub New(ByVal parentTable As AKTEView.AKTETable)
      MyBase.New("AKTEST18", parentTable)

      AddColumns()
      CreateChildTables()

      CreateRelation("AKTEST18_AKTEST18ST01", Columns.Column("PKEY"), Column("AKTEST18ST01", "REFPKEY"), True)
      CreateRelation("AKTEST18_KLASSMRLD", Columns.Column("PKEY"), Column("KLASSMRLD", "REFPKEY"), True)

      InitClass()
    End Sub


    ''' <summary>
    ''' Starts from the parameterless constructor, so the clone has no child tables or relations of
    ''' its own, and lets the base InitClone fill the new instance.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As New AKTEST18Table
      Return MyBase.InitClone(result)
    End Function

    ''' <summary>
    ''' Adds the four key columns first, then the user columns, in the same order as the field
    ''' declarations.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(REFPKEYMAINColumn)
      Columns.Add(IDXColumn)
      Columns.Add(KLASSMRNATColumn)
      Columns.Add(KLASSMRANZMANColumn)
      Columns.Add(KLASSMRANZColumn)
    End Sub

    Protected Overridable Sub CreateChildTables()
      Dim ct As AKTEST18ST01View.AKTEST18ST01Table = New AKTEST18ST01View.AKTEST18ST01Table(Me)
      Dim ct2 As KLASSMRLDTable = New KLASSMRLDTable(Me)
    End Sub

    ''' <summary>
    ''' Chooses the view constructor by the runtime type of parentRow. It tests AKTE row view, AKTE
    ''' row, AKTEST18 row view and AKTEST18 row in that order. A Nothing parent yields a view over
    ''' this table, and any other type is left to the base.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
      If parentRow Is Nothing Then Return New AKTEST18View(Me)
      If TypeOf parentRow Is AKTEView.AKTERowView Then Return New AKTEST18View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
      If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then Return New AKTEST18View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
      If TypeOf parentRow Is AKTEST18RowView Then Return New AKTEST18View(DirectCast(parentRow, AKTEST18RowView), parentRelation)
      If TypeOf parentRow Is AKTEST18Row Then Return New AKTEST18View(DirectCast(parentRow, AKTEST18Row), parentRelation)

      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    ''' <summary>
    ''' Copies the row's RowIdentifier into the primary key column, so a fresh row has a PKEY before
    ''' any caller sets one. Callers may overwrite it afterwards, as the child-row properties do
    ''' with a GUID string.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Creates and initialises the row only; the child-row properties in this file follow their
    ''' NewRow calls with AddRow.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New AKTEST18Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(AKTEST18Row)
      End Get
    End Property

    ''' <summary>
    ''' Reported as Child_Table, while KLASSMRLDTable reports Attribut_table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Child_Table
      End Get
    End Property

#End Region


#Region "New Row"

    ''' <summary>
    ''' Typed row. Each property casts _container to AKTEST18Table and reads or writes the matching
    ''' column, so the row must belong to an AKTEST18Table.
    ''' </summary>
    Public Class AKTEST18Row
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As AKTEST18Table)
        MyBase.New(table)
      End Sub


      Public Property PKEY As String
        Get
          Return [Get](Of String)(DirectCast(_container, AKTEST18Table).PKEYColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, AKTEST18Table).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](Of String)(DirectCast(_container, AKTEST18Table).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, AKTEST18Table).REFPKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEYMAIN As String
        Get
          Return [Get](Of String)(DirectCast(_container, AKTEST18Table).REFPKEYMAINColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, AKTEST18Table).REFPKEYMAINColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, AKTEST18Table).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](DirectCast(_container, AKTEST18Table).IDXColumn, value)
        End Set
      End Property

      Public Property KLASSMRNAT As Boolean?
        Get
          Return [Get](Of Boolean?)(DirectCast(_container, AKTEST18Table).KLASSMRNATColumn)
        End Get
        Set(value As Boolean?)
          [Set](DirectCast(_container, AKTEST18Table).KLASSMRNATColumn, value)
        End Set
      End Property

      Public Property KLASSMRANZMAN As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, AKTEST18Table).KLASSMRANZMANColumn)
        End Get
        Set(value As Integer)
          [Set](DirectCast(_container, AKTEST18Table).KLASSMRANZMANColumn, value)
        End Set
      End Property

      Public Property KLASSMRANZ As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, AKTEST18Table).KLASSMRANZColumn)
        End Get
        Set(value As Integer)
          [Set](DirectCast(_container, AKTEST18Table).KLASSMRANZColumn, value)
        End Set
      End Property


#Region "Child Table AKTEST18ST01"

      ''' <summary>
      ''' Default indexed property that returns the rowIndex-th AKTEST18ST01 child, found through
      ''' that table's REFPKEY index keyed on this row's PKEY. With ensureRow False, a missing
      ''' position yields Nothing. With ensureRow True, rows are appended until the position exists.
      ''' </summary>
      Default Public Overloads ReadOnly Property AKTEST18ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST18ST01View.AKTEST18ST01Table.AKTEST18ST01Row
        Get
          Dim mt As AKTEST18ST01View.AKTEST18ST01Table = GetSafeChildTableProperties("AKTEST18ST01")
          Dim result As AKTEST18ST01View.AKTEST18ST01Table.AKTEST18ST01Row

          ' The With block evaluates the index lookup once, so each loop test reads .Count from
          ' that same row collection after an AddRow.
          With DirectCast(mt, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(mt.REFPKEYColumn).Rows(PKEY)
            If (.Count > rowIndex) Then
              result = .Item(rowIndex)
            ElseIf Not ensureRow Then
              result = Nothing
            Else
              ' Each new child gets a fresh GUID in "N" format (32 hex digits, no hyphens) as
              ' PKEY, this row's PKEY as REFPKEY and the current count as IDX. For example, 2
              ' existing children and rowIndex 4 produce three new rows with IDX 2, 3 and 4, and
              ' the row with IDX 4 is returned. The loop ends only when the collection reports
              ' more than rowIndex rows.
              Do
                result = mt.NewRow()
                result.PKEY = System.Guid.NewGuid().ToString("N")
                result.REFPKEY = Me.PKEY
                result.IDX = .Count
                mt.AddRow(result)
              Loop While .Count <= rowIndex
            End If
          End With
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Lists every AKTEST18ST01 row whose REFPKEY equals this PKEY. Unlike the indexed property,
      ''' it never creates rows.
      ''' </summary>
      Public ReadOnly Property AKTEST18ST01_Rows As IEnumerable(Of AKTEST18ST01View.AKTEST18ST01Table.AKTEST18ST01Row)
        Get
          Dim mt As AKTEST18ST01View.AKTEST18ST01Table = GetSafeChildTableProperties("AKTEST18ST01")
          Return DirectCast(mt, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(mt.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST18ST01View.AKTEST18ST01Table.AKTEST18ST01Row)()
        End Get
      End Property

#End Region

#Region "Child Table KLASSMRLD"

      ''' <summary>
      ''' Returns the first KLASSMRLD row linked by REFPKEY. When none exists, reading this property
      ''' adds a new row with a GUID PKEY and IDX left at its default of 0, so even a read changes
      ''' the KLASSMRLD table.
      ''' </summary>
      Public ReadOnly Property KLASSMRLD_Row As AKTEST18View.KLASSMRLDTable.KLASSMRLDRow
        Get
          Dim mt As KLASSMRLDTable = GetSafeChildTableProperties("KLASSMRLD")
          Dim rows As ModelRowCollection = DirectCast(mt, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(mt.REFPKEYColumn).Rows(PKEY)
          If (rows.Count = 0) Then
            Dim row As KLASSMRLDTable.KLASSMRLDRow = mt.NewRow()
            row.PKEY = System.Guid.NewGuid().ToString("N")
            row.REFPKEY = PKEY
            mt.AddRow(row)
            Return row
          Else
            Return rows(0) ' KLASSMRLDRow
          End If
        End Get
      End Property

      ''' <summary>
      ''' The getter reads VALUEDB of the attribute row, creating that row if needed. The setter
      ''' changes nothing when the helper reports the stored VALUEDB and the new value as equal.
      ''' Otherwise it writes the value into both VALUEDB and VALUE and clears VALUE1 and VALUE2.
      ''' </summary>
      Public Property KLASSMRLD As String
        Get
          Return KLASSMRLD_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          ' The With evaluates KLASSMRLD_Row once, so the comparison and all four writes go to the
          ' same row.
          With KLASSMRLD_Row

            If (CommonFunctions.Compare.String(.VALUEDB, value)) Then Return

            .VALUEDB = value
            .VALUE = value
            .VALUE1 = Nothing
            .VALUE2 = Nothing
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE, which the KLASSMRLD setter fills with the same text as VALUEDB. The two can
      ''' differ once VALUE is written on its own.
      ''' </summary>
      Public ReadOnly Property KLASSMRLD_DESC As String
        Get
          Return KLASSMRLD_Row.VALUE
        End Get
      End Property

#End Region

    End Class

#End Region


  End Class

#End Region

End Class
Partial Public Class AKTEST18View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "KLASSMRLD"

  ''' <summary>
  ''' Attribute table whose rows hang off an AKTEST18 row through REFPKEY; AKTEST18Row reads and
  ''' writes only the first such row.
  ''' </summary>
  Public Class KLASSMRLDTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "User-Columns"

    ''' <summary>
    ''' Only PKEY is the primary key, and every value column defaults to Nothing.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)  '' REFPKEY
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)  '' IDX

    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
    Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
    Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Used by Clone. The public constructor below differs only by passing the parent table to the
    ''' base.
    ''' </summary>
    Protected Sub New()
      MyBase.New("KLASSMRLD")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(ByVal parentTable As AKTEST18Table)
      MyBase.New("KLASSMRLD", parentTable)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As New KLASSMRLDTable()
      Return MyBase.InitClone(result)
    End Function

    ''' <summary>
    ''' VALUE1 and VALUE2 each get a "ColFunction" entry in ExtendedProperties after being added.
    ''' These are the two fields that AKTEST18Row's KLASSMRLD setter clears when VALUEDB changes.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)

      Columns.Add(VALUE1Column)
      VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
      Columns.Add(VALUE2Column)
      VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
    End Sub

    ''' <summary>
    ''' Same key rule as AKTEST18Table: the primary key column starts as the row identifier.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' As in AKTEST18Table, the row is only created here. The KLASSMRLD_Row property adds it with
    ''' AddRow after setting PKEY and REFPKEY.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New KLASSMRLDRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(KLASSMRLDRow)
      End Get
    End Property

    ''' <summary>
    ''' Marked as an attribute table, unlike the AKTEST18 child table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Attribut_table
      End Get
    End Property

#End Region

#Region "Row"

    ''' <summary>
    ''' Typed row. Every property casts _container to KLASSMRLDTable, so it works only on rows of
    ''' that table.
    ''' </summary>
    Public Class KLASSMRLDRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As KLASSMRLDTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](Of String)(DirectCast(_container, KLASSMRLDTable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, KLASSMRLDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](Of String)(DirectCast(_container, KLASSMRLDTable).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, KLASSMRLDTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, KLASSMRLDTable).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](DirectCast(_container, KLASSMRLDTable).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' AKTEST18Row.KLASSMRLD writes this together with VALUEDB, and AKTEST18Row.KLASSMRLD_DESC
      ''' reads it back.
      ''' </summary>
      Public Property [VALUE] As String
        Get
          Return [Get](Of String)(DirectCast(_container, KLASSMRLDTable).VALUEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, KLASSMRLDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return [Get](Of String)(DirectCast(_container, KLASSMRLDTable).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, KLASSMRLDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return [Get](Of String)(DirectCast(_container, KLASSMRLDTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, KLASSMRLDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(DirectCast(_container, KLASSMRLDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, KLASSMRLDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Holds the value that AKTEST18Row.KLASSMRLD compares against before any write, and the
      ''' value its getter returns.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return [Get](Of String)(DirectCast(_container, KLASSMRLDTable).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, KLASSMRLDTable).VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Cleared to Nothing by AKTEST18Row.KLASSMRLD whenever VALUEDB changes, as is VALUE2 below.
      ''' </summary>
      Public Property VALUE1 As String
        Get
          Return [Get](Of String)(DirectCast(_container, KLASSMRLDTable).VALUE1Column)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, KLASSMRLDTable).VALUE1Column, value)
        End Set
      End Property

      Public Property VALUE2 As String
        Get
          Return [Get](Of String)(DirectCast(_container, KLASSMRLDTable).VALUE2Column)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, KLASSMRLDTable).VALUE2Column, value)
        End Set
      End Property

    End Class

#End Region


  End Class

#End Region

  Partial Public Class AKTEST18RowView
    Inherits ModelRowView

#Region "User Columns"

#Region "AKTEST18-Properties"

    ''' <summary>
    ''' Each property casts _container to AKTEST18View and goes through that view's column getters,
    ''' so it depends on CreateColumns having run. The DisplayName drops the AKTEST18_ prefix.
    ''' </summary>
    <System.ComponentModel.DisplayName("KLASSMRNAT")>
    Public Property AKTEST18_KLASSMRNAT As Boolean?
      Get
        Return [Get](Of Boolean?)(DirectCast(_container, AKTEST18View).AKTEST18_KLASSMRNATColumn)
      End Get
      Set(value As Boolean?)
        [Set](DirectCast(_container, AKTEST18View).AKTEST18_KLASSMRNATColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KLASSMRANZMAN")>
    Public Property AKTEST18_KLASSMRANZMAN As Integer
      Get
        Return [Get](Of Integer)(DirectCast(_container, AKTEST18View).AKTEST18_KLASSMRANZMANColumn)
      End Get
      Set(value As Integer)
        [Set](DirectCast(_container, AKTEST18View).AKTEST18_KLASSMRANZMANColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KLASSMRANZ")>
    Public Property AKTEST18_KLASSMRANZ As Integer
      Get
        Return [Get](Of Integer)(DirectCast(_container, AKTEST18View).AKTEST18_KLASSMRANZColumn)
      End Get
      Set(value As Integer)
        [Set](DirectCast(_container, AKTEST18View).AKTEST18_KLASSMRANZColumn, value)
      End Set
    End Property

#End Region

#Region "KLASSMRLD"

    ''' <summary>
    ''' Shown as "KLASSMRLD_DESC", the same name as the AKTEST18Row property that returns VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayName("KLASSMRLD_DESC")>
    Public Property KLASSMRLD_VALUE As String
      Get
        Return [Get](Of String)(DirectCast(_container, AKTEST18View).KLASSMRLD_VALUEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, AKTEST18View).KLASSMRLD_VALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KLASSMRLD_VALUEFIC")>
    Public Property KLASSMRLD_VALUEFIC As String
      Get
        Return [Get](Of String)(DirectCast(_container, AKTEST18View).KLASSMRLD_VALUEFICColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, AKTEST18View).KLASSMRLD_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KLASSMRLD_VALUEQMODE")>
    Public Property KLASSMRLD_VALUEQMODE As String
      Get
        Return [Get](Of String)(DirectCast(_container, AKTEST18View).KLASSMRLD_VALUEQMODEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, AKTEST18View).KLASSMRLD_VALUEQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KLASSMRLD_VALUEINFOCONDPARAM")>
    Public Property KLASSMRLD_VALUEINFOCONDPARAM As String
      Get
        Return [Get](Of String)(DirectCast(_container, AKTEST18View).KLASSMRLD_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, AKTEST18View).KLASSMRLD_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Shown as "KLASSMRLD", matching the AKTEST18Row property that reads VALUEDB. This setter
    ''' writes the view column directly, so it does not itself apply that property's rule of copying
    ''' into VALUE and clearing VALUE1 and VALUE2.
    ''' </summary>
    <System.ComponentModel.DisplayName("KLASSMRLD")>
    Public Property KLASSMRLD_VALUEDB As String
      Get
        Return [Get](Of String)(DirectCast(_container, AKTEST18View).KLASSMRLD_VALUEDBColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, AKTEST18View).KLASSMRLD_VALUEDBColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Backed by the column that KLASSMRLDTable tags with a "ColFunction" entry, as is
    ''' KLASSMRLD_VALUE2 below.
    ''' </summary>
    <System.ComponentModel.DisplayName("KLASSMRLD_VALUE1")>
    Public Property KLASSMRLD_VALUE1 As String
      Get
        Return [Get](Of String)(DirectCast(_container, AKTEST18View).KLASSMRLD_VALUE1Column)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, AKTEST18View).KLASSMRLD_VALUE1Column, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("KLASSMRLD_VALUE2")>
    Public Property KLASSMRLD_VALUE2 As String
      Get
        Return [Get](Of String)(DirectCast(_container, AKTEST18View).KLASSMRLD_VALUE2Column)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, AKTEST18View).KLASSMRLD_VALUE2Column, value)
      End Set
    End Property

#End Region

#End Region

  End Class

End Class


End Namespace

'************************** End Of File ********************************************************************
