' Typed CONTEXT view, table, table-row and row-view classes specialise their base types, so the
' framework works with concrete types when it creates rows and views for this table. The table's
' NewRow builds CONTEXTRow objects. CreateView picks the constructor that matches the kind of
' parent row it is given. The view's NewRow wraps each inner CONTEXTRow in a CONTEXTRowView. A
' CONTEXT sub view can hang below a POEG row, as a row view or a table row, or below another
' CONTEXT row.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes.P6.POEG

Namespace P6.POEG

  ''' <summary>
  ''' A view (sub view) for table CONTEXT.
  ''' </summary>
  Public Class CONTEXTView
    Inherits BaseTypes.P6.POEG.CONTEXTView


    Public Sub New(ByVal mt As CONTEXTTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Each parent-row overload builds a sub view below the given row and relation. There are four
    ''' overloads, one for each parent type that CONTEXTTable.CreateView tests for.
    ''' </summary>
    Public Sub New(ByVal parentRow As POEGView.POEGRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As POEGView.POEGTable.POEGRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CONTEXTRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CONTEXTTable.CONTEXTRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
		
	' designtime created subclass: Typed ModelView / RowView


    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The framework hands in the inner table row. DirectCast throws InvalidCastException unless
    ''' that row is a CONTEXTRow, which CONTEXTTable.NewRow guarantees for rows it creates.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New CONTEXTRowView(Me, DirectCast(innerRow, CONTEXTTable.CONTEXTRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(CONTEXTRowView)
      End Get
    End Property


    ''' <summary>
    '''  The base (table) class for class CONTEXTView. 
    ''' </summary>
    Public Class CONTEXTTable
      Inherits BaseTypes.P6.POEG.CONTEXTView.CONTEXTTable


      ''' <summary>
      ''' Clone builds its copy through this parameterless constructor, so the copy is made without
      ''' a parent table.
      ''' </summary>
      Protected Sub New()
        'bewusst leer, Dispose!!!
      End Sub

      Public Sub New(ByVal parentTable As POEGView.POEGTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        'Return new instance with column structure only
        Return InitClone(New CONTEXTTable)
      End Function

      ''' <summary>
      ''' Row views are tested before raw table rows. Any other parent type falls through to the
      ''' base implementation. A Nothing parent gives a top-level view over this table, and
      ''' parentRelation is then ignored.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New CONTEXTView(Me)
        ElseIf TypeOf parentRow Is POEGView.POEGRowView Then
          Return New CONTEXTView(DirectCast(parentRow, POEGView.POEGRowView), parentRelation)
        ElseIf TypeOf parentRow Is POEGView.POEGTable.POEGRow Then
          Return New CONTEXTView(DirectCast(parentRow, POEGView.POEGTable.POEGRow), parentRelation)
        ElseIf TypeOf parentRow Is CONTEXTRowView Then
          Return New CONTEXTView(DirectCast(parentRow, CONTEXTRowView), parentRelation)
        ElseIf TypeOf parentRow Is CONTEXTTable.CONTEXTRow Then
          Return New CONTEXTView(DirectCast(parentRow, CONTEXTTable.CONTEXTRow), parentRelation)
        Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
      End Function


      ''' <summary>
      ''' InitRow receives the typed CONTEXTRow, which is what lets the view's NewRow cast inner
      ''' rows without failing.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New CONTEXTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(CONTEXTRow)
        End Get
      End Property


      ''' <summary>
      '''  A typed table row. 
      ''' </summary>
      Public Class CONTEXTRow
        Inherits BaseTypes.P6.POEG.CONTEXTView.CONTEXTTable.CONTEXTRow


        Public Sub New(ByVal table As CONTEXTTable)
          MyBase.New(table)
        End Sub

      End Class
    End Class
    ''' <summary>
    ''' A typed view row. 
    ''' </summary>
    Public Class CONTEXTRowView
      Inherits BaseTypes.P6.POEG.CONTEXTView.CONTEXTRowView


      Public Sub New(ByVal container As CONTEXTView, ByVal innerRow As CONTEXTTable.CONTEXTRow)
        MyBase.New(container, innerRow)
      End Sub
    End Class
  End Class
End Namespace
