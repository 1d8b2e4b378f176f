' Defines a view over a code table named "DESCLFLDPKEY", which can be opened on its own or under a
' parent row from LFLD or from this same table. The inner table class declares nine typed columns,
' including a string primary key, a reference key and an integer index. The view maps six string
' value columns onto view columns whose names carry the "DESCLFLDPKEY_" prefix. The table's
' CreateView picks a view constructor by the runtime type of the parent row, and its NewRow passes
' each new row through InitRow, which fills the primary key from the row identifier. Row and row
' view properties read and write through the column objects of the table or view that owns them,
' by casting _container.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.PS.LFLD

  Partial Public Class DESCLFLDPKEYView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Routines"

    ''' <summary>
    ''' Opens the view directly over a table with no parent row; CreateView uses this when it gets
    ''' Nothing as the parent row. All five constructors pass the same view name,
    ''' "LFLD_DESCLFLDPKEY".
    ''' </summary>
    Public Sub New(ByVal mt As DESCLFLDPKEYTable)
      MyBase.New("LFLD_DESCLFLDPKEY", mt)
    End Sub

    ''' <summary>
    ''' The parent-row overloads differ only in the parent's static type, so each branch of
    ''' CreateView can call its own overload after a cast. Two overloads take an LFLD row or row
    ''' view, and two take a row of this same table.
    ''' </summary>
    Public Sub New(ByVal parentRow As LFLDView.LFLDRowView, ByVal relation As ModelRelation)
      MyBase.New("LFLD_DESCLFLDPKEY", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As LFLDView.LFLDTable.LFLDRow, ByVal relation As ModelRelation)
      MyBase.New("LFLD_DESCLFLDPKEY", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As DESCLFLDPKEYRowView, ByVal relation As ModelRelation)
      MyBase.New("LFLD_DESCLFLDPKEY", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As DESCLFLDPKEYTable.DESCLFLDPKEYRow, ByVal relation As ModelRelation)
      MyBase.New("LFLD_DESCLFLDPKEY", parentRow, relation)
    End Sub
#End Region

#Region "Table Columns"

    ''' <summary>
    ''' These fields stay Nothing until CreateColumns runs. PKEY, REFPKEY and IDX get no view
    ''' column, so they cannot be reached through the view or its row views.
    ''' </summary>
    Protected _DESCLFLDPKEY_VALUEColumn As ModelColumn(Of String, String)
    Protected _DESCLFLDPKEY_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _DESCLFLDPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _DESCLFLDPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _DESCLFLDPKEY_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _DESCLFLDPKEY_VALUE1Column As ModelColumn(Of String, String)

    Protected Overrides Sub CreateColumns()

      ' Whatever is stored under this key is converted to DESCLFLDPKEYTable. Its column fields are
      ' read just below, so the conversion fails at run time if the entry is of another type.
      Dim def As DESCLFLDPKEYTable = _tables("DESCLFLDPKEY")

      ' Each view column wraps the table column of the same suffix, and its name is that column's
      ' name with "DESCLFLDPKEY_" in front; for example, VALUEDB becomes "DESCLFLDPKEY_VALUEDB".
      ' The calls to Columns.Add set the order of the view's Columns collection.
      _DESCLFLDPKEY_VALUEColumn = New ModelColumn(Of String, String)("DESCLFLDPKEY_VALUE", def.VALUEColumn)
      Columns.Add(_DESCLFLDPKEY_VALUEColumn)
      _DESCLFLDPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("DESCLFLDPKEY_VALUEFIC", def.VALUEFICColumn)
      Columns.Add(_DESCLFLDPKEY_VALUEFICColumn)
      _DESCLFLDPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("DESCLFLDPKEY_VALUEQMODE", def.VALUEQMODEColumn)
      Columns.Add(_DESCLFLDPKEY_VALUEQMODEColumn)
      _DESCLFLDPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DESCLFLDPKEY_VALUEINFOCONDPARAM", def.VALUEINFOCONDPARAMColumn)
      Columns.Add(_DESCLFLDPKEY_VALUEINFOCONDPARAMColumn)
      _DESCLFLDPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("DESCLFLDPKEY_VALUEDB", def.VALUEDBColumn)
      Columns.Add(_DESCLFLDPKEY_VALUEDBColumn)
      _DESCLFLDPKEY_VALUE1Column = New ModelColumn(Of String, String)("DESCLFLDPKEY_VALUE1", def.VALUE1Column)
      Columns.Add(_DESCLFLDPKEY_VALUE1Column)
    End Sub

    ''' <summary>
    ''' The column properties return the fields as they stand, so they return Nothing if they are
    ''' read before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property DESCLFLDPKEY_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _DESCLFLDPKEY_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property DESCLFLDPKEY_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _DESCLFLDPKEY_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property DESCLFLDPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _DESCLFLDPKEY_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property DESCLFLDPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _DESCLFLDPKEY_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property DESCLFLDPKEY_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _DESCLFLDPKEY_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property DESCLFLDPKEY_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _DESCLFLDPKEY_VALUE1Column
      End Get
    End Property
#End Region

#Region "Interface"
    ''' <summary>
    ''' Wraps a table row in a row view of this type. The CType throws InvalidCastException if the
    ''' inner row is not a DESCLFLDPKEYRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New DESCLFLDPKEYRowView(Me, CType(innerRow, DESCLFLDPKEYTable.DESCLFLDPKEYRow))
    End Function

    ''' <summary>
    ''' Names the same row view type that NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(DESCLFLDPKEYRowView)
      End Get
    End Property
