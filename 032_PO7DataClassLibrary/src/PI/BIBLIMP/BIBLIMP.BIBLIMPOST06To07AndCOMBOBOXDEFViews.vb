' Defines four concrete view classes that derive from same-named bases in
' PO7DataClassLibrary.BaseTypes and re-declare constructors and factory overrides so the data
' framework creates these derived types instead of the base ones. Each view nests a Table class, a
' Row class inside that table, and a RowView class that wraps one table row for the view. A
' table's CreateView picks a view constructor from the runtime type of the parent row, the view's
' NewRow wraps inner rows in its RowView, and the table's NewRow and Clone build concrete rows and
' tables. The two COMBOBOXDEF value views hang off the COMBOBOXDEF table, while BIBLIMPOST07 and
' BIBLIMPOST06 hang off the BIBLIMPO table and also create child tables.
Option Explicit On
Option Strict On

Imports ObroFen.Data

Namespace PI.BIBLIMP

''' <summary>
''' View over COMBOBOXDEF_VALUEST01 rows. The constructors cover a standalone table and four kinds
''' of parent row, and each one upcasts its argument to the matching base type before handing it to
''' the base constructor.
''' </summary>
Public Class COMBOBOXDEF_VALUEST01View
  Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST01View
  ' Constructors (should be called from factory calls only)
  Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
    ' Root view over the whole table with no parent row. CreateView uses this constructor when
    ' parentRow is Nothing.
    MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table))
  End Sub

  ''' <summary>
  ''' Child view filtered by a parent COMBOBOXDEF row view through the given relation. The row-view
  ''' and plain-row overloads exist so CreateView can pass either form without converting it.
  ''' </summary>
  Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEFView.COMBOBOXDEFRowView), relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), relation)
  End Sub

  ''' <summary>
  ''' Accepts a parent of this view's own row type, so the view can be opened beneath one of its own
  ''' rows through a relation.
  ''' </summary>
  Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), relation)
  End Sub

  ' Is view compatible with GUI
  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      ' Constant: the flag does not depend on the data or on how the view was built.
      Return True
    End Get
  End Property

  ' Factory method for GUI data adapters
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    ' CType narrows the base ModelRowBase to this table's concrete row. Any inner row of another
    ' type throws InvalidCastException here, so only rows created by
    ' COMBOBOXDEF_VALUEST01Table.NewRow can be wrapped.
    Return New COMBOBOXDEF_VALUEST01RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
  End Function

  ' The type of the non-base class row
  Public Overrides ReadOnly Property RowType() As Type
    Get
      ' Reports the derived RowView type, not the base one, so code that inspects RowType sees the
      ' class that NewRow(innerRow) actually returns.
      Return GetType(COMBOBOXDEF_VALUEST01RowView)
    End Get
  End Property

  ''' <summary>
  ''' Concrete table for the view. Its overrides make cloning, view creation and row creation
  ''' produce types from this namespace.
  ''' </summary>
  Public Class COMBOBOXDEF_VALUEST01Table
    Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table
    ' Constructor
    Protected Sub New()
      ' Protected parameterless constructor with no parent table. Clone uses it to get an empty
      ' instance of the right type.
      MyBase.New()
    End Sub

    Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
      ' Normal constructor: ties the table to its COMBOBOXDEF parent table after upcasting it to
      ' the base type.
      MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEFView.COMBOBOXDEFTable))
    End Sub

    ' Clone method (return concrete type)
    Public Overrides Function Clone() As ModelTable
      ' Passes a fresh instance of this concrete class to InitClone, so the clone keeps the
      ' derived type instead of falling back to the base table.
      Return MyBase.InitClone(New COMBOBOXDEF_VALUEST01Table())
    End Function

    ' Factory method for GUI data adapters
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
      ' The first matching branch wins. Example: a COMBOBOXDEF_VALUEST01RowView parent fails the
      ' Nothing and both COMBOBOXDEF tests, matches the third test, and reaches the self-typed
      ' constructor together with parentRelation.
      If parentRow Is Nothing Then
        Return New COMBOBOXDEF_VALUEST01View(Me)
      ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
        Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
      ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
        Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
      ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
        Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
      ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
        Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
      Else
        ' A parent row of any other type goes to the base implementation, so this override only
        ' adds cases and removes none.
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    ' Factory method for GUI data adapters
    Public Overrides Function NewRow() As ModelRowBase
      ' Creates the row bound to this table and lets InitRow prepare it before it is returned.
      ' Only this path yields rows that the view's NewRow(innerRow) cast accepts.
      Return MyBase.InitRow(New COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row(Me))
    End Function

    ' The type of the non-base class table
    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' Returns the nested concrete row type, matching the instance that NewRow builds.
        Return GetType(COMBOBOXDEF_VALUEST01Row)
      End Get
    End Property

    ''' <summary>
    ''' Adds no members. It exists so that rows carry the derived type that RowType reports and that
    ''' the view's cast expects.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST01Row
      Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row
      ' Constructor
      Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01Table)
        MyBase.New(table)
      End Sub
    End Class
  End Class

  Public Class COMBOBOXDEF_VALUEST01RowView
    Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView
    ' Constructor (should be called from factory calls only)
    Public Sub New(ByVal container As COMBOBOXDEF_VALUEST01View, ByVal innerRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
      ' Binds the wrapper to its containing view and to the table row it presents. The view's
      ' NewRow(innerRow) is the caller inside this class.
      MyBase.New(container, innerRow)
    End Sub
  End Class
End Class

''' <summary>
''' Same structure as COMBOBOXDEF_VALUEST01View, but every cast, branch and factory targets the
''' COMBOBOXDEF_VALUEST02 types. A change to one of the two classes has to be repeated in the other
''' to keep them consistent.
''' </summary>
Public Class COMBOBOXDEF_VALUEST02View
  Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST02View
  ' Constructors (should be called from factory calls only)
  Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
    ' Root view with no parent row, chosen by CreateView when parentRow is Nothing.
    MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table))
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEFView.COMBOBOXDEFRowView), relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), relation)
  End Sub

  ' Is view compatible with GUI
  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property

  ' Factory method for GUI data adapters
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    ' Throws InvalidCastException for any inner row that is not a COMBOBOXDEF_VALUEST02Row, for
    ' example a row built by the VALUEST01 table.
    Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
  End Function

  ' The type of the non-base class row
  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(COMBOBOXDEF_VALUEST02RowView)
    End Get
  End Property

  Public Class COMBOBOXDEF_VALUEST02Table
    Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table
    ' Constructor
    Protected Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
      MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEFView.COMBOBOXDEFTable))
    End Sub

    ' Clone method (return concrete type)
    Public Overrides Function Clone() As ModelTable
      ' InitClone receives an empty instance made by the protected constructor, so the result is a
      ' COMBOBOXDEF_VALUEST02Table.
      Return MyBase.InitClone(New COMBOBOXDEF_VALUEST02Table())
    End Function

    ' Factory method for GUI data adapters
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
      ' Dispatches on the parent's runtime type. Nothing gives a root view, the four known row and
      ' row-view types each select their own constructor overload, and anything else falls through
      ' to the base at the end.
      If parentRow Is Nothing Then
        Return New COMBOBOXDEF_VALUEST02View(Me)
      ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
        Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
      ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
        Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
      ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
        Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
      ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
        Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    ' Factory method for GUI data adapters
    Public Overrides Function NewRow() As ModelRowBase
      ' The row is built with this table as its owner before InitRow processes it.
      Return MyBase.InitRow(New COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row(Me))
    End Function

    ' The type of the non-base class table
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(COMBOBOXDEF_VALUEST02Row)
      End Get
    End Property

    Public Class COMBOBOXDEF_VALUEST02Row
      Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row
      ' Constructor
      Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
        ' Passes the owning table straight to the base row constructor, with no added state.
        MyBase.New(table)
      End Sub
    End Class
  End Class

  Public Class COMBOBOXDEF_VALUEST02RowView
    Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView
    ' Constructor (should be called from factory calls only)
    Public Sub New(ByVal container As COMBOBOXDEF_VALUEST02View, ByVal innerRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
      ' Wrapper created by the VALUEST02 view's NewRow(innerRow) for each inner row it presents.
      MyBase.New(container, innerRow)
    End Sub
  End Class
End Class

''' <summary>
''' View over BIBLIMPOST07 rows whose parent is the BIBLIMPO table. Unlike the two COMBOBOXDEF
''' views, its table also builds child tables when CreateChildTables is called.
''' </summary>
Public Class BIBLIMPOST07View
  Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST07View
  ' Constructors (should be called from factory calls only)
  Public Sub New(ByVal mt As BIBLIMPOST07Table)
    ' Root view over the table as a whole, used when no parent row is given.
    MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST07View.BIBLIMPOST07Table))
  End Sub

  ''' <summary>
  ''' Child view under a BIBLIMPO row view through the given relation. The argument is upcast to the
  ''' base BIBLIMPO row-view type.
  ''' </summary>
  Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOView.BIBLIMPORowView), relation)
  End Sub

  Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), relation)
  End Sub

  Public Sub New(ByVal parentRow As BIBLIMPOST07View.BIBLIMPOST07RowView, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST07View.BIBLIMPOST07RowView), relation)
  End Sub

  Public Sub New(ByVal parentRow As BIBLIMPOST07View.BIBLIMPOST07Table.BIBLIMPOST07Row, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST07View.BIBLIMPOST07Table.BIBLIMPOST07Row), relation)
  End Sub

  ' Is view compatible with GUI
  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property

  ' Factory method for GUI data adapters
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    ' Narrows the inner row to BIBLIMPOST07Row. A row of any other type raises
    ' InvalidCastException, and Nothing passes through the cast unchanged.
    Return New BIBLIMPOST07RowView(Me, CType(innerRow, BIBLIMPOST07Table.BIBLIMPOST07Row))
  End Function

  ' The type of the non-base class row
  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(BIBLIMPOST07RowView)
    End Get
  End Property

  ''' <summary>
  ''' Concrete BIBLIMPOST07 table. It adds a CreateChildTables override on top of the clone, view
  ''' and row factories.
  ''' </summary>
  Public Class BIBLIMPOST07Table
    Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST07View.BIBLIMPOST07Table
    ' Constructor
    Protected Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal parentTable As BIBLIMPOView.BIBLIMPOTable)
      ' Upcasts the BIBLIMPO parent table to its base type for the base constructor.
      MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOView.BIBLIMPOTable))
    End Sub

    ' Clone method (return concrete type)
    Public Overrides Function Clone() As ModelTable
      ' Keeps the concrete type across cloning by handing InitClone a new BIBLIMPOST07Table.
      Return MyBase.InitClone(New BIBLIMPOST07Table())
    End Function

    ' Add the child tables
    Protected Overrides Sub CreateChildTables()
      ' Both child tables use the base-library types and receive this table as their parent. No
      ' concrete subclasses from this namespace are used here, unlike the first child in
      ' BIBLIMPOST06Table.
      Dim t1 As New PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST07View.REFCONTEXTTable(Me)
      Dim t2 As New PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST07View.REFIDTable(Me)
    End Sub

    ' Factory method for GUI data adapters
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
      ' Example: a BIBLIMPORow parent skips the Nothing and row-view tests and matches the
      ' BIBLIMPORow test, so the view is built from that row and parentRelation.
      If parentRow Is Nothing Then
        Return New BIBLIMPOST07View(Me)
      ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPORowView Then
        Return New BIBLIMPOST07View(CType(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
      ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then
        Return New BIBLIMPOST07View(CType(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
      ElseIf TypeOf parentRow Is BIBLIMPOST07View.BIBLIMPOST07RowView Then
        Return New BIBLIMPOST07View(CType(parentRow, BIBLIMPOST07View.BIBLIMPOST07RowView), parentRelation)
      ElseIf TypeOf parentRow Is BIBLIMPOST07View.BIBLIMPOST07Table.BIBLIMPOST07Row Then
        Return New BIBLIMPOST07View(CType(parentRow, BIBLIMPOST07View.BIBLIMPOST07Table.BIBLIMPOST07Row), parentRelation)
      Else
        ' Unknown parent types get whatever view the base table creates.
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    ' Factory method for GUI data adapters
    Public Overrides Function NewRow() As ModelRowBase
      ' The table is passed to the row constructor, and InitRow finishes the row before it is
      ' returned.
      Return MyBase.InitRow(New BIBLIMPOST07Table.BIBLIMPOST07Row(Me))
    End Function

    ' The type of the non-base class table
    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' Reports the concrete row class that NewRow creates.
        Return GetType(BIBLIMPOST07Row)
      End Get
    End Property

    Public Class BIBLIMPOST07Row
      Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST07View.BIBLIMPOST07Table.BIBLIMPOST07Row
      ' Constructor
      Public Sub New(ByVal table As BIBLIMPOST07Table)
        ' Adds nothing beyond the base row. It exists only so that NewRow and RowType use the
        ' derived type.
        MyBase.New(table)
      End Sub
    End Class
  End Class

  Public Class BIBLIMPOST07RowView
    Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST07View.BIBLIMPOST07RowView
    ' Constructor (should be called from factory calls only)
    Public Sub New(ByVal container As BIBLIMPOST07View, ByVal innerRow As BIBLIMPOST07View.BIBLIMPOST07Table.BIBLIMPOST07Row)
      ' Pairs a BIBLIMPOST07 view with one of its inner rows. The view's NewRow(innerRow) is the
      ' only caller shown.
      MyBase.New(container, innerRow)
    End Sub
  End Class
End Class

''' <summary>
''' Same shape as BIBLIMPOST07View and also parented by the BIBLIMPO table, but with different child
''' tables and its own row types.
''' </summary>
Public Class BIBLIMPOST06View
  Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST06View
  ' Constructors (should be called from factory calls only)
  Public Sub New(ByVal mt As BIBLIMPOST06Table)
    ' Root view used by CreateView when there is no parent row.
    MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST06View.BIBLIMPOST06Table))
  End Sub

  Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOView.BIBLIMPORowView), relation)
  End Sub

  Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), relation)
  End Sub

  Public Sub New(ByVal parentRow As BIBLIMPOST06View.BIBLIMPOST06RowView, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST06View.BIBLIMPOST06RowView), relation)
  End Sub

  Public Sub New(ByVal parentRow As BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row, ByVal relation As ModelRelation)
    MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row), relation)
  End Sub

  ' Is view compatible with GUI
  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property

  ' Factory method for GUI data adapters
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    ' Inner rows must be BIBLIMPOST06Row, otherwise the narrowing cast throws
    ' InvalidCastException.
    Return New BIBLIMPOST06RowView(Me, CType(innerRow, BIBLIMPOST06Table.BIBLIMPOST06Row))
  End Function

  ' The type of the non-base class row
  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(BIBLIMPOST06RowView)
    End Get
  End Property

  Public Class BIBLIMPOST06Table
    Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST06View.BIBLIMPOST06Table
    ' Constructor
    Protected Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal parentTable As BIBLIMPOView.BIBLIMPOTable)
      MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOView.BIBLIMPOTable))
    End Sub

    ' Clone method (return concrete type)
    Public Overrides Function Clone() As ModelTable
      ' An empty BIBLIMPOST06Table from the protected constructor becomes the target of InitClone.
      Return MyBase.InitClone(New BIBLIMPOST06Table())
    End Function

    ' Add the child tables
    Protected Overrides Sub CreateChildTables()
      ' The first child table is the concrete BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table from this
      ' namespace, so it gets that class's overrides. The second child uses the base-library type
      ' directly.
      Dim t1 As New BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table(Me)
      Dim t2 As New PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST06View.WRAPWOFLIDTable(Me)
    End Sub

    ' Factory method for GUI data adapters
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
      ' Checks run in order: Nothing, then BIBLIMPO row view, BIBLIMPO row, own row view and own
      ' row. The first match picks the constructor overload.
      If parentRow Is Nothing Then
        Return New BIBLIMPOST06View(Me)
      ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPORowView Then
        Return New BIBLIMPOST06View(CType(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
      ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then
        Return New BIBLIMPOST06View(CType(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
      ElseIf TypeOf parentRow Is BIBLIMPOST06View.BIBLIMPOST06RowView Then
        Return New BIBLIMPOST06View(CType(parentRow, BIBLIMPOST06View.BIBLIMPOST06RowView), parentRelation)
      ElseIf TypeOf parentRow Is BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row Then
        Return New BIBLIMPOST06View(CType(parentRow, BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row), parentRelation)
      Else
        ' Any parent row that matches none of the four types is delegated to the base table.
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    ' Factory method for GUI data adapters
    Public Overrides Function NewRow() As ModelRowBase
      ' Creates a BIBLIMPOST06Row owned by this table and runs it through InitRow.
      Return MyBase.InitRow(New BIBLIMPOST06Table.BIBLIMPOST06Row(Me))
    End Function

    ' The type of the non-base class table
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(BIBLIMPOST06Row)
      End Get
    End Property

    Public Class BIBLIMPOST06Row
      Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row
      ' Constructor
      Public Sub New(ByVal table As BIBLIMPOST06Table)
        ' Hands the owning table to the base row constructor. The class declares nothing else.
        MyBase.New(table)
      End Sub
    End Class
  End Class

  Public Class BIBLIMPOST06RowView
    Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST06View.BIBLIMPOST06RowView
    ' Constructor (should be called from factory calls only)
    Public Sub New(ByVal container As BIBLIMPOST06View, ByVal innerRow As BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row)
      ' Connects the BIBLIMPOST06 view with the inner row it wraps, as requested by that view's
      ' NewRow(innerRow).
      MyBase.New(container, innerRow)
    End Sub
  End Class
End Class
End Namespace
