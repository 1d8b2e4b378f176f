Imports ObroFen.Data


Namespace PS.FRMO

''' <summary>
''' The document model GUI
''' </summary>
<Global.ObroFen.ComponentModel.ModelDocumentAttribute("PS.FRMO")>
Public Class FRMODocument
  Inherits BaseTypes.PS.FRMO.FRMODocument
  Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

  ''' <summary>
  ''' Creates an instance of the GUI model document
  ''' </summary>
  Public Sub New()
  End Sub

#Region "IDataEnvironment Interface"

  ''' <summary>
  ''' Creates the appropriate metadata environment object
  ''' </summary>
  ''' <returns>The metadata environment for this model document</returns>
  ''' <remarks>This method is called from the constructor of the
  ''' ModelDocument base class. It will be implemented differently for
  ''' each generated model document.</remarks>
  Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
    'type the 1st parameter to make sure it fits
    Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
  End Function

#End Region

#Region "Main Table Row Container Creation"

  ''' <summary>
  ''' Used to create aggregate-level updater and view row objects
  ''' for the main table. These objects reference aggregate rows.
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks>Do NOT make public. Do NOT implement on middle tier.</remarks>
  Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
    ' The main row container is an FRMOView over a new FRMOTable for this document.
    Return New FRMOView(Me)
  End Function

#End Region

#Region "IGUIDataEnvironment Interface"

  ''' <summary>
  ''' Stores the dispatcher for this model document
  ''' </summary>
  Private _Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()

  ''' <summary>
  ''' Returns the dispatcher for this model document instance
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
    Get
      ' VB runs this field's initializer only after the base constructor returns. Code reached
      ' from the base constructor therefore sees this property as Nothing. The remarks say
      ' CreateMetadataEnvironment is such code, and it hands Me to the metadata environment. After
      ' construction the value is fixed for the life of the document.
      Return Me._Dispatcher
    End Get
  End Property

  ''' <summary>
  ''' True if the data environment is gui compatible
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      ' This is fixed to True for this document, and every view class below also returns True.
      Return True
    End Get
  End Property

#End Region

End Class

''' <summary>
''' Specifies the data view
''' </summary>
''' <remarks></remarks>
Public Class FRMOView
  Inherits BaseTypes.PS.FRMO.FRMOView

  ''' <summary>
  ''' Creates a new view based on the default table obtained from the document. 
  ''' </summary>
  ''' <param name="document">The GUI model document</param>
  ''' <remarks></remarks>
  Public Sub New(document As FRMODocument)
    ' Each view built this way gets a fresh FRMOTable bound to the document instead of a shared
    ' one.
    MyClass.New(New FRMOView.FRMOTable(document))
  End Sub

  ''' <summary>
  ''' Creates a new view from a specific instance of the data table
  ''' </summary>
  ''' <param name="mt">The data table instance</param>
  ''' <remarks></remarks>
  Public Sub New(mt As FRMOTable)
    ' mt becomes the table of the view. FRMOTable.CreateView uses this overload.
    MyBase.New(mt)
  End Sub

  ''' <summary>
  ''' Creates a new view based on the given parent relation. It obtains the child
  ''' table from the collection of child tables in the parent row.
  ''' </summary>
  ''' <param name="parentRow">The parent row view</param>
  ''' <param name="relation">The parent-child relation</param>
  ''' <remarks></remarks>
  Public Sub New(parentRow As FRMORowView, relation As ModelRelation)
    ' This lets a view be built from a parent row view; the next overload takes the inner row
    ' instead.
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Creates a new view based on the given parent relation. It obtains the child
  ''' table from the collection of child tables in the parent row.
  ''' </summary>
  ''' <param name="parentRow">The parent row</param>
  ''' <param name="relation">The parent-child relation</param>
  ''' <remarks></remarks>
  Public Sub New(parentRow As FRMOTable.FRMORow, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Returns whether the dataview is safe for running in a single thread
  ''' environment ("GUI compatible")
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property

