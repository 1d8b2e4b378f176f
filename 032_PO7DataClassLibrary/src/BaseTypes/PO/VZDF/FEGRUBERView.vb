' Defines a table of string values (with key, parent-key and index columns), a view over that
' table, and the typed row classes for both. FEGRUBERTable holds eight columns and creates
' FEGRUBERRow objects. Each new row's primary key is set to that row's identifier. FEGRUBERView
' wraps the table and exposes five of its string columns under prefixed names. CreateColumns finds
' the table under the key "FEGRUBER" and links each view column to the matching table column. The
' table's CreateView picks a view constructor from the runtime type of the parent row, and the
' view's NewRow wraps each table row in a FEGRUBERRowView that reads and writes through the view
' columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.VZDF

  Partial Public Class FEGRUBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These five fields are assigned only in CreateColumns and stay Nothing until it runs; the
    ''' read-only properties below hand them out unchanged.
    ''' </summary>
    Protected _FEGRUBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _FEGRUBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FEGRUBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FEGRUBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FEGRUBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view straight over a table with no parent row; CreateView takes this path when it
    ''' gets no parent. Every constructor passes the same view name, "VZDF_FEGRUBER".
    ''' </summary>
    Public Sub New(ByVal mt As FEGRUBERView.FEGRUBERTable)
      MyBase.New("VZDF_FEGRUBER", mt)
    End Sub

    ''' <summary>
    ''' Builds a child view under a VZDF parent row, given as either a row view or a raw table row;
    ''' the relation names the link from parent to child.
    ''' </summary>
    Public Sub New(parentRow As VZDFView.VZDFRowView, ByVal relation As ModelRelation)
      MyBase.New("VZDF_FEGRUBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As VZDFView.VZDFTable.VZDFRow, ByVal relation As ModelRelation)
      MyBase.New("VZDF_FEGRUBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a parent of this same row type, so the view can sit under one of its own rows
    ''' through a self-relation.
    ''' </summary>
    Public Sub New(parentRow As FEGRUBERView.FEGRUBERRowView, ByVal relation As ModelRelation)
      MyBase.New("VZDF_FEGRUBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As FEGRUBERView.FEGRUBERTable.FEGRUBERRow, ByVal relation As ModelRelation)
      MyBase.New("VZDF_FEGRUBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' CType throws InvalidCastException if the "FEGRUBER" entry is another table type. If the
    ''' entry is Nothing, the cast yields Nothing and reading VALUEColumn on the next line throws
    ''' NullReferenceException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim modelTable As FEGRUBERView.FEGRUBERTable = CType(_tables.Value("FEGRUBER"), FEGRUBERView.FEGRUBERTable)
      ' Each view column takes its view name, the backing table column and two Nothing arguments.
      ' PKEY, REFPKEY and IDX get no view column, so row views cannot reach them through this
      ' view.
      _FEGRUBER_VALUEColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUE", modelTable.VALUEColumn, Nothing, Nothing)
      Columns.Add(_FEGRUBER_VALUEColumn)
      _FEGRUBER_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUEFIC", modelTable.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_FEGRUBER_VALUEFICColumn)
      _FEGRUBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUEQMODE", modelTable.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_FEGRUBER_VALUEQMODEColumn)
      _FEGRUBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUEINFOCONDPARAM", modelTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_FEGRUBER_VALUEINFOCONDPARAMColumn)
      _FEGRUBER_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRUBER_VALUEDB", modelTable.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_FEGRUBER_VALUEDBColumn)
    End Sub

    Public ReadOnly Property FEGRUBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRUBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRUBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRUBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property FEGRUBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRUBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRUBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRUBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property FEGRUBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRUBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a row view tied to this view; an inner row that is not a FEGRUBERRow
    ''' makes the CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New FEGRUBERView.FEGRUBERRowView(Me, CType(innerRow, FEGRUBERTable.FEGRUBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(FEGRUBERRowView)
      End Get
    End Property

    Public Class FEGRUBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Field initializers run after MyBase.New and before the constructor body, so every column
      ''' exists by the time AddColumns adds it. Only PKEY is marked as key; the string columns
      ''' default to Nothing and IDX defaults to 0.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Parameterless form with no parent table; Clone uses it.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FEGRUBER")
        ' Columns are registered before InitClass runs, in the order AddColumns lists them.
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As VZDFView.VZDFTable)
        MyBase.New("FEGRUBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The clone starts from a fresh table built without a parent table, and InitClone then works
      ''' on that new instance.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FEGRUBERView.FEGRUBERTable)
      End Function

      ''' <summary>
      ''' Columns go in as key, parent key, index and then the five value columns; the same order
      ''' appears in the table's Columns collection.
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
      ''' A Nothing parent gives a top-level view over this table. Otherwise each TypeOf test picks
      ''' a typed constructor; for example, a FEGRUBERRow parent reaches the last branch and builds
      ''' a self-related child view. Any other parent type falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If IsNothing(parentRow) Then
          Return New FEGRUBERView(Me)
        ElseIf TypeOf parentRow Is VZDFView.VZDFRowView Then
          Return New FEGRUBERView(CType(parentRow, VZDFView.VZDFRowView), parentRelation)
        ElseIf TypeOf parentRow Is VZDFView.VZDFTable.VZDFRow Then
          Return New FEGRUBERView(CType(parentRow, VZDFView.VZDFTable.VZDFRow), parentRelation)
        ElseIf TypeOf parentRow Is FEGRUBERView.FEGRUBERRowView Then
          Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is FEGRUBERView.FEGRUBERTable.FEGRUBERRow Then
          Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Copies the row identifier into the primary key column, so a new row's key equals its
      ''' identifier until the PKEY setter changes it.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Each new row is created against this table and passes through InitRow before it is
      ''' returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FEGRUBERRow(Me))
      End Function

      ''' <summary>
      ''' Typed row: each property casts _container to FEGRUBERTable and reads or writes through
      ''' that table's column. A row held by another table type makes the cast throw
      ''' InvalidCastException.
      ''' </summary>
      Public Class FEGRUBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As FEGRUBERView.FEGRUBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The only numeric column; an unset value reads back as the column default of 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, FEGRUBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(CType(_container, FEGRUBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

      ''' <summary>
      ''' Reports this table as a database-backed kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Database
        End Get

      End Property

      ''' <summary>
      ''' Lets generic code learn the concrete row class that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(FEGRUBERRow)
        End Get
      End Property

    End Class

    Partial Public Class FEGRUBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayName sets the caption that component-model bindings show. Here it is
      ''' "FEGRUBER_DESC" rather than the property name, and FEGRUBER_VALUEDB below is captioned
      ''' "FEGRUBER".
      ''' </summary>
      <System.ComponentModel.DisplayName("FEGRUBER_DESC")>
      Public Property FEGRUBER_VALUE As String
        Get
          ' Reaches the value through the owning view's column, which CreateColumns linked to the
          ' table's VALUE column. The cast assumes the row view belongs to a FEGRUBERView.
          Return [Get](Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEColumn)
        End Get
        Set(Value As String)
          ' Writes go through the view column, which maps back to the same table VALUE column that
          ' the getter reads.
          [Set](Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property FEGRUBER_VALUEFIC As String
        Get
          ' Same pattern as above, linked to the table's VALUEFIC column.
          Return [Get](Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEFICColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property FEGRUBER_VALUEQMODE As String
        Get
          ' Linked to the table's VALUEQMODE column through the view.
          Return [Get](Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEQMODEColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property FEGRUBER_VALUEINFOCONDPARAM As String
        Get
          ' Linked to the table's VALUEINFOCONDPARAM column through the view.
          Return [Get](Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The caption here is "FEGRUBER" even though the property backs the VALUEDB column.
      ''' </summary>
      <System.ComponentModel.DisplayName("FEGRUBER")>
      Public Property FEGRUBER_VALUEDB As String
        Get
          ' Linked to the table's VALUEDB column. This getter returns Nothing if the view column
          ' was set up with a Nothing source.
          Return [Get](Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEDBColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, FEGRUBERView).FEGRUBER_VALUEDBColumn, Value)
        End Set
      End Property

    End Class

  End Class

End Namespace
