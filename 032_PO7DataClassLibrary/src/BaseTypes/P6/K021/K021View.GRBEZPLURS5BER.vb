' Defines a typed view over a list-kind table that holds a primary key, a reference key, an index
' and five string value columns, and that sits under a K021 parent table. The nested table builds
' its own rows, fills each new row's primary key from its row identifier, and chooses the view
' constructor from the runtime type of a parent row. CreateColumns looks up that table under the
' name "GRBEZPLURS5BER" and wraps five of its columns. The row view's properties read and write
' the table's value columns through those wrappers, while the table row gives typed access to all
' eight columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K021

  Partial Public Class GRBEZPLURS5BERView
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Column definitions"

    ''' <summary>
    ''' Each wrapper is assigned only in CreateColumns, so until that runs the matching accessor
    ''' property below returns Nothing.
    ''' </summary>
    Protected _GRBEZPLURS5BER_VALUEColumn As ModelColumn(Of String, String)
    Protected _GRBEZPLURS5BER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GRBEZPLURS5BER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GRBEZPLURS5BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GRBEZPLURS5BER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "Ctors"

    ' forward to base class
    Public Sub New(ByVal mt As GRBEZPLURS5BERView.GRBEZPLURS5BERTable)
      ' All five constructors pass the same view name, "K021_GRBEZPLURS5BER"; they differ only in
      ' what the view is bound to, and this one binds straight to a table with no parent row.
      MyBase.New("K021_GRBEZPLURS5BER", mt)
    End Sub 'New

    ' forward to base class
    Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
      ' The parent is a K021 row view, and the relation is handed to the base class unchanged.
      MyBase.New("K021_GRBEZPLURS5BER", parentRow, relation)
    End Sub 'New

    ' forward to base class
    Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
      MyBase.New("K021_GRBEZPLURS5BER", parentRow, relation)
    End Sub 'New

    ' forward to base class
    Public Sub New(ByVal parentRow As GRBEZPLURS5BERView.GRBEZPLURS5BERRowView, ByVal relation As ModelRelation)
      ' Rows of this same view are also accepted as parents, so one view of this type can nest
      ' under a row of another.
      MyBase.New("K021_GRBEZPLURS5BER", parentRow, relation)
    End Sub 'New

    ' forward to base class
    Public Sub New(ByVal parentRow As GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow, ByVal relation As ModelRelation)
      MyBase.New("K021_GRBEZPLURS5BER", parentRow, relation)
    End Sub 'New

#End Region