#End Region


    ''' <summary>
    ''' Holds the stored columns. It is tied to an LFLD parent table, or to none when it is built by
    ''' the protected constructor.
    ''' </summary>
    Public Class DESCLFLDPKEYTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Routines"

      ''' <summary>
      ''' Clone uses this constructor, so a clone starts with no parent table. AddColumns runs
      ''' before InitClass, so the columns are already in Columns when InitClass runs.
      ''' </summary>
      Protected Sub New()
        MyBase.New("DESCLFLDPKEY")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As LFLDView.LFLDTable)
        MyBase.New("DESCLFLDPKEY", parentTable)
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Builds an empty table through the parameterless constructor and hands it to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New DESCLFLDPKEYTable())
      End Function
#End Region

#Region "Table Columns"
      ''' <summary>
      ''' In VB, field initializers run right after the call to MyBase.New and before the rest of
      ''' the constructor body, so these objects exist by the time AddColumns adds them. PKEYColumn
      ''' is the only column flagged IsPKey. The string columns default to Nothing and IDX defaults
      ''' to 0.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)

      ''' <summary>
      ''' The order of the Add calls sets the order of the table's Columns, with PKEY first and
      ''' VALUE1 last.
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

        ' VALUE1 is the only column tagged with the "ColFunction" extended property; the other
        ' columns carry no such tag.
        VALUE1Column.ExtendedProperties("ColFunction") = "PARAM"
      End Sub
#End Region

