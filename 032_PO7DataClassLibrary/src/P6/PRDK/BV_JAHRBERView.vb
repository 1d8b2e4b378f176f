' Typed BV_JAHRBER view, table and row classes sit below a PRDK row and give the framework
' concrete types for rows, row views and sub views. When CreateChildTables runs, the table also
' constructs three child tables, JAHRBER, WÄHSLBER and BETRAGBER, each built with this table as
' its parent. CreateView maps the kind of parent row to the matching view constructor. The view's
' NewRow then wraps each inner BV_JAHRBERRow in a BV_JAHRBERRowView.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes.P6.PRDK

Namespace P6.PRDK

  ''' <summary>
  ''' A view (sub view) for table BV_JAHRBER.
  ''' </summary>
  Public Class BV_JAHRBERView
    Inherits BaseTypes.P6.PRDK.BV_JAHRBERView


    Public Sub New(ByVal mt As BV_JAHRBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Four parent-row overloads exist, one for each parent type that BV_JAHRBERTable.CreateView
    ''' recognises. The parent can be a PRDK row view, a PRDK table row, or a BV_JAHRBER row of
    ''' either kind.
    ''' </summary>
    Public Sub New(ByVal parentRow As PRDKView.PRDKRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PRDKView.PRDKTable.PRDKRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_JAHRBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_JAHRBERTable.BV_JAHRBERRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
		
	' designtime created subclass: Typed ModelView / RowView


    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The inner row must be a BV_JAHRBERRow, or DirectCast throws InvalidCastException. The
    ''' table's NewRow creates rows of exactly this type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_JAHRBERRowView(Me, DirectCast(innerRow, BV_JAHRBERTable.BV_JAHRBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_JAHRBERRowView)
      End Get
    End Property


    ''' <summary>
    '''  The base (table) class for class BV_JAHRBERView. 
    ''' </summary>
    Public Class BV_JAHRBERTable
      Inherits BaseTypes.P6.PRDK.BV_JAHRBERView.BV_JAHRBERTable


      ''' <summary>
      ''' Clone creates its copy through this constructor, so the copy gets no parent table.
      ''' </summary>
      Protected Sub New()
        'bewusst leer, Dispose!!!
      End Sub

      Public Sub New(ByVal parentTable As PRDKView.PRDKTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        'Return new instance with column structure only
        Return InitClone(New BV_JAHRBERTable)
      End Function

      ''' <summary>
      ''' The three child tables use the classes from the BaseTypes namespace. Each constructor
      ''' receives this table as its parent, and the locals only hold the new instances.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
				Dim jahrberTable As New PO7DataClassLibrary.BaseTypes.P6.PRDK.BV_JAHRBERView.JAHRBERTable(Me)
				Dim waehslberTable As New PO7DataClassLibrary.BaseTypes.P6.PRDK.BV_JAHRBERView.WÄHSLBERTable(Me)
				Dim betragberTable As New PO7DataClassLibrary.BaseTypes.P6.PRDK.BV_JAHRBERView.BETRAGBERTable(Me)
      End Sub


      ''' <summary>
      ''' The ordered TypeOf tests send row views ahead of raw rows, and every other type goes to
      ''' the base CreateView. With a Nothing parent, the result is a top-level view of this table
      ''' and parentRelation is unused.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New BV_JAHRBERView(Me)
        ElseIf TypeOf parentRow Is PRDKView.PRDKRowView Then
          Return New BV_JAHRBERView(DirectCast(parentRow, PRDKView.PRDKRowView), parentRelation)
        ElseIf TypeOf parentRow Is PRDKView.PRDKTable.PRDKRow Then
          Return New BV_JAHRBERView(DirectCast(parentRow, PRDKView.PRDKTable.PRDKRow), parentRelation)
        ElseIf TypeOf parentRow Is BV_JAHRBERRowView Then
          Return New BV_JAHRBERView(DirectCast(parentRow, BV_JAHRBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_JAHRBERTable.BV_JAHRBERRow Then
          Return New BV_JAHRBERView(DirectCast(parentRow, BV_JAHRBERTable.BV_JAHRBERRow), parentRelation)
        Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
      End Function


      ''' <summary>
      ''' The typed BV_JAHRBERRow passed to InitRow is what the view's NewRow later casts back.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_JAHRBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_JAHRBERRow)
        End Get
      End Property


      ''' <summary>
      '''  A typed table row. 
      ''' </summary>
      Public Class BV_JAHRBERRow
        Inherits BaseTypes.P6.PRDK.BV_JAHRBERView.BV_JAHRBERTable.BV_JAHRBERRow


        Public Sub New(ByVal table As BV_JAHRBERTable)
          MyBase.New(table)
        End Sub

      End Class
    End Class
    ''' <summary>
    ''' A typed view row. 
    ''' </summary>
    Public Class BV_JAHRBERRowView
      Inherits BaseTypes.P6.PRDK.BV_JAHRBERView.BV_JAHRBERRowView


      Public Sub New(ByVal container As BV_JAHRBERView, ByVal innerRow As BV_JAHRBERTable.BV_JAHRBERRow)
        MyBase.New(container, innerRow)
      End Sub
    End Class
  End Class
End Namespace
