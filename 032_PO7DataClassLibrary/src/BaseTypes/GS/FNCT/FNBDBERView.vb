' Defines a typed view over the FNBDBER values table that hangs under FNCT records. FNBDBERTable
' holds eight columns and builds typed FNBDBERRow objects, seeding each new row's key from its row
' identifier. Its CreateView picks the FNBDBERView constructor that matches the parent row's
' runtime type. FNBDBERView, named "FNCT_FNBDBER", maps five of the table's string columns to its
' own view columns in CreateColumns and wraps each inner row in an FNBDBERRowView. That row view's
' properties read and write through those view columns, while PKEY, REFPKEY and IDX are reachable
' only on the table rows.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Attributes
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic

Namespace BaseTypes.GS.FNCT
  Partial Public Class FNBDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' The five view columns are assigned in CreateColumns and hold Nothing until it runs, so the
    ''' accessor properties below and every FNBDBERRowView property depend on CreateColumns having
    ''' run first.
    ''' </summary>
    Protected _FNBDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _FNBDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FNBDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FNBDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FNBDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a top-level view directly over a table; CreateView takes this path when it is given
    ''' no parent row.
    ''' </summary>
    Public Sub New(mt As FNBDBERTable)
      MyBase.New("FNCT_FNBDBER", mt)
    End Sub

    ' Constructor parent table ModelView and relation
    Public Sub New(parentRow As FNCTView.FNCTRowView, relation As ModelRelation)
      MyBase.New("FNCT_FNBDBER", parentRow, relation)
    End Sub

    ' Constructor parent table ModelTable.Row and relation
    Public Sub New(parentRow As FNCTView.FNCTTable.FNCTRow, relation As ModelRelation)
      MyBase.New("FNCT_FNBDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' These two overloads take a parent of this same FNBDBER type, used by CreateView when the
    ''' parent row is itself an FNBDBERRowView or FNBDBERRow.
    ''' </summary>
    Public Sub New(parentRow As FNBDBERRowView, relation As ModelRelation)
      MyBase.New("FNCT_FNBDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As FNBDBERTable.FNBDBERRow, relation As ModelRelation)
      MyBase.New("FNCT_FNBDBER", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      ' Looks the base table up under "FNBDBER", the same name FNBDBERTable gives its base
      ' constructor; CType throws InvalidCastException if the entry found there is not an
      ' FNBDBERTable.
      Dim mt As FNBDBERTable = CType(_tables.Value("FNBDBER"), FNBDBERTable)

      ' Each view column gets an FNBDBER_ prefix and is bound to the table column of the same
      ' suffix, added in table order with PKEY, REFPKEY and IDX left out.
      _FNBDBER_VALUEColumn = New ModelColumn(Of String, String)("FNBDBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
      Columns.Add(_FNBDBER_VALUEColumn)

      _FNBDBER_VALUEFICColumn = New ModelColumn(Of String, String)("FNBDBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_FNBDBER_VALUEFICColumn)

      _FNBDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FNBDBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_FNBDBER_VALUEQMODEColumn)

      _FNBDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FNBDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_FNBDBER_VALUEINFOCONDPARAMColumn)

      _FNBDBER_VALUEDBColumn = New ModelColumn(Of String, String)("FNBDBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_FNBDBER_VALUEDBColumn)
    End Sub

    Public ReadOnly Property FNBDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _FNBDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property FNBDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _FNBDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property FNBDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _FNBDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property FNBDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _FNBDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property FNBDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _FNBDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps the inner row in the typed row view; the CType means the inner row must be an
    ''' FNBDBERRow, as produced by FNBDBERTable.NewRow, or an InvalidCastException is thrown.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New FNBDBERRowView(Me, CType(innerRow, FNBDBERTable.FNBDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Global.System.Type
      Get
        Return GetType(FNBDBERRowView)
      End Get
    End Property

    Class FNBDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEYColumn is the only column flagged IsPKey; IDX is the only Integer column and is
      ''' created with 0 where every string column passes Nothing.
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
      ''' Protected and parameterless so Clone can build a table without a parent; both constructors
      ''' add the columns before InitClass, so the full column set is already in Columns when
      ''' InitClass runs.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FNBDBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As FNCTView.FNCTTable)
        MyBase.New("FNBDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Makes a fresh, parentless FNBDBERTable with its columns and hands it to the base
        ' InitClone, which returns the clone.
        Return InitClone(New FNBDBERTable)
      End Function

      ''' <summary>
      ''' Column order here fixes the order of Columns for every FNBDBERTable instance, since both
      ''' constructors call this once.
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

      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' Dispatch runs from no parent, through FNCT parents, to FNBDBER parents; for example a
        ' parentRow of type FNCTView.FNCTRowView matches the second test and yields a view built
        ' with that row and parentRelation.
        If parentRow Is Nothing Then
          Return New FNBDBERView(Me)
        End If

        If TypeOf parentRow Is FNCTView.FNCTRowView Then
          Return New FNBDBERView(CType(parentRow, FNCTView.FNCTRowView), parentRelation)
        End If

        If TypeOf parentRow Is FNCTView.FNCTTable.FNCTRow Then
          Return New FNBDBERView(CType(parentRow, FNCTView.FNCTTable.FNCTRow), parentRelation)
        End If

        If TypeOf parentRow Is FNBDBERRowView Then
          Return New FNBDBERView(CType(parentRow, FNBDBERRowView), parentRelation)
        End If

        If TypeOf parentRow Is FNBDBERTable.FNBDBERRow Then
          Return New FNBDBERView(CType(parentRow, FNBDBERTable.FNBDBERRow), parentRelation)
        End If

        ' Any other parent row type falls through to the base implementation unchanged.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Sets the key column to the row's own RowIdentifier so a row from NewRow already carries
        ' a key; a row whose RowIdentifier is "R1" starts with PrimaryKeyColumn holding "R1".
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function [NewRow]() As ModelRowBase
        ' Every new row is passed through InitRow before being returned, so callers never see a
        ' row without its seeded key.
        Return InitRow(New FNBDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Global.System.Type
        Get
          Return GetType(FNBDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' Reports this table as enumTableKind.Values whatever parent it was built with.
          Return enumTableKind.Values
        End Get
      End Property

      ''' <summary>
      ''' Typed row; each property casts _container to FNBDBERTable and reads or writes through the
      ''' base Get and Set with that table's column object, so the cast throws if the row sits in a
      ''' container of another type.
      ''' </summary>
      Class FNBDBERRow : Inherits ObroFen.Data.ModelRow

        Public Sub New(table As FNBDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, FNBDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNBDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, FNBDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNBDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the one Integer-typed accessor; the rest of the row's properties are String.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, FNBDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, FNBDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(CType(_container, FNBDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNBDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, FNBDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNBDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, FNBDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNBDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, FNBDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNBDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, FNBDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNBDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class ' Class FNBDBERRow

    End Class ' Class FNBDBERTable

    Partial Public Class FNBDBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayName sets the label shown by System.ComponentModel-based binding; here
      ''' FNBDBER_VALUE is labelled "FNBDBER_DESC", and FNBDBER_VALUEDB further down is labelled
      ''' "FNBDBER", so labels do not always match property names.
      ''' </summary>
      <DisplayName("FNBDBER_DESC")>
      Public Property FNBDBER_VALUE As String
        Get
          ' Row view accessors go through the owning FNBDBERView's view columns, not the table
          ' columns, so each value is reached via the mapping set up in CreateColumns and returns
          ' through that view column.
          Return Me.[Get](CType(_container, FNBDBERView).FNBDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.[Set](CType(_container, FNBDBERView).FNBDBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their table column names as labels,
      ''' dropping the FNBDBER_ prefix used by the property names.
      ''' </summary>
      <DisplayName("VALUEFIC")>
      Public Property FNBDBER_VALUEFIC As String
        Get
          Return Me.[Get](CType(_container, FNBDBERView).FNBDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.[Set](CType(_container, FNBDBERView).FNBDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property FNBDBER_VALUEQMODE As String
        Get
          Return Me.[Get](CType(_container, FNBDBERView).FNBDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.[Set](CType(_container, FNBDBERView).FNBDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property FNBDBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.[Get](CType(_container, FNBDBERView).FNBDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.[Set](CType(_container, FNBDBERView).FNBDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled with the table name itself rather than a VALUEDB label.
      ''' </summary>
      <DisplayName("FNBDBER")>
      Public Property FNBDBER_VALUEDB As String
        Get
          Return Me.[Get](CType(_container, FNBDBERView).FNBDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.[Set](CType(_container, FNBDBERView).FNBDBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class ' Class FNBDBERRowView

  End Class ' Class FNBDBERView

End Namespace