#Region "Column creation and accessors"

    ' Create the columns from the tables.
    Protected Overrides Sub CreateColumns()

      ' The lookup key must match the name the table gives its base constructor, and the
      ' assignment expects the stored entry to be a GRBEZPLURS5BERTable.
      Dim t As GRBEZPLURS5BERView.GRBEZPLURS5BERTable = _tables("GRBEZPLURS5BER")

      ' Each wrapper gets a view-level name made of the table name plus the column name and points
      ' at the matching table column; all five pass the same two Nothing arguments. The order of
      ' the Columns.Add calls sets the order of the view's columns.
      _GRBEZPLURS5BER_VALUEColumn = New ModelColumn(Of String, String)("GRBEZPLURS5BER_VALUE", t.VALUEColumn, Nothing, Nothing)
      Columns.Add(_GRBEZPLURS5BER_VALUEColumn)

      _GRBEZPLURS5BER_VALUEFICColumn = New ModelColumn(Of String, String)("GRBEZPLURS5BER_VALUEFIC", t.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_GRBEZPLURS5BER_VALUEFICColumn)

      _GRBEZPLURS5BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GRBEZPLURS5BER_VALUEQMODE", t.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_GRBEZPLURS5BER_VALUEQMODEColumn)

      _GRBEZPLURS5BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GRBEZPLURS5BER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_GRBEZPLURS5BER_VALUEINFOCONDPARAMColumn)

      _GRBEZPLURS5BER_VALUEDBColumn = New ModelColumn(Of String, String)("GRBEZPLURS5BER_VALUEDB", t.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_GRBEZPLURS5BER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' These accessors expose the wrappers that the row view passes to Get and Set, so they must be
    ''' filled before any row property is used.
    ''' </summary>
    Public ReadOnly Property GRBEZPLURS5BER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _GRBEZPLURS5BER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property GRBEZPLURS5BER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _GRBEZPLURS5BER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property GRBEZPLURS5BER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _GRBEZPLURS5BER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property GRBEZPLURS5BER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _GRBEZPLURS5BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property GRBEZPLURS5BER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _GRBEZPLURS5BER_VALUEDBColumn
      End Get
    End Property

#End Region

#Region "Specialization for the rows"

    ' define it's own row type
    Partial Public Class GRBEZPLURS5BERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' The DisplayName labels do not always follow the property names. This property reports
      ''' "GRBEZPLURS5BER_DESC" and the VALUEDB property reports "GRBEZPLURS5BER", and tools that
      ''' read DisplayName through System.ComponentModel show those labels.
      ''' </summary>
      <System.ComponentModel.DisplayName("GRBEZPLURS5BER_DESC")>
      Public Property GRBEZPLURS5BER_VALUE() As String
        Get
          ' Each accessor casts the owning container to this view type to reach its wrapper
          ' column, so a row view works only inside a GRBEZPLURS5BERView. The value passes through
          ' the wrapper to the table's VALUE column.
          Return [Get](CType(_container, GRBEZPLURS5BERView).GRBEZPLURS5BER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, GRBEZPLURS5BERView).GRBEZPLURS5BER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property GRBEZPLURS5BER_VALUEFIC() As String
        Get
          Return [Get](CType(_container, GRBEZPLURS5BERView).GRBEZPLURS5BER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, GRBEZPLURS5BERView).GRBEZPLURS5BER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property GRBEZPLURS5BER_VALUEQMODE() As String
        Get
          Return [Get](CType(_container, GRBEZPLURS5BERView).GRBEZPLURS5BER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, GRBEZPLURS5BERView).GRBEZPLURS5BER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property GRBEZPLURS5BER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](CType(_container, GRBEZPLURS5BERView).GRBEZPLURS5BER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, GRBEZPLURS5BERView).GRBEZPLURS5BER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("GRBEZPLURS5BER")>
      Public Property GRBEZPLURS5BER_VALUEDB() As String
        Get
          Return [Get](CType(_container, GRBEZPLURS5BERView).GRBEZPLURS5BER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, GRBEZPLURS5BERView).GRBEZPLURS5BER_VALUEDBColumn, value)
        End Set
      End Property

    End Class 'GRBEZPLURS5BERRowView

    ' relict of previos buggy solution for the creation of new data- and rowviews
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' The inner row handed in must be a GRBEZPLURS5BERRow, because the cast throws
      ' InvalidCastException for any other row type.
      Return New GRBEZPLURS5BERRowView(Me, CType(innerRow, GRBEZPLURS5BERTable.GRBEZPLURS5BERRow))
    End Function 'NewRow

    ''' <summary>
    ''' Reports the nested row view type, matching what NewRow above creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(GRBEZPLURS5BERRowView)
      End Get
    End Property

#End Region

#Region "Table definition"

    ' the table holding the data of the view
    Public Class GRBEZPLURS5BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is marked as the primary key. REFPKEY and IDX exist only on the table: the view wraps
      ''' none of these three, so code reaches them only through GRBEZPLURS5BERRow.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is built with 0, where the string columns get Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

      ' used for cloning
      Protected Sub New()
        ' This parameterless path has no parent table and is used by Clone. The columns are
        ' registered before InitClass runs, in the same order as in the parent-table constructor.
        MyBase.New("GRBEZPLURS5BER")
        AddColumns()
        InitClass()
      End Sub 'New

      ' table below its parent table
      Public Sub New(ByVal parentTable As K021View.K021Table)
        ' Ties the table below a K021 table; the column setup is the same as in the cloning
        ' constructor.
        MyBase.New("GRBEZPLURS5BER", parentTable)
        AddColumns()
        InitClass()
      End Sub 'New

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Builds an empty instance through the protected constructor and returns whatever
        ' InitClone gives back for it.
        Return InitClone(New GRBEZPLURS5BERView.GRBEZPLURS5BERTable())
      End Function 'Clone

      ''' <summary>
      ''' The order of adding sets the column order: PKEY first, then REFPKEY and IDX, then the five
      ''' value columns in the same order the view wraps them.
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
      End Sub 'AddColumns

      ' create the view matching the parent row
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim d As ObroFen.Data.ModelView
        ' Dispatch runs on the parent row's runtime type. Nothing gives a root view over this
        ' table, and each TypeOf branch calls the constructor that takes that exact type. For
        ' example, a K021RowView parent takes the second branch and gets a view built with
        ' parentRelation. Any other type falls through to the base CreateView.
        If parentRow Is Nothing Then
          d = New GRBEZPLURS5BERView(Me)
        ElseIf TypeOf parentRow Is K021View.K021RowView Then
          d = New GRBEZPLURS5BERView(CType(parentRow, K021View.K021RowView), parentRelation)
        ElseIf TypeOf parentRow Is K021View.K021Table.K021Row Then
          d = New GRBEZPLURS5BERView(CType(parentRow, K021View.K021Table.K021Row), parentRelation)
        ElseIf TypeOf parentRow Is GRBEZPLURS5BERView.GRBEZPLURS5BERRowView Then
          d = New GRBEZPLURS5BERView(CType(parentRow, GRBEZPLURS5BERView.GRBEZPLURS5BERRowView), parentRelation)
        ElseIf TypeOf parentRow Is GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow Then
          d = New GRBEZPLURS5BERView(CType(parentRow, GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow), parentRelation)
        Else
          ' Parent types with no matching constructor are left to the base class's handling.
          d = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return d
      End Function 'CreateView

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Copies the row's RowIdentifier into the table's PrimaryKeyColumn, so a freshly built row
        ' already carries a key before any caller sets one.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function 'InitRow

      Public Overrides Function NewRow() As ModelRowBase
        ' The row is created with this table as its container and then passed through InitRow, so
        ' every row from this method has its key filled in.
        Return InitRow(New GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow(Me))
      End Function 'NewRow

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Marks the table as a list rather than any other table kind the enumeration offers.
          Return PatConstants.enumTableKind.List
        End Get
      End Property

      ' define it's own row type
      Public Class GRBEZPLURS5BERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table given here becomes the container that the typed properties cast back to.
        ''' </summary>
        Public Sub New(ByVal table As GRBEZPLURS5BERView.GRBEZPLURS5BERTable)
          MyBase.New(table)
        End Sub 'New

        Public Property PKEY() As String
          Get
            ' Casting _container to this table type gives the typed column object, and a row held
            ' by a container of another type throws InvalidCastException here.
            Return [Get](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            ' IDX is the only column typed Integer, so this property gets and sets an Integer
            ' rather than a String.
            Return [Get](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            ' VALUEDB is also wrapped at view level, where its row-view property is labelled
            ' "GRBEZPLURS5BER".
            Return [Get](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, GRBEZPLURS5BERView.GRBEZPLURS5BERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class 'GRBEZPLURS5BERRow

    End Class 'GRBEZPLURS5BERTable

#End Region

  End Class  '  GRBEZPLURS5BERView


End Namespace 'PO7DataClassLibrary.BaseTypes.P6.K021