#Region "Interface"
      ''' <summary>
      ''' Checks the parent row against LFLD types first, then against this table's own row types.
      ''' Nothing gives a standalone view, and any type that does not match falls through to the
      ''' base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New DESCLFLDPKEYView(Me)
        ElseIf TypeOf parentRow Is LFLDView.LFLDRowView Then
          Return New DESCLFLDPKEYView(CType(parentRow, LFLDView.LFLDRowView), parentRelation)
        ElseIf TypeOf parentRow Is LFLDView.LFLDTable.LFLDRow Then
          Return New DESCLFLDPKEYView(CType(parentRow, LFLDView.LFLDTable.LFLDRow), parentRelation)
        ElseIf TypeOf parentRow Is DESCLFLDPKEYView.DESCLFLDPKEYRowView Then
          Return New DESCLFLDPKEYView(CType(parentRow, DESCLFLDPKEYView.DESCLFLDPKEYRowView), parentRelation)
        ElseIf TypeOf parentRow Is DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow Then
          Return New DESCLFLDPKEYView(CType(parentRow, DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Copies the row's RowIdentifier into the primary key column, so every row built by NewRow
      ''' already has a key before the caller sets any fields.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Builds the row against this table and returns it only after InitRow has assigned its key.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New DESCLFLDPKEYRow(Me))
      End Function

      ''' <summary>
      ''' This must match the class that NewRow builds.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(DESCLFLDPKEYRow)
        End Get
      End Property

      ''' <summary>
      ''' Classes this table as a code table and not as a data table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.CodeTable
        End Get
      End Property

#End Region

      ''' <summary>
      ''' Each property casts _container to DESCLFLDPKEYTable to find its column, so a row must
      ''' belong to a table of that type.
      ''' </summary>
      Public Class DESCLFLDPKEYRow
        Inherits ObroFen.Data.ModelRow

#Region "Interface"

        Public Sub New(ByVal table As DESCLFLDPKEYTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' The setter can overwrite the key that InitRow assigned from the row identifier.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, DESCLFLDPKEYTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY has no flag and no view column; in this class it is only read and written
        ''' through this property.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, DESCLFLDPKEYTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Unset rows read 0 here, which is the default given in the IDXColumn declaration.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, DESCLFLDPKEYTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, DESCLFLDPKEYTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' This is the table-level access to the value that the view exposes as DESCLFLDPKEY_VALUE.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, DESCLFLDPKEYTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, DESCLFLDPKEYTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, DESCLFLDPKEYTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, DESCLFLDPKEYTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, DESCLFLDPKEYTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 is the column tagged "ColFunction" = "PARAM" in AddColumns.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYTable).VALUE1Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, DESCLFLDPKEYTable).VALUE1Column, value)
          End Set
        End Property


#End Region


      End Class

    End Class

#Region "RowView"
    Partial Public Class DESCLFLDPKEYRowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayName from System.ComponentModel sets the caption used by binding and grids. VALUE
      ''' shows as "DESCLFLDPKEY_DESC" and VALUEDB shows as "DESCLFLDPKEY", while the other four
      ''' show their bare column suffix.
      ''' </summary>
      <DisplayName("DESCLFLDPKEY_DESC")>
      Public Property DESCLFLDPKEY_VALUE As String
        Get
          ' Reads through the view column and not the table column directly. The cast requires the
          ' row view to belong to a DESCLFLDPKEYView whose CreateColumns has already run.
          Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYView).DESCLFLDPKEY_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, DESCLFLDPKEYView).DESCLFLDPKEY_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEFIC")>
      Public Property DESCLFLDPKEY_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYView).DESCLFLDPKEY_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, DESCLFLDPKEYView).DESCLFLDPKEY_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property DESCLFLDPKEY_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYView).DESCLFLDPKEY_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, DESCLFLDPKEYView).DESCLFLDPKEY_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property DESCLFLDPKEY_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYView).DESCLFLDPKEY_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, DESCLFLDPKEYView).DESCLFLDPKEY_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Only the caption differs from the pattern of the other properties; the value still comes
      ''' from the VALUEDB table column, through the view column.
      ''' </summary>
      <DisplayName("DESCLFLDPKEY")>
      Public Property DESCLFLDPKEY_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYView).DESCLFLDPKEY_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, DESCLFLDPKEYView).DESCLFLDPKEY_VALUEDBColumn, value)
        End Set
      End Property

      <DisplayName("VALUE1")>
      Public Property DESCLFLDPKEY_VALUE1 As String
        Get
          ' VALUE1 is reached here through the view column built from the table's VALUE1Column,
          ' which is the column carrying the "PARAM" tag.
          Return Me.Get(Of String)(CType(_container, DESCLFLDPKEYView).DESCLFLDPKEY_VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, DESCLFLDPKEYView).DESCLFLDPKEY_VALUE1Column, value)
        End Set
      End Property

    End Class
#End Region

  End Class


End Namespace