#Region "Main Table Row View Creation"

  ''' <summary>
  ''' Returns a view-level updater or view row object for the main table
  ''' (a GUI model specific function)
  ''' </summary>
  ''' <param name="innerRow"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    ' CType throws InvalidCastException when innerRow is not an FRMORow, so the table behind this
    ' view must create FRMORow instances. A Nothing innerRow reaches the row view constructor as
    ' Nothing.
    Return New FRMORowView(Me, CType(innerRow, FRMOTable.FRMORow))
  End Function

  ''' <summary>
  ''' Returns the main Row View type definition for the main table
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides ReadOnly Property RowType() As Type
    Get
      ' This is the row view type produced by NewRow above. The table's RowType names the inner
      ' row type.
      Return GetType(FRMORowView)
    End Get
  End Property

#End Region

  ''' <summary>
  ''' Redefines the Main Table base view
  ''' </summary>
  Public Class FRMOTable
    Inherits BaseTypes.PS.FRMO.FRMOView.FRMOTable

    ''' <summary>
    ''' Clone uses this constructor to get an instance that is not tied to a document.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Sub New(document As FRMODocument)
      MyBase.New(document)
    End Sub

    Public Overrides Function Clone() As ModelTable
      ' The protected parameterless constructor leaves the new instance unbound to any document
      ' before InitClone receives it. The clone is the redefined FRMOView.FRMOTable, so it keeps
      ' this class's CreateChildTables, CreateView and NewRow overrides.
      Return InitClone(New FRMOView.FRMOTable())
    End Function

#Region "Child Table(s) Creation"

    Protected Overrides Sub CreateChildTables()
      ' Each child table is constructed with this table as its parent. The FRMOST tables use the
      ' redefined classes of this file, so their CreateView and NewRow overrides apply. The last
      ' table uses the base type directly.
      Dim frmost04Table As New FRMOST04View.FRMOST04Table(Me)
      Dim frmost03Table As New FRMOST03View.FRMOST03Table(Me)
      Dim frmost02Table As New FRMOST02View.FRMOST02Table(Me)
      Dim frmost01Table As New FRMOST01View.FRMOST01Table(Me)
      ' These two child tables come from the data model library, not from this namespace.
      Dim userdata_enidberTable As New FRMOView.USERDATAENIDBERTable(Me)
      Dim userdata_zuidberTable As New FRMOView.USERDATZUIDBERTable(Me)
      Dim pwrite As New BaseTypes.PS.FRMO.FRMOView.PWRITable(Me)
    End Sub

#End Region

    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
      ' Both arguments are ignored. The main table always returns a view with no parent over this
      ' same table instance, while the child tables below bind to the parent row they receive.
      Return New FRMOView(Me)
    End Function

