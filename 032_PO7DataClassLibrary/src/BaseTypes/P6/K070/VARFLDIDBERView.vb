' Defines a view over the VARFLDIDBER table, plus that table and a row class for each of them. The
' nested table holds eight typed columns. It gives each row made by NewRow its row identifier as
' the primary key. Its CreateView picks the view constructor that matches the parent row's runtime
' type. The view, named K070_VARFLDIDBER, finds that table by name in CreateColumns and
' republishes five of its value columns under VARFLDIDBER_-prefixed names, and its NewRow wraps
' each table row in a row view. Row and row view properties read and write through the column
' fields of their container, so those fields must already be set.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.P6.K070

  Public Class VARFLDIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These five fields are assigned in CreateColumns. Until it runs, they and the matching public
    ''' properties return Nothing.
    ''' </summary>
    Protected _VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a root view directly over a table, with no parent row. The four overloads below
    ''' instead attach the view under a parent row through a relation. All five pass the same view
    ''' name.
    ''' </summary>
    Public Sub New(ByVal mt As VARFLDIDBERTable)
      MyBase.New("K070_VARFLDIDBER", mt)
    End Sub

    Public Sub New(ByVal parentRow As K070View.K070RowView, ByVal relation As ModelRelation)
      MyBase.New("K070_VARFLDIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K070View.K070Table.K070Row, ByVal relation As ModelRelation)
      MyBase.New("K070_VARFLDIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VARFLDIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New("K070_VARFLDIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VARFLDIDBERTable.VARFLDIDBERRow, ByVal relation As ModelRelation)
      MyBase.New("K070_VARFLDIDBER", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      ' Looks up the table under the key "VARFLDIDBER", which must equal the name the table passes
      ' to its base constructor. Renaming either one breaks this lookup and the cast to
      ' VARFLDIDBERTable.
      Dim table As VARFLDIDBERTable = CType(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("VARFLDIDBER"), VARFLDIDBERTable)
      ' Each view column gets its prefixed name and the matching table column. Columns are added
      ' in the order VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB, which sets the
      ' view's column order.
      _VARFLDIDBER_VALUEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUE", table.VALUEColumn)
      Me.Columns.Add(_VARFLDIDBER_VALUEColumn)
      _VARFLDIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEFIC", table.VALUEFICColumn)
      Me.Columns.Add(_VARFLDIDBER_VALUEFICColumn)
      _VARFLDIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEQMODE", table.VALUEQMODEColumn)
      Me.Columns.Add(_VARFLDIDBER_VALUEQMODEColumn)
      _VARFLDIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_VARFLDIDBER_VALUEINFOCONDPARAMColumn)
      _VARFLDIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEDB", table.VALUEDBColumn)
      Me.Columns.Add(_VARFLDIDBER_VALUEDBColumn)
    End Sub

    Public ReadOnly Property VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The inner row must be a VARFLDIDBERRow, otherwise CType throws InvalidCastException. The
    ''' resulting row view reads through this view's columns.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New VARFLDIDBERRowView(Me, CType(innerRow, VARFLDIDBERTable.VARFLDIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(VARFLDIDBERRowView)
      End Get
    End Property

    Public Class VARFLDIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' This parentless constructor is Protected, so outside code must supply a K070 parent table.
      ''' Clone uses it to make the fresh instance passed to InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("VARFLDIDBER")
        ' AddColumns runs before InitClass. The column fields it adds are already set at this
        ' point because VB runs instance field initializers right after MyBase.New.
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As K070View.K070Table)
        MyBase.New("VARFLDIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New VARFLDIDBERTable)
      End Function

      ''' <summary>
      ''' Fixes the table's column order: PKEY, REFPKEY, IDX, then the five value columns. Moving a
      ''' line here changes that order, and a new column field is not part of Columns unless it is
      ''' added here.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim _result As ObroFen.Data.ModelView
        ' Dispatches on the parent row's runtime type. For example, a K070RowView parent selects
        ' the constructor taking K070RowView with the given relation. Nothing selects the root
        ' view, and any unlisted type falls back to the base CreateView.
        If parentRow Is Nothing Then
          _result = New VARFLDIDBERView(Me)
        ElseIf TypeOf parentRow Is K070View.K070RowView Then
          _result = New VARFLDIDBERView(CType(parentRow, K070View.K070RowView), parentRelation)
        ElseIf TypeOf parentRow Is K070View.K070Table.K070Row Then
          _result = New VARFLDIDBERView(CType(parentRow, K070View.K070Table.K070Row), parentRelation)
        ElseIf TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERRowView Then
          _result = New VARFLDIDBERView(CType(parentRow, VARFLDIDBERView.VARFLDIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow Then
          _result = New VARFLDIDBERView(CType(parentRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow), parentRelation)
        Else
          _result = MyBase.CreateView(parentRelation, parentRow)
        End If

        Return _result
      End Function

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Stores the row's RowIdentifier in the primary key column; PKEY is the only column
        ' flagged IsPKey. Every row returned by NewRow therefore already carries its key.
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

        Return result

      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Creating the row and initializing it in one call means callers never see a row without
        ' its key.
        Return InitRow(New VARFLDIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VARFLDIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' These columns are built once per table instance. The view republishes only VALUE through
      ''' VALUEDB, so PKEY, REFPKEY and IDX have no view column and are reachable only through table
      ''' rows.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' IDX is the only Integer column, and the row's IDX property reads it with Get(Of Integer).
      ''' All other columns hold strings.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' Reports every instance of this table as enumTableKind.Components.
          Return enumTableKind.Components
        End Get
      End Property

      ''' <summary>
      ''' Every property casts _container to VARFLDIDBERTable and uses that table's column field. A
      ''' row therefore works only while held by a VARFLDIDBERTable; any other container makes the
      ''' cast throw.
      ''' </summary>
      Public Class VARFLDIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As VARFLDIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, VARFLDIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, VARFLDIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, VARFLDIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, VARFLDIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, VARFLDIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(CType(_container, VARFLDIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, VARFLDIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, VARFLDIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, VARFLDIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, VARFLDIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, VARFLDIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, VARFLDIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(_container, VARFLDIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, VARFLDIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Properties go through the owning view's VARFLDIDBER_ column fields, so _container must be a
    ''' VARFLDIDBERView whose CreateColumns has run.
    ''' </summary>
    Public Class VARFLDIDBERRowView
      Inherits ModelRowView

        ''' <summary>
        ''' The display name VARFLDIDBER_DESC differs from the property name. The value read and
        ''' written here is the table's VALUE column, reached through the view column built from it.
        ''' </summary>
        <System.ComponentModel.DisplayName("VARFLDIDBER_DESC")>
        Public Property VARFLDIDBER_VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn, value)
          End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property VARFLDIDBER_VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn, value)
          End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property VARFLDIDBER_VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn, value)
          End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property VARFLDIDBER_VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Shown as VARFLDIDBER, but this property maps to the table's VALUEDB column.
        ''' </summary>
        <System.ComponentModel.DisplayName("VARFLDIDBER")>
        Public Property VARFLDIDBER_VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn, value)
          End Set
        End Property


    End Class

  End Class

End Namespace
