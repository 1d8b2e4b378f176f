' Exposes one child table of user password records as a typed table, a typed row and a bindable
' view over that table. The nested FNCTPROFILEIDBERTable registers thirteen columns and stamps a
' key into each new row. Its CreateView picks a view constructor from the runtime type of the
' parent row. The view's CreateColumns looks the table up by name and wraps ten of its string
' columns in prefixed view columns. NewRow wraps each table row in a FNCTPROFILEIDBERRowView,
' whose properties read and write through those view columns, so CreateColumns must have run
' first.
Option Infer Off
Imports System.ComponentModel

Namespace BaseTypes.PS.USERPSWD

  Partial Public Class FNCTPROFILEIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Ctors "
    ''' <summary>
    ''' Builds a view straight over a table instance, with no parent row. The view name
    ''' "USERPSWD_FNCTPROFILEIDBER" is the same literal in all five constructors.
    ''' </summary>
    Public Sub New(ByVal mt As FNCTPROFILEIDBERTable)
      MyBase.New("USERPSWD_FNCTPROFILEIDBER", mt)
    End Sub
    ''' <summary>
    ''' The four parent-row overloads differ only in the parameter type, so
    ''' FNCTPROFILEIDBERTable.CreateView can reach each of them by casting to the runtime type it
    ''' finds. Each forwards the row and relation unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("USERPSWD_FNCTPROFILEIDBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("USERPSWD_FNCTPROFILEIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Takes a row view of this same table as parent, so a view of this table can be nested under
    ''' one of its own rows through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As FNCTPROFILEIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("USERPSWD_FNCTPROFILEIDBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("USERPSWD_FNCTPROFILEIDBER", parentRow, relation)
    End Sub
#End Region

#Region " Add Columns "
    ''' <summary>
    ''' Backing fields for the ten view columns. They stay Nothing until CreateColumns assigns them,
    ''' and the public properties below hand them out as they are.
    ''' </summary>
    Protected _FNCTPROFILEIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FNCTPROFILEIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FNCTPROFILEIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FNCTPROFILEIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FNCTPROFILEIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FNCTPROFILEIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FNCTPROFILEIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FNCTPROFILEIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FNCTPROFILEIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FNCTPROFILEIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Finds the table in _tables under the key "FNCTPROFILEIDBER", which must match the name the
    ''' table passes to its base constructor. CType throws InvalidCastException if that entry is
    ''' another table class. Each view column pairs a view-side name with the table column it reads,
    ''' and the Add order sets the view's column order. PKEY, REFPKEY and IDX get no view column, so
    ''' they are not reachable through this view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mt As FNCTPROFILEIDBERTable = CType(_tables("FNCTPROFILEIDBER"), FNCTPROFILEIDBERTable)

      ' Create column FNCTPROFILEIDBER_ID
      _FNCTPROFILEIDBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCTPROFILEIDBER_ID", mt.IDColumn)
      ' Add column FNCTPROFILEIDBER_ID
      Columns.Add(_FNCTPROFILEIDBER_IDColumn)

      ' Create column FNCTPROFILEIDBER_IDFIC
      _FNCTPROFILEIDBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCTPROFILEIDBER_IDFIC", mt.IDFICColumn)
      ' Add column FNCTPROFILEIDBER_IDFIC
      Columns.Add(_FNCTPROFILEIDBER_IDFICColumn)

      ' Create column FNCTPROFILEIDBER_IDQMODE
      _FNCTPROFILEIDBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCTPROFILEIDBER_IDQMODE", mt.IDQMODEColumn)
      ' Add column FNCTPROFILEIDBER_IDQMODE
      Columns.Add(_FNCTPROFILEIDBER_IDQMODEColumn)

      ' Create column FNCTPROFILEIDBER_IDINFOCONDPARAM
      _FNCTPROFILEIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCTPROFILEIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn)
      ' Add column FNCTPROFILEIDBER_IDINFOCONDPARAM
      Columns.Add(_FNCTPROFILEIDBER_IDINFOCONDPARAMColumn)

      ' Create column FNCTPROFILEIDBER_IDDB
      _FNCTPROFILEIDBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCTPROFILEIDBER_IDDB", mt.IDDBColumn)
      ' Add column FNCTPROFILEIDBER_IDDB
      Columns.Add(_FNCTPROFILEIDBER_IDDBColumn)

      ' Create column FNCTPROFILEIDBER_VALUE
      _FNCTPROFILEIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCTPROFILEIDBER_VALUE", mt.VALUEColumn)
      ' Add column FNCTPROFILEIDBER_VALUE
      Columns.Add(_FNCTPROFILEIDBER_VALUEColumn)

      ' Create column FNCTPROFILEIDBER_VALUEFIC
      _FNCTPROFILEIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCTPROFILEIDBER_VALUEFIC", mt.VALUEFICColumn)
      ' Add column FNCTPROFILEIDBER_VALUEFIC
      Columns.Add(_FNCTPROFILEIDBER_VALUEFICColumn)

      ' Create column FNCTPROFILEIDBER_VALUEQMODE
      _FNCTPROFILEIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCTPROFILEIDBER_VALUEQMODE", mt.VALUEQMODEColumn)
      ' Add column FNCTPROFILEIDBER_VALUEQMODE
      Columns.Add(_FNCTPROFILEIDBER_VALUEQMODEColumn)

      ' Create column FNCTPROFILEIDBER_VALUEINFOCONDPARAM
      _FNCTPROFILEIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCTPROFILEIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
      ' Add column FNCTPROFILEIDBER_VALUEINFOCONDPARAM
      Columns.Add(_FNCTPROFILEIDBER_VALUEINFOCONDPARAMColumn)

      ' Create column FNCTPROFILEIDBER_VALUEDB
      _FNCTPROFILEIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCTPROFILEIDBER_VALUEDB", mt.VALUEDBColumn)
      ' Add column FNCTPROFILEIDBER_VALUEDB
      Columns.Add(_FNCTPROFILEIDBER_VALUEDBColumn)

    End Sub
    ''' <summary>
    ''' Returns Nothing if read before CreateColumns has run. The row view getters and setters
    ''' dereference these properties.
    ''' </summary>
    Public ReadOnly Property FNCTPROFILEIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FNCTPROFILEIDBER_IDColumn
      End Get
    End Property
    Public ReadOnly Property FNCTPROFILEIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FNCTPROFILEIDBER_IDFICColumn
      End Get
    End Property
    Public ReadOnly Property FNCTPROFILEIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FNCTPROFILEIDBER_IDQMODEColumn
      End Get
    End Property
    Public ReadOnly Property FNCTPROFILEIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FNCTPROFILEIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property FNCTPROFILEIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FNCTPROFILEIDBER_IDDBColumn
      End Get
    End Property
    Public ReadOnly Property FNCTPROFILEIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FNCTPROFILEIDBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property FNCTPROFILEIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FNCTPROFILEIDBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property FNCTPROFILEIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FNCTPROFILEIDBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property FNCTPROFILEIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FNCTPROFILEIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property FNCTPROFILEIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FNCTPROFILEIDBER_VALUEDBColumn
      End Get
    End Property
#End Region

#Region " NewRow / RowType "
    ''' <summary>
    ''' Wraps a table row in the row view type. innerRow must be a FNCTPROFILEIDBERRow, or the CType
    ''' throws. The row view is bound to this view as its container, which its property casts depend
    ''' on.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New FNCTPROFILEIDBERRowView(Me, CType(innerRow, FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow))
    End Function
    ''' <summary>
    ''' Reports the row view class, matching what NewRow creates. The nested table reports its own
    ''' row class instead.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(FNCTPROFILEIDBERRowView)
      End Get
    End Property
#End Region

#Region " FNCTPROFILEIDBERTable "
    ''' <summary>
    ''' The typed table, named "FNCTPROFILEIDBER". That name is the key CreateColumns uses to find
    ''' it.
    ''' </summary>
    Public Class FNCTPROFILEIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The parameterless form is protected and is used by Clone. Columns are registered before
      ''' InitClass is called, so InitClass already sees the full column set.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FNCTPROFILEIDBER")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Creates the table as a child of the user password table. It follows the same
      ''' AddColumns-then-InitClass order as the parameterless constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
        MyBase.New("FNCTPROFILEIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Builds the copy through the parentless constructor and hands it to InitClone. The copy
      ''' therefore gets its column set from AddColumns, not from this instance.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FNCTPROFILEIDBERTable())
      End Function
      ' Id column
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      ''' <summary>
      ''' The column fields are instance initializers, which VB runs right after MyBase.New and
      ''' before the rest of the constructor body. They are therefore already non-null when
      ''' AddColumns runs. IDX is the only Integer column; all the others hold String.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly [IDXColumn] As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
      Public ReadOnly [IDColumn] As New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
      Public ReadOnly [IDFICColumn] As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
      Public ReadOnly [IDQMODEColumn] As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
      Public ReadOnly [IDINFOCONDPARAMColumn] As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly [IDDBColumn] As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
      Public ReadOnly [VALUEColumn] As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly [VALUEFICColumn] As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly [VALUEQMODEColumn] As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly [VALUEINFOCONDPARAMColumn] As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly [VALUEDBColumn] As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
      ''' <summary>
      ''' Registers all thirteen columns, starting with the key columns. Both constructors call it,
      ''' so a column declared above but not added here would exist as a field but not in Columns.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add([IDXColumn])
        Columns.Add([IDColumn])
        Columns.Add([IDFICColumn])
        Columns.Add([IDQMODEColumn])
        Columns.Add([IDINFOCONDPARAMColumn])
        Columns.Add([IDDBColumn])
        Columns.Add([VALUEColumn])
        Columns.Add([VALUEFICColumn])
        Columns.Add([VALUEQMODEColumn])
        Columns.Add([VALUEINFOCONDPARAMColumn])
        Columns.Add([VALUEDBColumn])
      End Sub

#Region " New Row / Create View "
      ''' <summary>
      ''' Every row made here passes through InitRow, so it carries a key before the caller sets any
      ''' field.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New FNCTPROFILEIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Dispatches on the parent's runtime type. A null parent gives a standalone view. A user
      ''' password row or row view, or a row or row view of this table, each selects the matching
      ''' view overload. Any other row type falls through to the base implementation. Because TypeOf
      ''' also matches subclasses, the first matching branch wins.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New FNCTPROFILEIDBERView(Me)
        ElseIf TypeOf (parentRow) Is USERPSWDView.USERPSWDRowView Then
          Return New FNCTPROFILEIDBERView(CType(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
          Return New FNCTPROFILEIDBERView(CType(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)

        ElseIf TypeOf (parentRow) Is FNCTPROFILEIDBERView.FNCTPROFILEIDBERRowView Then
          Return New FNCTPROFILEIDBERView(CType(parentRow, FNCTPROFILEIDBERView.FNCTPROFILEIDBERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow Then
          Return New FNCTPROFILEIDBERView(CType(parentRow, FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow), parentRelation)

        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function
#End Region

      ''' <summary>
      ''' Copies the row's RowIdentifier into PrimaryKeyColumn. PKEYColumn is the only column
      ''' flagged IsPKey in this table. A later assignment to the PKEY property overwrites this
      ''' stamped value.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Reports the table row class, which is what NewRow actually constructs.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FNCTPROFILEIDBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Classifies this table as a base table for code that switches on
      ''' PatConstants.enumTableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.BaseTable
        End Get
      End Property

#Region " FNCTPROFILEIDBERRow "
      ''' <summary>
      ''' Typed row of the table. Each property casts _container to FNCTPROFILEIDBERTable to reach
      ''' its column, so the row must belong to that table class or every access throws.
      ''' </summary>
      Public Class FNCTPROFILEIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table passed in becomes the container that all property casts rely on.
        ''' </summary>
        Public Sub New(ByVal table As FNCTPROFILEIDBERTable)
          MyBase.New(table)
        End Sub

#Region " Column Properties "

        ''' <summary>
        ''' The getter returns whatever InitRow or a later setter stored.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, FNCTPROFILEIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNCTPROFILEIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds a key value as a String column. No code here fills it in; it is left to the
        ''' caller.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, FNCTPROFILEIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNCTPROFILEIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Unlike the string properties, this reads and writes through Get(Of Integer) and the
        ''' Integer IDX column.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, FNCTPROFILEIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, FNCTPROFILEIDBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Brackets let the property names match the column names exactly. Each getter and setter
        ''' goes to the same-named field of the container table.
        ''' </summary>
        Public Property [ID] As String
          Get
            Return Me.Get(Of String)(CType(_container, FNCTPROFILEIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNCTPROFILEIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property [IDFIC] As String
          Get
            Return Me.Get(Of String)(CType(_container, FNCTPROFILEIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNCTPROFILEIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property [IDQMODE] As String
          Get
            Return Me.Get(Of String)(CType(_container, FNCTPROFILEIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNCTPROFILEIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property [IDINFOCONDPARAM] As String
          Get
            Return Me.Get(Of String)(CType(_container, FNCTPROFILEIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNCTPROFILEIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property [IDDB] As String
          Get
            Return Me.Get(Of String)(CType(_container, FNCTPROFILEIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNCTPROFILEIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The table-level VALUE column. The row view exposes it as FNCTPROFILEIDBER_VALUE under a
        ''' different display label.
        ''' </summary>
        Public Property [VALUE] As String
          Get
            Return Me.Get(Of String)(CType(_container, FNCTPROFILEIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNCTPROFILEIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property [VALUEFIC] As String
          Get
            Return Me.Get(Of String)(CType(_container, FNCTPROFILEIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNCTPROFILEIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property [VALUEQMODE] As String
          Get
            Return Me.Get(Of String)(CType(_container, FNCTPROFILEIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNCTPROFILEIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property [VALUEINFOCONDPARAM] As String
          Get
            Return Me.Get(Of String)(CType(_container, FNCTPROFILEIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNCTPROFILEIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The last of the table's columns. AddColumns also registers it last.
        ''' </summary>
        Public Property [VALUEDB] As String
          Get
            Return Me.Get(Of String)(CType(_container, FNCTPROFILEIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, FNCTPROFILEIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class
#End Region

    End Class

#End Region

#Region " FNCTPROFILEIDBERRowView "
    Partial Public Class FNCTPROFILEIDBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The row view goes through the view's prefixed columns, not the table's, so _container must
      ''' be a FNCTPROFILEIDBERView whose CreateColumns has run. The DisplayName attribute from
      ''' System.ComponentModel supplies the label that data binding and property grids show, and it
      ''' can differ from the property name.
      ''' </summary>
      <DisplayName("ID")>
      Public Property FNCTPROFILEIDBER_ID As String
        Get
          Return Me.Get(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_IDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_IDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The label drops the FNCTPROFILEIDBER_ prefix the property carries. The same pattern holds
      ''' for the other labels except VALUE and VALUEDB.
      ''' </summary>
      <DisplayName("IDFIC")>
      Public Property FNCTPROFILEIDBER_IDFIC As String
        Get
          Return Me.Get(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_IDFICColumn, value)
        End Set
      End Property

      <DisplayName("IDQMODE")>
      Public Property FNCTPROFILEIDBER_IDQMODE As String
        Get
          Return Me.Get(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <DisplayName("IDINFOCONDPARAM")>
      Public Property FNCTPROFILEIDBER_IDINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayName("IDDB")>
      Public Property FNCTPROFILEIDBER_IDDB As String
        Get
          Return Me.Get(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The label here is "FNCTPROFILEIDBER_DESC" rather than VALUE. Bound grids show this column
      ''' under that text even though the property and table column are named VALUE.
      ''' </summary>
      <DisplayName("FNCTPROFILEIDBER_DESC")>
      Public Property FNCTPROFILEIDBER_VALUE As String
        Get
          Return Me.Get(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Reads and writes through the view column that CreateColumns mapped onto the table's
      ''' VALUEFIC column.
      ''' </summary>
      <DisplayName("VALUEFIC")>
      Public Property FNCTPROFILEIDBER_VALUEFIC As String
        Get
          Return Me.Get(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property FNCTPROFILEIDBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Like the other setters, it writes through the view column. That view column was created
      ''' over the matching table column in CreateColumns.
      ''' </summary>
      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property FNCTPROFILEIDBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The label is the bare table name "FNCTPROFILEIDBER", not VALUEDB. A grid bound to this row
      ''' view shows the column under that text.
      ''' </summary>
      <DisplayName("FNCTPROFILEIDBER")>
      Public Property FNCTPROFILEIDBER_VALUEDB As String
        Get
          ' Reads through the view column that wraps the table's VALUEDB column. It returns a
          ' String even when the table row has stored nothing for it.
          Return Me.Get(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, FNCTPROFILEIDBERView).FNCTPROFILEIDBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class
#End Region

  End Class

End Namespace
