' Defines a typed GJBER table with eight columns and a view named AKTE_GJBER that shows five of
' those columns under names prefixed with GJBER_. GJBERTable builds and registers its columns and
' creates rows whose primary key starts as the row identifier. It also picks a GJBERView
' constructor from the type of the parent row it is handed. When the view creates its columns, it
' finds the GJBER table among its tables and wraps each chosen table column in a view column.
' GJBERRowView properties then read and write through those view columns, and rows and row views
' reach their columns by casting their container to the matching table or view type.
Namespace BaseTypes.P6.AKTE

  Partial Public Class GJBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These view columns are assigned only in CreateColumns and stay Nothing until it has run, so
    ''' the GJBER_*Column properties and every GJBERRowView accessor depend on that call having
    ''' happened first.
    ''' </summary>
    Protected _GJBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _GJBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _GJBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _GJBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _GJBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds the unfiltered view straight over a GJBER table; CreateView uses it when no parent
    ''' row is given.
    ''' </summary>
    Public Sub New(ByVal mt As GJBERView.GJBERTable)
      MyBase.New("AKTE_GJBER", mt)
    End Sub

    ''' <summary>
    ''' This and the next three constructors differ only in the parent's type: an AKTE row view, an
    ''' AKTE row, a GJBER row view or a GJBER row, each paired with the relation that links it to
    ''' GJBER rows. All of them pass the same view name AKTE_GJBER.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("AKTE_GJBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("AKTE_GJBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GJBERView.GJBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("AKTE_GJBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GJBERView.GJBERTable.GJBERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("AKTE_GJBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The view exposes VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB, while PKEY,
    ''' REFPKEY and IDX remain reachable only on the table row. Each view column is named by putting
    ''' GJBER_ before the table column name, so VALUE becomes GJBER_VALUE.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The entry keyed GJBER must be a GJBERTable, because the typed column fields read below
      ' exist only on that class; any other table type makes this CType throw.
      Dim t As GJBERView.GJBERTable = CType(_tables.Value("GJBER"), GJBERView.GJBERTable)
      _GJBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GJBER_VALUE", t.VALUEColumn)
      Me.Columns.Add(_GJBER_VALUEColumn)
      _GJBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GJBER_VALUEFIC", t.VALUEFICColumn)
      Me.Columns.Add(_GJBER_VALUEFICColumn)
      _GJBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GJBER_VALUEQMODE", t.VALUEQMODEColumn)
      Me.Columns.Add(_GJBER_VALUEQMODEColumn)

      _GJBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GJBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_GJBER_VALUEINFOCONDPARAMColumn)

      _GJBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GJBER_VALUEDB", t.VALUEDBColumn)
      Me.Columns.Add(_GJBER_VALUEDBColumn)
    End Sub

    Public ReadOnly Property GJBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _GJBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property GJBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _GJBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property GJBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _GJBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property GJBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _GJBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property GJBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _GJBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The inner row must be a GJBERRow, since the cast fails for any other row type; it is wrapped
    ''' together with this view so that the row view's accessors can find the view's columns.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New GJBERView.GJBERRowView(Me, CType(innerRow, GJBERView.GJBERTable.GJBERRow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type produced by NewRow, not the table's row type GJBERRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(GJBERView.GJBERRowView)
      End Get
    End Property

    ''' <summary>
    ''' Holds the stored GJBER data. PKEY is the only column flagged as primary key, REFPKEY and IDX
    ''' sit beside it, and IDX defaults to 0.
    ''' </summary>
    Public Class GJBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The fields are ReadOnly, so they can be set only inside the constructors. For that reason
      ''' both constructors repeat the same column setup rather than sharing it through a method.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' This parameterless constructor creates a table with no parent table and is used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("GJBER")
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        ' AddColumns must run after every column field is assigned, or it would register Nothing.
        ' InitClass runs last, once all columns are in place.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' This constructor attaches the table under an AKTE table and otherwise builds the same
      ''' eight columns as the parameterless one.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New("GJBER", parentTable)
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Hands a freshly built, parentless GJBERTable to the base InitClone and returns its result.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New GJBERView.GJBERTable)
      End Function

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

      ''' <summary>
      ''' Chooses a view from the runtime type of parentRow. Nothing gives the whole-table view.
      ''' AKTE and GJBER rows, in either row or row-view form, get a view filtered through
      ''' parentRelation, and parentRelation is not used in the unparented case.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          Return New GJBERView(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New GJBERView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New GJBERView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is GJBERView.GJBERRowView Then
          Return New GJBERView(CType(parentRow, GJBERView.GJBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is GJBERView.GJBERTable.GJBERRow Then
          Return New GJBERView(CType(parentRow, GJBERView.GJBERTable.GJBERRow), parentRelation)
        Else
          ' Any parent type not matched above is passed on to the base implementation.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Seeds the primary-key column with the row's own identifier, so each new row starts with a
      ''' key without the caller setting PKEY.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every row this table creates passes through InitRow before it is returned, so new rows
      ''' come back already keyed.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New GJBERView.GJBERTable.GJBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(GJBERView.GJBERTable.GJBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks the table as a data table within the PatConstants table kinds.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.KindData
        End Get
      End Property

      ''' <summary>
      ''' A typed row of GJBERTable. Every property casts _container to GJBERTable to reach the
      ''' column field it needs, so the row only works while it belongs to a GJBERTable.
      ''' </summary>
      Public Class GJBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As GJBERView.GJBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' Writing PKEY through the setter replaces the identifier that InitRow placed there.
            Return Me.Get(Of String)(CType(_container, GJBERView.GJBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, GJBERView.GJBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, GJBERView.GJBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, GJBERView.GJBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is typed Integer, and its column was created with 0 as the second argument.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, GJBERView.GJBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(CType(_container, GJBERView.GJBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, GJBERView.GJBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, GJBERView.GJBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, GJBERView.GJBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, GJBERView.GJBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, GJBERView.GJBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, GJBERView.GJBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, GJBERView.GJBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, GJBERView.GJBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(_container, GJBERView.GJBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, GJBERView.GJBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class GJBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The display name set here is GJBER_DESC, not the property name, and this is the text that
      ''' System.ComponentModel consumers such as property grids or bound lists show.
      ''' </summary>
      <System.ComponentModel.DisplayName("GJBER_DESC")>
      Public Property GJBER_VALUE As String
        Get
          Return Me.Get(Of String)(CType(_container, GJBERView).GJBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, GJBERView).GJBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property GJBER_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(_container, GJBERView).GJBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, GJBERView).GJBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property GJBER_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(_container, GJBERView).GJBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, GJBERView).GJBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The setter writes through the view column to the VALUEINFOCONDPARAM column of the
      ''' underlying GJBER table row.
      ''' </summary>
      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property GJBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(_container, GJBERView).GJBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, GJBERView).GJBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Here the display name is just GJBER, even though the property reads the VALUEDB column.
      ''' </summary>
      <System.ComponentModel.DisplayName("GJBER")>
      Public Property GJBER_VALUEDB As String
        Get
          ' This getter and its setter depend on _container being a GJBERView whose CreateColumns
          ' has already run; otherwise GJBER_VALUEDBColumn is still Nothing.
          Return Me.Get(Of String)(CType(_container, GJBERView).GJBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, GJBERView).GJBER_VALUEDBColumn, value)
        End Set
      End Property
    End Class
  End Class


End Namespace