#Region "Inner Row(s) Creation"

    Public Overrides Function NewRow() As ModelRowBase
      ' InitRow receives the derived FRMORow, which FRMOView.NewRow later casts back. RowType
      ' below must name the same type.
      Return InitRow(New FRMORow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' This must stay in step with NewRow. It gives the inner row type, while FRMOView.RowType
        ' gives the row view type.
        Return GetType(FRMORow)
      End Get
    End Property

    Public Class FRMORow
      Inherits BaseTypes.PS.FRMO.FRMOView.FRMOTable.FRMORow

      Public Sub New(table As FRMOView.FRMOTable)
        MyBase.New(table)
      End Sub

    End Class

#End Region

  End Class

  ''' <summary>
  ''' Specifies the row view
  ''' </summary>
  ''' <remarks></remarks>
  Public Class FRMORowView
    Inherits BaseTypes.PS.FRMO.FRMOView.FRMORowView

    ''' <summary>
    ''' Creates a new row view
    ''' </summary>
    ''' <param name="container">The view object that contains
    '''  this row view</param>
    ''' <param name="innerRow">The inner row object wrapped by this
    ''' row view</param>
    ''' <remarks></remarks>
    Public Sub New(container As FRMOView, innerRow As FRMOView.FRMOTable.FRMORow)
      MyBase.New(container, innerRow)
    End Sub

  End Class

End Class

''' <summary>
''' Specifies a redefined child table view
''' </summary>
Public Class FRMOST01View
  Inherits BaseTypes.PS.FRMO.FRMOST01View

  ''' <summary>
  ''' CreateView uses this overload when it is given no parent row.
  ''' </summary>
  Public Sub New(mt As FRMOST01Table)
    MyBase.New(mt)
  End Sub

  Public Sub New(parentRow As FRMOView.FRMORowView, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(parentRow As FRMOView.FRMOTable.FRMORow, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(parentRow As FRMOST01RowView, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(parentRow As FRMOST01Table.FRMOST01Row, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Returns whether the dataview is safe for running in a single thread
  ''' environment ("GUI compatible")
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property

#Region "Main Table Row View Creation"

  ''' <summary>
  ''' Returns a view-level updater or view row object for the main table
  ''' (a GUI model specific function)
  ''' </summary>
  ''' <param name="innerRow"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    ' CType throws InvalidCastException unless innerRow is an FRMOST01Row, which
    ' FRMOST01Table.NewRow creates.
    Return New FRMOST01RowView(Me, CType(innerRow, FRMOST01Table.FRMOST01Row))
  End Function

  ''' <summary>
  ''' Returns the main Row View type definition for the main table
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(FRMOST01RowView)
    End Get
  End Property

#End Region

  ''' <summary>
  ''' Redefines the child table
  ''' </summary>
  Public Class FRMOST01Table
    Inherits BaseTypes.PS.FRMO.FRMOST01View.FRMOST01Table

    Protected Sub New()
    End Sub

    ''' <summary>
    ''' The parent must be the redefined FRMOTable, which places this table directly under the main
    ''' table.
    ''' </summary>
    Public Sub New(parentTable As FRMOView.FRMOTable)
      MyBase.New(parentTable)
    End Sub

    ''' <summary>
    ''' Creates a clone of the current instance
    ''' </summary>
    ''' <returns>The cloned model table</returns>
    ''' <remarks></remarks>
    Public Overrides Function Clone() As ModelTable
      ' The instance is created without a parent table and then passed to InitClone. Keeping the
      ' redefined type preserves the overrides of this class in the clone.
      Return InitClone(New FRMOST01View.FRMOST01Table)
    End Function

    ''' <summary>
    ''' The view is chosen by the runtime type of parentRow, and the first matching branch wins.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
      Dim d As ModelView
      ' Without a parent row, the view covers the whole table instead of one parent's children.
      If parentRow Is Nothing Then
        d = New FRMOST01View(Me)
      ElseIf TypeOf parentRow Is FRMOView.FRMORowView Then
        d = New FRMOST01View(CType(parentRow, FRMOView.FRMORowView), parentRelation)
      ElseIf TypeOf parentRow Is FRMOView.FRMOTable.FRMORow Then
        d = New FRMOST01View(CType(parentRow, FRMOView.FRMOTable.FRMORow), parentRelation)
      ElseIf TypeOf parentRow Is FRMOST01View.FRMOST01RowView Then
        d = New FRMOST01View(CType(parentRow, FRMOST01View.FRMOST01RowView), parentRelation)
      ElseIf TypeOf parentRow Is FRMOST01View.FRMOST01Table.FRMOST01Row Then
        d = New FRMOST01View(CType(parentRow, FRMOST01View.FRMOST01Table.FRMOST01Row), parentRelation)
      Else
        ' Any other parent type is left to the base implementation, because none of the
        ' constructors here take it.
        d = MyBase.CreateView(parentRelation, parentRow)
      End If
      Return d
    End Function

#Region "Inner Row(s) Creation"

    Public Overrides Function NewRow() As ModelRowBase
      ' RowType below must name the same FRMOST01Row type that InitRow receives here.
      Return InitRow(New FRMOST01Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FRMOST01View.FRMOST01Table.FRMOST01Row)
      End Get
    End Property

    Public Class FRMOST01Row
      Inherits BaseTypes.PS.FRMO.FRMOST01View.FRMOST01Table.FRMOST01Row

      Public Sub New(table As FRMOST01View.FRMOST01Table)
        MyBase.New(table)
      End Sub

    End Class

#End Region

  End Class

  ''' <summary>
  ''' Specifies the row view
  ''' </summary>
  ''' <remarks></remarks>
  Public Class FRMOST01RowView
    Inherits BaseTypes.PS.FRMO.FRMOST01View.FRMOST01RowView

    ''' <summary>
    ''' Creates a new row view
    ''' </summary>
    ''' <param name="container">The view object that contains
    '''  this row view</param>
    ''' <param name="innerRow">The inner row object wrapped by this
    ''' row view</param>
    ''' <remarks></remarks>
    Public Sub New(container As FRMOST01View, innerRow As FRMOST01View.FRMOST01Table.FRMOST01Row)
      MyBase.New(container, innerRow)
    End Sub

  End Class

End Class

''' <summary>
''' Specifies a redefined child table view
''' </summary>
Public Class FRMOST02View
  Inherits BaseTypes.PS.FRMO.FRMOST02View

  ''' <summary>
  ''' CreateView uses this overload when no parent row is given.
  ''' </summary>
  Public Sub New(mt As FRMOST02Table)
    MyBase.New(mt)
  End Sub

  Public Sub New(parentRow As FRMOView.FRMORowView, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(parentRow As FRMOView.FRMOTable.FRMORow, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(parentRow As FRMOST02RowView, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(parentRow As FRMOST02Table.FRMOST02Row, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Returns whether the dataview is safe for running in a single thread
  ''' environment ("GUI compatible")
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property

#Region "Main Table Row View Creation"

  ''' <summary>
  ''' Returns a view-level updater or view row object for the main table
  ''' (a GUI model specific function)
  ''' </summary>
  ''' <param name="innerRow"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    ' CType throws InvalidCastException unless innerRow is an FRMOST02Row.
    Return New FRMOST02RowView(Me, CType(innerRow, FRMOST02Table.FRMOST02Row))
  End Function

  ''' <summary>
  ''' Returns the main Row View type definition for the main table
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(FRMOST02RowView)
    End Get
  End Property

#End Region

  ''' <summary>
  ''' Redefines the child table
  ''' </summary>
  Public Class FRMOST02Table
    Inherits BaseTypes.PS.FRMO.FRMOST02View.FRMOST02Table

    Protected Sub New()
    End Sub

    ''' <summary>
    ''' The parent must be the redefined FRMOTable.
    ''' </summary>
    Public Sub New(parentTable As FRMOView.FRMOTable)
      MyBase.New(parentTable)
    End Sub

    ''' <summary>
    ''' Creates a clone of the current instance
    ''' </summary>
    ''' <returns>The cloned model table</returns>
    ''' <remarks></remarks>
    Public Overrides Function Clone() As ModelTable
      Return InitClone(New FRMOST02View.FRMOST02Table)
    End Function

#Region "Child Table(s) Creation"

    ''' <summary>
    ''' All eight child tables get this table as parent. FRMOST02ST01 and ADRS_LOGINIDSBER are
    ''' redefined in this file, and the four tables named through BaseTypes use the base classes
    ''' directly.
    ''' </summary>
    Protected Overrides Sub CreateChildTables()

      Dim frmost02st01Table As New FRMOST02ST01View.FRMOST02ST01Table(Me)
      Dim adrs_loginidsberTable As New ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable(Me)
      Dim relafaml_defaultidberTable As New RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable(Me)
      Dim adrs_chkidinterncomTable As New BaseTypes.PS.FRMO.FRMOST02View.ADRS_CHKIDINTERNCOMTable(Me)
      Dim adrs_copytoTable As New BaseTypes.PS.FRMO.FRMOST02View.ADRS_COPYTORELATable(Me)
      Dim adrs_emailTable As New BaseTypes.PS.FRMO.FRMOST02View.ADRS_EMAILTable(Me)
      Dim adrs_grouprelaTable As New BaseTypes.PS.FRMO.FRMOST02View.ADRS_GROUPRELATable(Me)
      Dim komu_chkidlinkTable As New BaseTypes.PS.FRMO.FRMOST02View.KOMU_CHKIDLINKTable(Me)
    End Sub

#End Region

    ''' <summary>
    ''' The dispatch is the same as in FRMOST01Table: no parent gives the full table, FRMO or
    ''' FRMOST02 rows give a child view, and anything else goes to the base.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
      Dim d As ModelView
      If parentRow Is Nothing Then
        d = New FRMOST02View(Me)
      ElseIf TypeOf parentRow Is FRMOView.FRMORowView Then
        d = New FRMOST02View(CType(parentRow, FRMOView.FRMORowView), parentRelation)
      ElseIf TypeOf parentRow Is FRMOView.FRMOTable.FRMORow Then
        d = New FRMOST02View(CType(parentRow, FRMOView.FRMOTable.FRMORow), parentRelation)
      ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02RowView Then
        d = New FRMOST02View(CType(parentRow, FRMOST02View.FRMOST02RowView), parentRelation)
      ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02Table.FRMOST02Row Then
        d = New FRMOST02View(CType(parentRow, FRMOST02View.FRMOST02Table.FRMOST02Row), parentRelation)
      Else
        d = MyBase.CreateView(parentRelation, parentRow)
      End If
      Return d
    End Function

#Region "Inner Row(s) Creation"

    Public Overrides Function NewRow() As ModelRowBase
      ' RowType below must name the same FRMOST02Row type that InitRow receives here.
      Return InitRow(New FRMOST02Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FRMOST02View.FRMOST02Table.FRMOST02Row)
      End Get
    End Property

    Public Class FRMOST02Row
      Inherits BaseTypes.PS.FRMO.FRMOST02View.FRMOST02Table.FRMOST02Row

      Public Sub New(table As FRMOST02View.FRMOST02Table)
        MyBase.New(table)
      End Sub

    End Class

#End Region

  End Class

  ''' <summary>
  ''' Specifies the row view
  ''' </summary>
  ''' <remarks></remarks>
  Public Class FRMOST02RowView
    Inherits BaseTypes.PS.FRMO.FRMOST02View.FRMOST02RowView

    ''' <summary>
    ''' Creates a new row view
    ''' </summary>
    ''' <param name="container">The view object that contains
    '''  this row view</param>
    ''' <param name="innerRow">The inner row object wrapped by this
    ''' row view</param>
    ''' <remarks></remarks>
    Public Sub New(container As FRMOST02View, innerRow As FRMOST02View.FRMOST02Table.FRMOST02Row)
      MyBase.New(container, innerRow)
    End Sub

  End Class

End Class

''' <summary>
''' Specifies a redefined child table view
''' </summary>
Public Class FRMOST02ST01View
  Inherits BaseTypes.PS.FRMO.FRMOST02ST01View

  ''' <summary>
  ''' CreateView uses this overload when no parent row is given.
  ''' </summary>
  Public Sub New(mt As FRMOST02ST01Table)
    MyBase.New(mt)
  End Sub

  Public Sub New(parentRow As FRMOST02View.FRMOST02RowView, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(parentRow As FRMOST02View.FRMOST02Table.FRMOST02Row, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(parentRow As FRMOST02ST01RowView, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(parentRow As FRMOST02ST01Table.FRMOST02ST01Row, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Returns whether the dataview is safe for running in a single thread
  ''' environment ("GUI compatible")
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property

#Region "Main Table Row View Creation"

  ''' <summary>
  ''' Returns a view-level updater or view row object for the main table
  ''' (a GUI model specific function)
  ''' </summary>
  ''' <param name="innerRow"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    ' CType throws InvalidCastException unless innerRow is an FRMOST02ST01Row.
    Return New FRMOST02ST01RowView(Me, CType(innerRow, FRMOST02ST01Table.FRMOST02ST01Row))
  End Function

  ''' <summary>
  ''' Returns the main Row View type definition for the main table
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(FRMOST02ST01RowView)
    End Get
  End Property

#End Region

  ''' <summary>
  ''' Redefines the child table
  ''' </summary>
  Public Class FRMOST02ST01Table
    Inherits BaseTypes.PS.FRMO.FRMOST02ST01View.FRMOST02ST01Table

    Protected Sub New()
    End Sub

    ''' <summary>
    ''' The parent must be the redefined FRMOST02Table, one level below the main table.
    ''' </summary>
    Public Sub New(parentTable As FRMOST02View.FRMOST02Table)
      MyBase.New(parentTable)
    End Sub

    ''' <summary>
    ''' Creates a clone of the current instance
    ''' </summary>
    ''' <returns>The cloned model table</returns>
    ''' <remarks></remarks>
    Public Overrides Function Clone() As ModelTable
      ' The clone keeps the redefined type and starts without a parent table.
      Return InitClone(New FRMOST02ST01View.FRMOST02ST01Table)
    End Function

#Region "Child Table(s) Creation"

    ''' <summary>
    ''' RELATIONSIDTable is the only child table, and it uses the base type directly.
    ''' </summary>
    Protected Overrides Sub CreateChildTables()
      Dim relationsidTable As New BaseTypes.PS.FRMO.FRMOST02ST01View.RELATIONSIDTable(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Here the accepted parent rows are FRMOST02 rows or rows of this table itself, not FRMO rows,
    ''' because this table sits under FRMOST02Table.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
      Dim d As ModelView
      ' Without a parent row, the view covers the whole table.
      If parentRow Is Nothing Then
        d = New FRMOST02ST01View(Me)
      ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02RowView Then
        d = New FRMOST02ST01View(CType(parentRow, FRMOST02View.FRMOST02RowView), parentRelation)
      ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02Table.FRMOST02Row Then
        d = New FRMOST02ST01View(CType(parentRow, FRMOST02View.FRMOST02Table.FRMOST02Row), parentRelation)
      ElseIf TypeOf parentRow Is FRMOST02ST01View.FRMOST02ST01RowView Then
        d = New FRMOST02ST01View(CType(parentRow, FRMOST02ST01View.FRMOST02ST01RowView), parentRelation)
      ElseIf TypeOf parentRow Is FRMOST02ST01View.FRMOST02ST01Table.FRMOST02ST01Row Then
        d = New FRMOST02ST01View(CType(parentRow, FRMOST02ST01View.FRMOST02ST01Table.FRMOST02ST01Row), parentRelation)
      Else
        ' Any other parent type, including a row of the main FRMO table, is left to the base
        ' implementation.
        d = MyBase.CreateView(parentRelation, parentRow)
      End If
      Return d
    End Function

#Region "Inner Row(s) Creation"

    Public Overrides Function NewRow() As ModelRowBase
      ' RowType below must name the same FRMOST02ST01Row type that InitRow receives here.
      Return InitRow(New FRMOST02ST01Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FRMOST02ST01View.FRMOST02ST01Table.FRMOST02ST01Row)
      End Get
    End Property

    Public Class FRMOST02ST01Row
      Inherits BaseTypes.PS.FRMO.FRMOST02ST01View.FRMOST02ST01Table.FRMOST02ST01Row

      Public Sub New(table As FRMOST02ST01View.FRMOST02ST01Table)
        MyBase.New(table)
      End Sub

    End Class

#End Region

  End Class

  ''' <summary>
  ''' Specifies the row view
  ''' </summary>
  ''' <remarks></remarks>
  Public Class FRMOST02ST01RowView
    Inherits BaseTypes.PS.FRMO.FRMOST02ST01View.FRMOST02ST01RowView

    ''' <summary>
    ''' Creates a new row view
    ''' </summary>
    ''' <param name="container">The view object that contains
    '''  this row view</param>
    ''' <param name="innerRow">The inner row object wrapped by this
    ''' row view</param>
    ''' <remarks></remarks>
    Public Sub New(container As FRMOST02ST01View, innerRow As FRMOST02ST01View.FRMOST02ST01Table.FRMOST02ST01Row)
      MyBase.New(container, innerRow)
    End Sub

  End Class

End Class

''' <summary>
''' Specifies a redefined child table view
''' </summary>
Public Class ADRS_LOGINIDSBERView
  Inherits BaseTypes.PS.FRMO.ADRS_LOGINIDSBERView

  ''' <summary>
  ''' CreateView uses this overload when no parent row is given.
  ''' </summary>
  Public Sub New(mt As ADRS_LOGINIDSBERTable)
    MyBase.New(mt)
  End Sub

  Public Sub New(parentRow As FRMOST02View.FRMOST02RowView, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(parentRow As FRMOST02View.FRMOST02Table.FRMOST02Row, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(parentRow As ADRS_LOGINIDSBERRowView, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(parentRow As ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow, relation As ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Returns whether the dataview is safe for running in a single thread
  ''' environment ("GUI compatible")
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property

#Region "Main Table Row View Creation"

  ''' <summary>
  ''' Returns a view-level updater or view row object for the main table
  ''' (a GUI model specific function)
  ''' </summary>
  ''' <param name="innerRow"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    ' CType throws InvalidCastException unless innerRow is an ADRS_LOGINIDSBERRow.
    Return New ADRS_LOGINIDSBERRowView(Me, CType(innerRow, ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow))
  End Function

  ''' <summary>
  ''' Returns the main Row View type definition for the main table
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(ADRS_LOGINIDSBERRowView)
    End Get
  End Property

#End Region

  ''' <summary>
  ''' Redefines the child table
  ''' </summary>
  Public Class ADRS_LOGINIDSBERTable
    Inherits BaseTypes.PS.FRMO.ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable

    Protected Sub New()
    End Sub

    ''' <summary>
    ''' The parent must be the redefined FRMOST02Table, so this table is a sibling of
    ''' FRMOST02ST01Table.
    ''' </summary>
    Public Sub New(parentTable As FRMOST02View.FRMOST02Table)
      MyBase.New(parentTable)
    End Sub

    ''' <summary>
    ''' Creates a clone of the current instance
    ''' </summary>
    ''' <returns>The cloned model table</returns>
    ''' <remarks></remarks>
    Public Overrides Function Clone() As ModelTable
      ' The clone keeps the redefined type and starts without a parent table.
      Return InitClone(New ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable)
    End Function

    ''' <summary>
    ''' The dispatch mirrors FRMOST02ST01Table.CreateView: FRMOST02 rows or rows of this table give
    ''' a child view, no parent gives the full table, and anything else goes to the base.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
      Dim d As ModelView
      If parentRow Is Nothing Then
        d = New ADRS_LOGINIDSBERView(Me)
      ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02RowView Then
        d = New ADRS_LOGINIDSBERView(CType(parentRow, FRMOST02View.FRMOST02RowView), parentRelation)
      ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02Table.FRMOST02Row Then
        d = New ADRS_LOGINIDSBERView(CType(parentRow, FRMOST02View.FRMOST02Table.FRMOST02Row), parentRelation)
      ElseIf TypeOf parentRow Is ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERRowView Then
        d = New ADRS_LOGINIDSBERView(CType(parentRow, ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow Then
        d = New ADRS_LOGINIDSBERView(CType(parentRow, ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow), parentRelation)
      Else
        ' Parent types not matched above, such as FRMO rows, fall through to the base
        ' implementation.
        d = MyBase.CreateView(parentRelation, parentRow)
      End If
      Return d
    End Function

#Region "Inner Row(s) Creation"

    Public Overrides Function NewRow() As ModelRowBase
      ' RowType below must name the same ADRS_LOGINIDSBERRow type that InitRow receives here.
      Return InitRow(New ADRS_LOGINIDSBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow)
      End Get
    End Property

    Public Class ADRS_LOGINIDSBERRow
      Inherits BaseTypes.PS.FRMO.ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow

      Public Sub New(table As ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable)
        MyBase.New(table)
      End Sub

    End Class

#End Region

  End Class

  ''' <summary>
  ''' Specifies the row view
  ''' </summary>
  ''' <remarks></remarks>
  Public Class ADRS_LOGINIDSBERRowView
    Inherits BaseTypes.PS.FRMO.ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERRowView

    ''' <summary>
    ''' Creates a new row view
    ''' </summary>
    ''' <param name="container">The view object that contains
    '''  this row view</param>
    ''' <param name="innerRow">The inner row object wrapped by this
    ''' row view</param>
    ''' <remarks></remarks>
    Public Sub New(container As ADRS_LOGINIDSBERView, innerRow As ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow)
      MyBase.New(container, innerRow)
    End Sub

  End Class

End Class
End Namespace
