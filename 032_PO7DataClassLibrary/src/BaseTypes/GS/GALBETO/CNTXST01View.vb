' Defines a view over the CNTXST01 detail table that also shows columns from its FEGRUID child
' table, with one child row per CNTXST01 row. CNTXST01Table is built under a GALBETO parent table,
' creates its FEGRUID child table, and links its PKEY to FEGRUID's REFPKEY. Its CreateView picks a
' view constructor from the runtime type of the parent row. The view's CreateColumns builds five
' string columns over FEGRUID's columns, and NewRow wraps each inner CNTXST01Row in a
' CNTXST01RowView that reads and writes them. At row level, FEGRUID_Row finds the child row whose
' REFPKEY equals the row's PKEY, creating and adding one if none exists, and FEGRUID and
' FEGRUID_DESC go through it.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common

Namespace BaseTypes.GS.GALBETO

  Partial Public Class CNTXST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These five fields stay Nothing until CreateColumns assigns them; the read-only properties
    ''' further down simply return them.
    ''' </summary>
    Protected _FEGRUID_VALUEColumn As ModelColumn(Of System.String, System.String)
    Protected _FEGRUID_VALUEFICColumn As ModelColumn(Of System.String, System.String)
    Protected _FEGRUID_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
    Protected _FEGRUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
    Protected _FEGRUID_VALUEDBColumn As ModelColumn(Of System.String, System.String)

