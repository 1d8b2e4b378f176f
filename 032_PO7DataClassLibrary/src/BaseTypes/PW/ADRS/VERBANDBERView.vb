' Describes a table with a string key PKEY, a string REFPKEY, an Int32 IDX and five string value
' columns, together with a view that exposes only the five value columns under names prefixed with
' VERBANDBER_. VERBANDBERTable creates its columns and typed rows, and gives each new row its row
' identifier as key. CreateView picks the view constructor that matches the kind of parent row it
' is given. VERBANDBERView builds its own columns over the table's columns, and VERBANDBERRow and
' VERBANDBERRowView give typed access to the same data from the table side and the view side.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.ADRS
  Partial Public Class VERBANDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-side columns, left Nothing until CreateColumns assigns them. PKEY, REFPKEY and IDX have
    ''' no counterpart here, so code that works only through the view cannot reach them.
    ''' </summary>
    Protected _VERBANDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VERBANDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VERBANDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VERBANDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VERBANDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ' Constructor in case the underlying table of the view is the root table of the dataset
    Public Sub New(mt As VERBANDBERTable)
      ' Every constructor passes the same view name "P5ADRS_VERBANDBER". Only this one receives
      ' the table itself, with no parent row and no relation, which CreateView uses when it gets a
      ' Nothing parent.
      MyBase.New("P5ADRS_VERBANDBER", mt)
    End Sub

    ' Constructor in case the underlying table of the view is a regular child table of the dataset
    Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ModelRelation)
      ' Takes the parent as a P5ADRSView row view. The next overload takes the plain P5ADRS row,
      ' so CreateView can forward either kind without converting it.
      MyBase.New("P5ADRS_VERBANDBER", parentRow, relation)
    End Sub

    ' Constructor in case the underlying table of the view is a regular child table of the dataset
    Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ModelRelation)
      MyBase.New("P5ADRS_VERBANDBER", parentRow, relation)
    End Sub

    ' Constructor in case the underlying table of the view is recursive child of itself
    Public Sub New(parentRow As VERBANDBERRowView, relation As ModelRelation)
      ' Recursive case, in which the parent is itself a VERBANDBER row view. The following
      ' overload accepts the plain VERBANDBERRow.
      MyBase.New("P5ADRS_VERBANDBER", parentRow, relation)
    End Sub

    ' Constructor in case the underlying table of the view is recursive child of itself
    Public Sub New(parentRow As VERBANDBERTable.VERBANDBERRow, relation As ModelRelation)
      MyBase.New("P5ADRS_VERBANDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches the table stored under key "VERBANDBER" in _tables and wraps five of its columns,
    ''' each under a prefixed name. The DirectCast throws if that entry is not a VERBANDBERTable.
    ''' The order of the Columns.Add calls below sets the column order of the view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim lTable As VERBANDBERTable = DirectCast(_tables.Value("VERBANDBER"), VERBANDBERTable)
      _VERBANDBER_VALUEColumn = New ModelColumn(Of String, String)("VERBANDBER_VALUE", lTable.VALUEColumn)
      Columns.Add(_VERBANDBER_VALUEColumn)
      _VERBANDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VERBANDBER_VALUEFIC", lTable.VALUEFICColumn)
      Columns.Add(_VERBANDBER_VALUEFICColumn)
      _VERBANDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERBANDBER_VALUEQMODE", lTable.VALUEQMODEColumn)
      Columns.Add(_VERBANDBER_VALUEQMODEColumn)
      _VERBANDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERBANDBER_VALUEINFOCONDPARAM", lTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_VERBANDBER_VALUEINFOCONDPARAMColumn)
      _VERBANDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VERBANDBER_VALUEDB", lTable.VALUEDBColumn)
      Columns.Add(_VERBANDBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Returns the field that CreateColumns fills, and Nothing before that method has run.
    ''' </summary>
    Public ReadOnly Property VERBANDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _VERBANDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property VERBANDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _VERBANDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property VERBANDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VERBANDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VERBANDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VERBANDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property VERBANDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _VERBANDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps an underlying row in a VERBANDBERRowView owned by this view. The cast throws for rows
    ''' that do not come from a VERBANDBERTable.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New VERBANDBERRowView(Me, DirectCast(innerRow, VERBANDBERTable.VERBANDBERRow))
    End Function

    ''' <summary>
    ''' Reports the row-view type rather than VERBANDBERRow, which is what the table's own RowType
    ''' returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(VERBANDBERRowView)
      End Get
    End Property

    Public Class VERBANDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Public ReadOnly fields, so both constructors must assign every one before AddColumns
      ''' registers them.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless and protected, and used by Clone. It builds no link to a parent table, and
      ''' otherwise repeats the public constructor step for step: columns first, then AddColumns,
      ''' then InitClass.
      ''' </summary>
      Protected Sub New()
        MyBase.New("VERBANDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        ' Marks PKEY as the key, which is the same step the public constructor performs.
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Int32)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the same eight columns as the protected constructor, but attaches the table to a
      ''' P5ADRS parent table.
      ''' </summary>
      Public Sub New(parentTable As P5ADRSView.P5ADRSTable)
        MyBase.New("VERBANDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Int32)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the copy through the parameterless constructor, so it has the same columns but no
      ''' parent table. Only Expressions and ExtendedProperties are copied over, and no rows are
      ''' moved in this method.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim cln As ObroFen.Data.ModelTable = New VERBANDBERView.VERBANDBERTable()
        Me.Expressions.CopyTo(cln.Expressions)
        Me.ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
        Return cln
      End Function

      ''' <summary>
      ''' Registers the columns in a fixed order, PKEY first and VALUEDB last. Code that works by
      ''' column position depends on this order.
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

      End Sub

      ''' <summary>
      ''' Checks the parent in a fixed order: Nothing first, then P5ADRS row view, P5ADRS row,
      ''' VERBANDBER row view and VERBANDBER row. Any other parent type falls through to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New VERBANDBERView(Me)
        ElseIf TypeOf (parentRow) Is P5ADRSView.P5ADRSRowView Then
          Return New VERBANDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
          Return New VERBANDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
        ElseIf TypeOf (parentRow) Is VERBANDBERRowView Then
          Return New VERBANDBERView(DirectCast(parentRow, VERBANDBERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is VERBANDBERTable.VERBANDBERRow Then
          Return New VERBANDBERView(DirectCast(parentRow, VERBANDBERTable.VERBANDBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the PrimaryKeyColumn, so every row made by NewRow
      ''' starts with a key value that needs no input from the caller.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' The only path shown that builds a VERBANDBERRow, and it always passes the row through
      ''' InitRow so the key is filled.
      ''' </summary>
      Public Overrides Function [NewRow]() As ModelRowBase
        Return InitRow(New VERBANDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VERBANDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Always reports this table as a ConstantsTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ConstantsTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row. Each accessor casts _container to VERBANDBERTable to find its column, so a row
      ''' held by any other container throws on access.
      ''' </summary>
      Public Class VERBANDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As VERBANDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, VERBANDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VERBANDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, VERBANDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VERBANDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The only column that is not a string: IDX is read and written as Int32.
        ''' </summary>
        Public Property IDX As Int32
          Get
            Return [Get](Of Int32)(DirectCast(_container, VERBANDBERTable).IDXColumn)
          End Get
          Set(value As Int32)
            [Set](Of Int32)(DirectCast(_container, VERBANDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](Of String)(DirectCast(_container, VERBANDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VERBANDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(DirectCast(_container, VERBANDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VERBANDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(DirectCast(_container, VERBANDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VERBANDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(DirectCast(_container, VERBANDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VERBANDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Works like the other accessors. VALUEDB maps to the table's last column.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(DirectCast(_container, VERBANDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VERBANDBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

    End Class

    Partial Public Class VERBANDBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' The display name differs from the property name: VERBANDBER_VALUE is shown as
      ''' "VERBANDBER_DESC". The getter reaches the view column through _container cast to
      ''' VERBANDBERView.
      ''' </summary>
      <System.ComponentModel.DisplayName("VERBANDBER_DESC")>
      Public Property VERBANDBER_VALUE As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VERBANDBERView).VERBANDBER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VERBANDBERView).VERBANDBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shows the name "VALUEFIC" with no VERBANDBER_ prefix. This property reads and writes the
      ''' view column built over the table's VALUEFIC.
      ''' </summary>
      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property VERBANDBER_VALUEFIC As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VERBANDBERView).VERBANDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VERBANDBERView).VERBANDBER_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Display name "VALUEQMODE". Both getter and setter go through the view column built over
      ''' VALUEQMODE.
      ''' </summary>
      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property VERBANDBER_VALUEQMODE As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VERBANDBERView).VERBANDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VERBANDBERView).VERBANDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Display name "VALUEINFOCONDPARAM". This accessor goes through the view column that
      ''' CreateColumns built over VALUEINFOCONDPARAM.
      ''' </summary>
      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property VERBANDBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VERBANDBERView).VERBANDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VERBANDBERView).VERBANDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VERBANDBER_VALUEDB is the property shown under the plain name "VERBANDBER", while
      ''' VERBANDBER_VALUE is shown as "VERBANDBER_DESC".
      ''' </summary>
      <System.ComponentModel.DisplayName("VERBANDBER")>
      Public Property VERBANDBER_VALUEDB As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VERBANDBERView).VERBANDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VERBANDBERView).VERBANDBER_VALUEDBColumn, value)
        End Set
      End Property


    End Class

  End Class
End Namespace
