' Defines the DOKU document and the top of its data model. The document supplies a GUI metadata
' environment, uses a DOKUView as its main row container, and exposes a dispatcher fetched when
' the document was constructed. DOKUView owns a DOKUTable created for the document, and that table
' builds eight child tables. The BEMERLIDBER, DATUMERLIDBER and DOKERLIDBER views each pair a
' table built under a DOKUTable with a raw row class and a row view. In each of them the view
' wraps every table row, and CreateView picks a constructor from the parent row's runtime type.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports BaseDOKU = PO7DataClassLibrary.BaseTypes.P6.DOKU

Namespace P6.DOKU

  ''' <summary>
  ''' The attribute tags this document class with the key P6.DOKU.
  ''' </summary>
  <ObroFen.ComponentModel.ModelDocumentAttribute("P6.DOKU")>
  Public Class DOKUDocument
    Inherits BaseDOKU.DOKUDocument
    Implements IGUIDataEnvironment

    ''' <summary>
    ''' Each call returns a new GUI metadata environment bound to this document instead of sharing
    ''' one instance.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
      Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' The DOKUView constructor creates a fresh DOKUTable for this document, so each call produces
    ''' a new table as well as a new view.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      Return New DOKUView(Me)
    End Function

#Region "Implementation IGUIDataEnvironment"

    ''' <summary>
    ''' Field initializer: the dispatcher is fetched once, when the document is constructed, and is
    ''' never replaced; the Dispatcher property returns this same instance.
    ''' </summary>
    Private ReadOnly _Dispatcher As Windows.Threading.Dispatcher = ModelDocument.GetDispatcher()

    ReadOnly Property Dispatcher As Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

#End Region


  End Class

  Public Class DOKUView
    Inherits BaseDOKU.DOKUView

    ''' <summary>
    ''' Creates a DOKUTable for the document and chains to the table constructor;
    ''' CreateMainRowContainer takes this path.
    ''' </summary>
    Public Sub New(ByVal document As DOKUDocument)
      Me.New(New DOKUTable(document))
    End Sub

    Public Sub New(ByVal mt As DOKUTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent-row overloads accept a DOKU row view or a raw DOKU table row, together with the
    ''' relation that links parent and child.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOKURowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DOKUTable.DOKURow,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Wraps each raw DOKURow in a DOKURowView owned by this view; a row of any other type makes
    ''' the cast throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New DOKUView.DOKURowView(Me, CType(innerRow, DOKUView.DOKUTable.DOKURow))
    End Function

    ''' <summary>
    ''' The view's RowType names the row view class, and the table's RowType names the raw row
    ''' class; each must match the type its NewRow produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(DOKUView.DOKURowView)
      End Get
    End Property

    Public Class DOKUTable
      Inherits BaseDOKU.DOKUView.DOKUTable

      ''' <summary>
      ''' Clone uses this constructor to get an empty instance for InitClone to fill.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal document As DOKUDocument)
        MyBase.New(document)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New DOKUView.DOKUTable)
      End Function

      ''' <summary>
      ''' Creates the eight child tables, passing this table to each one as its parent; none of the
      ''' locals is read after construction.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim bemerlidberTable As New BEMERLIDBERView.BEMERLIDBERTable(Me)
        Dim datumerlidberTable As New DATUMERLIDBERView.DATUMERLIDBERTable(Me)
        Dim dokerlidberTable As New DOKERLIDBERView.DOKERLIDBERTable(Me)
        Dim uiderlidberTable As New UIDERLIDBERView.UIDERLIDBERTable(Me)
        Dim sachgebTable As New DOKUView.SACHGEBTable(Me)
        Dim uidbeaTable As New DOKUView.UIDBEATable(Me)
        Dim userdataenidberTable As New DOKUView.USERDATAENIDBERTable(Me)
        Dim userdatzuidberTable As New DOKUView.USERDATZUIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Both arguments are ignored, so any parent relation or row still yields a root DOKUView
      ''' over this table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                           ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New DOKUView(Me)
      End Function

      ''' <summary>
      ''' The new DOKURow is built for this table and passed through InitRow before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New DOKUView.DOKUTable.DOKURow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(DOKUView.DOKUTable.DOKURow)
        End Get
      End Property

      Public Class DOKURow : Inherits BaseDOKU.DOKUView.DOKUTable.DOKURow

        Public Sub New(ByVal table As DOKUView.DOKUTable)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    Public Class DOKURowView
      Inherits BaseDOKU.DOKUView.DOKURowView

      ''' <summary>
      ''' Pairs the owning view with the raw row it presents; DOKUView.NewRow is what creates it.
      ''' </summary>
      Public Sub New(ByVal container As DOKUView,
                     ByVal innerRow As DOKUView.DOKUTable.DOKURow)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

  ''' <summary>
  ''' View for BEMERLIDBER rows, with constructors for a DOKU parent or a BEMERLIDBER parent, each
  ''' given as a row view or a raw row.
  ''' </summary>
  Public Class BEMERLIDBERView
    Inherits BaseDOKU.BEMERLIDBERView

    ''' <summary>
    ''' Root view over a whole table, which CreateView chooses when no parent row is passed.
    ''' </summary>
    Public Sub New(ByVal mt As BEMERLIDBERTable)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As DOKUView.DOKURowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DOKUView.DOKUTable.DOKURow,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BEMERLIDBERView.BEMERLIDBERRowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Wraps raw BEMERLIDBERRow objects in row views; the cast fails for rows from another table.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BEMERLIDBERView.BEMERLIDBERRowView(Me, CType(innerRow, BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BEMERLIDBERView.BEMERLIDBERRowView)
      End Get
    End Property

    Public Class BEMERLIDBERTable
      Inherits BaseDOKU.BEMERLIDBERView.BEMERLIDBERTable

      Protected Sub New()
      End Sub

      ''' <summary>
      ''' The public constructor takes the DOKU table as parent, which matches the call in
      ''' DOKUTable.CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As DOKUView.DOKUTable)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' Clones into an empty instance from the protected constructor, which InitClone then fills.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BEMERLIDBERView.BEMERLIDBERTable)
      End Function

      ''' <summary>
      ''' Type checks go from the DOKU parent types to this table's own row types, and any other
      ''' parent row is passed to the base class. Example: a DOKURowView parent selects the row-view
      ''' overload and passes the relation along.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                           ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BEMERLIDBERView(Me)

        ElseIf TypeOf parentRow Is DOKUView.DOKURowView Then
          Return New BEMERLIDBERView(CType(parentRow, DOKUView.DOKURowView), parentRelation)

        ElseIf TypeOf parentRow Is DOKUView.DOKUTable.DOKURow Then
          Return New BEMERLIDBERView(CType(parentRow, DOKUView.DOKUTable.DOKURow), parentRelation)

        ElseIf TypeOf parentRow Is BEMERLIDBERView.BEMERLIDBERRowView Then
          Return New BEMERLIDBERView(CType(parentRow, BEMERLIDBERView.BEMERLIDBERRowView), parentRelation)

        ElseIf TypeOf parentRow Is BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow Then
          Return New BEMERLIDBERView(CType(parentRow, BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow), parentRelation)

        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' The RowType property below must name this same row class.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow)
        End Get
      End Property

      Public Class BEMERLIDBERRow
        Inherits BaseDOKU.BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow

        Public Sub New(ByVal table As BEMERLIDBERView.BEMERLIDBERTable)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    ''' <summary>
    ''' Adds nothing to the base row view beyond the typed constructor that NewRow calls.
    ''' </summary>
    Public Class BEMERLIDBERRowView
      Inherits BaseDOKU.BEMERLIDBERView.BEMERLIDBERRowView

      Public Sub New(ByVal container As BEMERLIDBERView,
                     ByVal innerRow As BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

  ''' <summary>
  ''' Same structure as BEMERLIDBERView, for DATUMERLIDBER rows under a DOKU row or under another
  ''' DATUMERLIDBER row.
  ''' </summary>
  Public Class DATUMERLIDBERView
    Inherits BaseDOKU.DATUMERLIDBERView

    ''' <summary>
    ''' Root view over a whole DATUMERLIDBER table, which is the case CreateView uses for a missing
    ''' parent row.
    ''' </summary>
    Public Sub New(ByVal mt As DATUMERLIDBERTable)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As DOKUView.DOKURowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DOKUView.DOKUTable.DOKURow,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DATUMERLIDBERView.DATUMERLIDBERRowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Only DATUMERLIDBERRow instances can be wrapped here; any other row type makes the cast
    ''' throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New DATUMERLIDBERView.DATUMERLIDBERRowView(Me, CType(innerRow, DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(DATUMERLIDBERView.DATUMERLIDBERRowView)
      End Get
    End Property

    Public Class DATUMERLIDBERTable
      Inherits BaseDOKU.DATUMERLIDBERView.DATUMERLIDBERTable

      Protected Sub New()
      End Sub

      ''' <summary>
      ''' Takes the DOKU table as parent, which is how DOKUTable.CreateChildTables creates this
      ''' table.
      ''' </summary>
      Public Sub New(ByVal parentTable As DOKUView.DOKUTable)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' The protected constructor supplies the empty target instance for InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New DATUMERLIDBERView.DATUMERLIDBERTable)
      End Function

      ''' <summary>
      ''' DOKU parents are tested before DATUMERLIDBER parents; a null parent row gives a root view,
      ''' and an unmatched type falls back to the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                           ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New DATUMERLIDBERView(Me)

        ElseIf TypeOf parentRow Is DOKUView.DOKURowView Then
          Return New DATUMERLIDBERView(CType(parentRow, DOKUView.DOKURowView), parentRelation)

        ElseIf TypeOf parentRow Is DOKUView.DOKUTable.DOKURow Then
          Return New DATUMERLIDBERView(CType(parentRow, DOKUView.DOKUTable.DOKURow), parentRelation)

        ElseIf TypeOf parentRow Is DATUMERLIDBERView.DATUMERLIDBERRowView Then
          Return New DATUMERLIDBERView(CType(parentRow, DATUMERLIDBERView.DATUMERLIDBERRowView), parentRelation)

        ElseIf TypeOf parentRow Is DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow Then
          Return New DATUMERLIDBERView(CType(parentRow, DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow), parentRelation)

        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' The raw row created here must agree with the RowType property below.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow)
        End Get
      End Property

      Public Class DATUMERLIDBERRow
        Inherits BaseDOKU.DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow

        Public Sub New(ByVal table As DATUMERLIDBERView.DATUMERLIDBERTable)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    ''' <summary>
    ''' Typed constructor only; DATUMERLIDBERView.NewRow uses it to wrap each raw row.
    ''' </summary>
    Public Class DATUMERLIDBERRowView
      Inherits BaseDOKU.DATUMERLIDBERView.DATUMERLIDBERRowView

      Public Sub New(ByVal container As DATUMERLIDBERView,
                     ByVal innerRow As DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

  ''' <summary>
  ''' Same structure as BEMERLIDBERView, for DOKERLIDBER rows under a DOKU row or under another
  ''' DOKERLIDBER row.
  ''' </summary>
  Public Class DOKERLIDBERView
    Inherits BaseDOKU.DOKERLIDBERView

    ''' <summary>
    ''' Root view over a whole DOKERLIDBER table, which CreateView chooses when parentRow is
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As DOKERLIDBERTable)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As DOKUView.DOKURowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DOKUView.DOKUTable.DOKURow,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DOKERLIDBERView.DOKERLIDBERRowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Wraps raw DOKERLIDBERRow objects in row views; the cast throws for rows from another table.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New DOKERLIDBERView.DOKERLIDBERRowView(Me, CType(innerRow, DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(DOKERLIDBERView.DOKERLIDBERRowView)
      End Get
    End Property

    Public Class DOKERLIDBERTable
      Inherits BaseDOKU.DOKERLIDBERView.DOKERLIDBERTable

      Protected Sub New()
      End Sub

      ''' <summary>
      ''' Takes the DOKU table as parent, which matches how DOKUTable.CreateChildTables builds it.
      ''' </summary>
      Public Sub New(ByVal parentTable As DOKUView.DOKUTable)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' The protected constructor gives InitClone an empty instance to copy into.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New DOKERLIDBERView.DOKERLIDBERTable)
      End Function

      ''' <summary>
      ''' Matching runs from the DOKU parent types to this table's own row types, and the base
      ''' CreateView handles any parent that matches none of them.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                           ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New DOKERLIDBERView(Me)

        ElseIf TypeOf parentRow Is DOKUView.DOKURowView Then
          Return New DOKERLIDBERView(CType(parentRow, DOKUView.DOKURowView), parentRelation)

        ElseIf TypeOf parentRow Is DOKUView.DOKUTable.DOKURow Then
          Return New DOKERLIDBERView(CType(parentRow, DOKUView.DOKUTable.DOKURow), parentRelation)

        ElseIf TypeOf parentRow Is DOKERLIDBERView.DOKERLIDBERRowView Then
          Return New DOKERLIDBERView(CType(parentRow, DOKERLIDBERView.DOKERLIDBERRowView), parentRelation)

        ElseIf TypeOf parentRow Is DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow Then
          Return New DOKERLIDBERView(CType(parentRow, DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow), parentRelation)

        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' The raw row built here must match the type named by the RowType property below.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow)
        End Get
      End Property

      Public Class DOKERLIDBERRow
        Inherits BaseDOKU.DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow

        Public Sub New(ByVal table As DOKERLIDBERView.DOKERLIDBERTable)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    ''' <summary>
    ''' Adds only the typed constructor that DOKERLIDBERView.NewRow uses to wrap each raw row.
    ''' </summary>
    Public Class DOKERLIDBERRowView
      Inherits BaseDOKU.DOKERLIDBERView.DOKERLIDBERRowView

      Public Sub New(ByVal container As DOKERLIDBERView,
                     ByVal innerRow As DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

End Namespace
