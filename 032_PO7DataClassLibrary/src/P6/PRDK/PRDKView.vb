' Typed top-level PRDK view and table; PRDKDocument creates this view as its main row container.
' Building a PRDKView from a document first creates a fresh PRDKTable for that document. That
' table's CreateChildTables attaches the typed BV_JAHRBER, BV_UZBER and VIELZWIDBER tables plus
' the USERDATAENIDBER and USERDATZUIDBER tables. The view's NewRow wraps inner PRDKRows in
' PRDKRowView, one of the parent types the child views accept.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes.P6.PRDK

Namespace P6.PRDK

  ''' <summary>
  ''' A view (sub view) for table PRDK.
  ''' </summary>
  Public Class PRDKView
    Inherits BaseTypes.P6.PRDK.PRDKView


    ''' <summary>
    ''' Every call builds a new PRDKTable, so two views created from the same document do not share
    ''' a table.
    ''' </summary>
    Public Sub New(ByVal document As PRDKDocument)
      Me.New(New PRDKTable(document))
    End Sub

    Public Sub New(ByVal mt As PRDKTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' These overloads let a PRDK view sit below a PRDK row. PRDKTable.CreateView never calls them.
    ''' </summary>
    Public Sub New(ByVal parentRow As PRDKView.PRDKRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PRDKView.PRDKTable.PRDKRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
		
	' designtime created subclass: Typed ModelView / RowView


    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless the inner row is a PRDKRow, the type that
    ''' PRDKTable.NewRow creates.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New PRDKRowView(Me, DirectCast(innerRow, PRDKTable.PRDKRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(PRDKRowView)
      End Get
    End Property


    ''' <summary>
    '''  The base (table) class for class PRDKView. 
    ''' </summary>
    Public Class PRDKTable
      Inherits BaseTypes.P6.PRDK.PRDKView.PRDKTable

      ''' <summary>
      ''' Clone uses this constructor, so the copy is created without a document.
      ''' </summary>
      Protected Sub New()
        'bewusst leer, Dispose!!!
      End Sub

      Public Sub New(ByVal document As PRDKDocument)
        MyBase.New(document)
      End Sub

      Public Overrides Function Clone() As ModelTable
        'Return new instance with column structure only
        Return InitClone(New PRDKTable)
      End Function

      ''' <summary>
      ''' The first three child tables come from the typed P6.PRDK classes rather than BaseTypes.
      ''' Their own overrides therefore apply, including CreateChildTables, CreateView and NewRow.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
				Dim bvJahrberTable As New PO7DataClassLibrary.P6.PRDK.BV_JAHRBERView.BV_JAHRBERTable(Me)
				Dim bvUzberTable As New PO7DataClassLibrary.P6.PRDK.BV_UZBERView.BV_UZBERTable(Me)
				Dim vielzwidberTable As New PO7DataClassLibrary.P6.PRDK.VIELZWIDBERView.VIELZWIDBERTable(Me)
				Dim userdataenidberTable As New PRDKView.USERDATAENIDBERTable(Me)
				Dim userdatzuidberTable As New PRDKView.USERDATZUIDBERTable(Me)
      End Sub


      ''' <summary>
      ''' Both arguments are ignored. The result is always a top-level view over this table, even
      ''' when a parent row is given.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As ModelView
        Return New PRDKView(Me)
      End Function

      ''' <summary>
      ''' The typed PRDKRow given to InitRow is what the view's NewRow casts back to.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New PRDKRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(PRDKRow)
        End Get
      End Property


      ''' <summary>
      '''  A typed table row. 
      ''' </summary>
      Public Class PRDKRow
        Inherits BaseTypes.P6.PRDK.PRDKView.PRDKTable.PRDKRow


        Public Sub New(ByVal table As PRDKTable)
          MyBase.New(table)
        End Sub

      End Class
    End Class
    ''' <summary>
    ''' A typed view row. 
    ''' </summary>
    Public Class PRDKRowView
      Inherits BaseTypes.P6.PRDK.PRDKView.PRDKRowView


      Public Sub New(ByVal container As PRDKView, ByVal innerRow As PRDKTable.PRDKRow)
        MyBase.New(container, innerRow)
      End Sub
    End Class
  End Class
End Namespace