#Region " Constructors "

    ''' <summary>
    ''' Builds a view straight over a CNTXST01Table with no parent row; CreateView uses this
    ''' overload when parentRow is Nothing.
    ''' </summary>
    Public Sub New(mt As CNTXST01Table)
      ' All view constructors pass the same name, "GALBETO_CNTXST01", whatever the parent.
      MyBase.New("GALBETO_CNTXST01", mt)
    End Sub

    ''' <summary>
    ''' Each parent-row overload matches one TypeOf branch in CNTXST01Table.CreateView, which casts
    ''' the row and passes the relation through unchanged.
    ''' </summary>
    Public Sub New(parentRow As GALBETOView.GALBETORowView, relation As ModelRelation)
      MyBase.New("GALBETO_CNTXST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As GALBETOView.GALBETOTable.GALBETORow, relation As ModelRelation)
      MyBase.New("GALBETO_CNTXST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a CNTXST01 row as the parent, so a view of this kind can also be opened under a row
    ''' of its own kind.
    ''' </summary>
    Public Sub New(parentRow As CNTXST01View.CNTXST01RowView, relation As ModelRelation)
      MyBase.New("GALBETO_CNTXST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As CNTXST01View.CNTXST01Table.CNTXST01Row, relation As ModelRelation)
      MyBase.New("GALBETO_CNTXST01", parentRow, relation)
    End Sub

#End Region


    Protected Overrides Sub CreateColumns()
      ' Looks up the child table under the key "FEGRUID"; that entry must already be a
      ' FEGRUIDTable, or DirectCast throws InvalidCastException before any column is created.
      Dim d As FEGRUIDTable = DirectCast(_tables.Value("FEGRUID"), FEGRUIDTable)

      ' Each view column takes the FEGRUID_ prefix plus the child column's name and is built over
      ' that child column; for example, FEGRUID_VALUEDB sits over d.VALUEDBColumn. The child's
      ' PKEY, REFPKEY and IDX columns are not added to the view.
      _FEGRUID_VALUEColumn = New ModelColumn(Of System.String, System.String)("FEGRUID_VALUE", d.VALUEColumn, Nothing, Nothing)
      Columns.Add(_FEGRUID_VALUEColumn)
      _FEGRUID_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("FEGRUID_VALUEFIC", d.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_FEGRUID_VALUEFICColumn)
      _FEGRUID_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("FEGRUID_VALUEQMODE", d.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_FEGRUID_VALUEQMODEColumn)
      _FEGRUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("FEGRUID_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_FEGRUID_VALUEINFOCONDPARAMColumn)
      _FEGRUID_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("FEGRUID_VALUEDB", d.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_FEGRUID_VALUEDBColumn)
    End Sub


    Public ReadOnly Property FEGRUID_VALUEColumn As ModelColumn(Of System.String, System.String)
      Get
        Return _FEGRUID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRUID_VALUEFICColumn As ModelColumn(Of System.String, System.String)
      Get
        Return _FEGRUID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property FEGRUID_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
      Get
        Return _FEGRUID_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
      Get
        Return _FEGRUID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property FEGRUID_VALUEDBColumn As ModelColumn(Of System.String, System.String)
      Get
        Return _FEGRUID_VALUEDBColumn
      End Get
    End Property


    ''' <summary>
    ''' Wraps the inner row in the typed row view; DirectCast throws if the inner row is not a
    ''' CNTXST01Row, so this view only works over CNTXST01Table rows.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New CNTXST01RowView(Me, DirectCast(innerRow, CNTXST01Table.CNTXST01Row))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow builds, so callers that check RowType agree with the
    ''' wrapped rows.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(CNTXST01RowView)
      End Get
    End Property


    ''' <summary>
    ''' Detail table of the view: plain CNTXST01 columns, plus a FEGRUID child table that is reached
    ''' by name rather than through a field.
    ''' </summary>
    Public Class CNTXST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is flagged as the key column; InitRow fills it from RowIdentifier on every new row,
      ''' and the FEGRUID child rows point back to it through their REFPKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of System.String)("USERDATZUIDBER", Nothing)
      Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of System.String)("USERDATAENIDBER", Nothing)
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of System.String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of System.String)("REFPKEYMAIN", Nothing)
      ''' <summary>
      ''' IDX is the only non-string column and defaults to 0; the string columns default to
      ''' Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of System.Int32)("IDX", 0)

#Region " Constructors "

      ''' <summary>
      ''' Initializes a new virtual instance of the CNTXST01Table class, which has no parent and thus does not provide foreign key columns.
      ''' </summary>
      Protected Sub New()
        ' The parameterless constructor, used by Clone, adds only the columns: it creates no
        ' FEGRUID child table and no relation.
        MyBase.New("CNTXST01")

        AddColumns()

        InitClass()
      End Sub

      Public Sub New(parentTable As GALBETOView.GALBETOTable)
        MyBase.New("CNTXST01", parentTable)

        AddColumns()
        ' Child tables must exist before CreateRelation runs, because the relation looks up the
        ' REFPKEY column of the FEGRUID table by name.
        CreateChildTables()
        ' Links this table's PKEY to FEGRUID.REFPKEY; FEGRUID_Row relies on the same key pair when
        ' it looks up and creates child rows.
        CreateRelation("CNTXST01_FEGRUID", Columns("PKEY"), Column("FEGRUID", "REFPKEY"), True)

        InitClass()
      End Sub

#End Region


      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The instance handed to InitClone comes from the protected parameterless constructor, so
        ' its own constructor gives it no FEGRUID child table or relation.
        Return InitClone(New CNTXST01Table())
      End Function


      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)

      End Sub


      Protected Overridable Sub CreateChildTables()
        ' The new table is not stored here; later code finds it only by the name "FEGRUID",
        ' through Column, _tables and GetSafeChildTableProperties.
        Dim t As New CNTXST01View.FEGRUIDTable(Me)
      End Sub


      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' Branches are tested in order: no parent, the two GALBETO row types, then the two
        ' CNTXST01 row types. Any other parent type falls through to the base implementation.
        If (parentRow Is Nothing) Then
          Return New CNTXST01View(Me)
        ElseIf TypeOf parentRow Is GALBETOView.GALBETORowView Then
          Return New CNTXST01View(DirectCast(parentRow, GALBETOView.GALBETORowView), parentRelation)
        ElseIf TypeOf parentRow Is GALBETOView.GALBETOTable.GALBETORow Then
          Return New CNTXST01View(DirectCast(parentRow, GALBETOView.GALBETOTable.GALBETORow), parentRelation)
        ElseIf TypeOf parentRow Is CNTXST01View.CNTXST01RowView Then
          Return New CNTXST01View(DirectCast(parentRow, CNTXST01View.CNTXST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is CNTXST01Table.CNTXST01Row Then
          Return New CNTXST01View(DirectCast(parentRow, CNTXST01Table.CNTXST01Row), parentRelation)
        End If

        Return MyBase.CreateView(parentRelation, parentRow)
      End Function


      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Uses the row's RowIdentifier as its primary key, so a new row has a key before anything
        ' else is set.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New CNTXST01Row(Me))
      End Function


      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(CNTXST01Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' Marked as a detail table, while FEGRUIDTable reports FieldTable.
          Return enumTableKind.DetailTable
        End Get
      End Property


      Public Class CNTXST01Row
        Inherits ObroFen.Data.ModelRow

#Region " CustomCode "

#End Region

        Public Sub New(table As CNTXST01Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY As System.String
          Get
            ' Each accessor casts _container to CNTXST01Table to reach its typed column field; the
            ' other properties follow the same pattern.
            Return [Get](DirectCast(_container, CNTXST01Table).PKEYColumn)
          End Get
          Set(value As System.String)
            [Set](DirectCast(_container, CNTXST01Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As System.String
          Get
            Return [Get](DirectCast(_container, CNTXST01Table).USERDATZUIDBERColumn)
          End Get
          Set(value As System.String)
            [Set](DirectCast(_container, CNTXST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As System.String
          Get
            Return [Get](DirectCast(_container, CNTXST01Table).USERDATAENIDBERColumn)
          End Get
          Set(value As System.String)
            [Set](DirectCast(_container, CNTXST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY As System.String
          Get
            Return [Get](DirectCast(_container, CNTXST01Table).REFPKEYColumn)
          End Get
          Set(value As System.String)
            [Set](DirectCast(_container, CNTXST01Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As System.String
          Get
            Return [Get](DirectCast(_container, CNTXST01Table).REFPKEYMAINColumn)
          End Get
          Set(value As System.String)
            [Set](DirectCast(_container, CNTXST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX As System.Int32
          Get
            Return [Get](DirectCast(_container, CNTXST01Table).IDXColumn)
          End Get
          Set(value As System.Int32)
            [Set](DirectCast(_container, CNTXST01Table).IDXColumn, value)
          End Set
        End Property

        Public ReadOnly Property FEGRUID_Row As FEGRUIDTable.FEGRUIDRow
          Get
            ' Fetches the child table by name on every access; nothing is cached on the row.
            Dim childTable As FEGRUIDTable = DirectCast(GetSafeChildTableProperties("FEGRUID"), FEGRUIDTable)

            ' Uses the index on the child's REFPKEY column to collect every child row whose
            ' REFPKEY equals this row's PKEY.
            Dim __rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

            ' When several child rows match, only the first is returned; the others are never
            ' reached through this property.
            If (__rows.Count <> 0) Then
              Return DirectCast(__rows(0), FEGRUIDTable.FEGRUIDRow)
            Else
              ' With no match, the getter itself creates and adds a child row. So merely reading
              ' FEGRUID or FEGRUID_DESC can add a row to the FEGRUID table.
              Dim new_row = DirectCast(childTable.NewRow(), FEGRUIDTable.FEGRUIDRow)
              ' Format "N" gives 32 hex digits without hyphens; this replaces the RowIdentifier
              ' key that InitRow has just set.
              new_row.PKEY = Guid.NewGuid().ToString("N")
              ' Setting REFPKEY before AddRow lets the next index lookup with this PKEY find the
              ' row, so repeated reads do not add further rows.
              new_row.REFPKEY = Me.PKEY
              childTable.AddRow(new_row)
              Return new_row
            End If

          End Get
        End Property

        Public Property FEGRUID As System.String
          Get
            ' Reads the child's VALUEDB column, creating the child row first if it is missing.
            Return FEGRUID_Row.VALUEDB
          End Get
          Set(value As System.String)
            With (FEGRUID_Row)
              ' Writes happen only when Compare.String reports a difference. For example, if
              ' VALUEDB is "A" and value is "A", both VALUEDB and VALUE are left as they are, even
              ' if VALUE was changed elsewhere.
              If Not (Compare.String(.VALUEDB, value)) Then
                .VALUEDB = value
                ' VALUE is overwritten with the same text, so FEGRUID_DESC equals the new FEGRUID
                ' until VALUE is changed on its own.
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property FEGRUID_DESC As System.String
          Get
            ' Returns VALUE, the column that the FEGRUID setter copies alongside VALUEDB.
            Return FEGRUID_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table that holds one row per CNTXST01 row, linked through REFPKEY; its VALUE and
    ''' VALUEDB columns back the FEGRUID_DESC and FEGRUID row properties.
    ''' </summary>
    Public Class FEGRUIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of System.String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of System.Int32)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of System.String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of System.String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of System.String)("VALUEDB", Nothing)

#Region " Constructors "

      ''' <summary>
      ''' Initializes a new virtual instance of the FEGRUIDTable class, which has no parent and thus does not provide foreign key columns.
      ''' </summary>
      Protected Sub New()
        ' Constructor without a parent, used only by Clone; it adds the columns and nothing else.
        MyBase.New("FEGRUID")

        AddColumns()

        InitClass()
      End Sub

      Public Sub New(parentTable As CNTXST01Table)
        ' Unlike CNTXST01Table, this constructor creates no child tables and no relations.
        MyBase.New("FEGRUID", parentTable)

        AddColumns()

        InitClass()
      End Sub

#End Region


      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FEGRUIDTable())
      End Function


      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)

      End Sub


      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Same key rule as CNTXST01Table. FEGRUID_Row then overwrites this key with a GUID string
        ' for the rows it creates.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FEGRUIDRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(FEGRUIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' Marked as a field table, in contrast to the DetailTable kind of its parent.
          Return enumTableKind.FieldTable
        End Get
      End Property


      Public Class FEGRUIDRow
        Inherits ObroFen.Data.ModelRow

#Region " CustomCode "

#End Region

        Public Sub New(table As FEGRUIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As System.String
          Get
            Return [Get](DirectCast(_container, FEGRUIDTable).PKEYColumn)
          End Get
          Set(value As System.String)
            [Set](DirectCast(_container, FEGRUIDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As System.String
          Get
            Return [Get](DirectCast(_container, FEGRUIDTable).REFPKEYColumn)
          End Get
          Set(value As System.String)
            [Set](DirectCast(_container, FEGRUIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As System.Int32
          Get
            Return [Get](DirectCast(_container, FEGRUIDTable).IDXColumn)
          End Get
          Set(value As System.Int32)
            [Set](DirectCast(_container, FEGRUIDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As System.String
          Get
            Return [Get](DirectCast(_container, FEGRUIDTable).VALUEColumn)
          End Get
          Set(value As System.String)
            [Set](DirectCast(_container, FEGRUIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As System.String
          Get
            Return [Get](DirectCast(_container, FEGRUIDTable).VALUEFICColumn)
          End Get
          Set(value As System.String)
            [Set](DirectCast(_container, FEGRUIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As System.String
          Get
            Return [Get](DirectCast(_container, FEGRUIDTable).VALUEQMODEColumn)
          End Get
          Set(value As System.String)
            [Set](DirectCast(_container, FEGRUIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As System.String
          Get
            Return [Get](DirectCast(_container, FEGRUIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As System.String)
            [Set](DirectCast(_container, FEGRUIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As System.String
          Get
            Return [Get](DirectCast(_container, FEGRUIDTable).VALUEDBColumn)
          End Get
          Set(value As System.String)
            [Set](DirectCast(_container, FEGRUIDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class CNTXST01RowView
      Inherits ModelRowView

      ''' <summary>
      ''' The display name "FEGRUID_DESC" matches the row property that reads the child's VALUE
      ''' column, which is the column this property is built over.
      ''' </summary>
      <System.ComponentModel.DisplayName("FEGRUID_DESC")>
      Public Property FEGRUID_VALUE As System.String
        Get
          Return [Get](DirectCast(_container, CNTXST01View).FEGRUID_VALUEColumn)
        End Get
        Set(value As System.String)
          [Set](DirectCast(_container, CNTXST01View).FEGRUID_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FEGRUID_VALUEFIC")>
      Public Property FEGRUID_VALUEFIC As System.String
        Get
          Return [Get](DirectCast(_container, CNTXST01View).FEGRUID_VALUEFICColumn)
        End Get
        Set(value As System.String)
          [Set](DirectCast(_container, CNTXST01View).FEGRUID_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FEGRUID_VALUEQMODE")>
      Public Property FEGRUID_VALUEQMODE As System.String
        Get
          Return [Get](DirectCast(_container, CNTXST01View).FEGRUID_VALUEQMODEColumn)
        End Get
        Set(value As System.String)
          [Set](DirectCast(_container, CNTXST01View).FEGRUID_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FEGRUID_VALUEINFOCONDPARAM")>
      Public Property FEGRUID_VALUEINFOCONDPARAM As System.String
        Get
          Return [Get](DirectCast(_container, CNTXST01View).FEGRUID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As System.String)
          [Set](DirectCast(_container, CNTXST01View).FEGRUID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as "FEGRUID", the same name as the row property that reads and writes the child's
      ''' VALUEDB column.
      ''' </summary>
      <System.ComponentModel.DisplayName("FEGRUID")>
      Public Property FEGRUID_VALUEDB As System.String
        Get
          Return [Get](DirectCast(_container, CNTXST01View).FEGRUID_VALUEDBColumn)
        End Get
        Set(value As System.String)
          [Set](DirectCast(_container, CNTXST01View).FEGRUID_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
