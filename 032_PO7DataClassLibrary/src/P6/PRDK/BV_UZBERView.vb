' Typed BV_UZBER view, table and row classes form a sub view below a PRDK row, mirroring the
' BV_JAHRBER classes. When CreateChildTables runs, the table also constructs four child tables:
' UZBER, PROZBER, UZBENBEGINNBER and UZBENENDEBER. CreateView chooses a constructor from the
' runtime type of the parent row. The view's NewRow turns each inner BV_UZBERRow into a
' BV_UZBERRowView, so callers always get typed rows.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes.P6.PRDK

Namespace P6.PRDK

  ''' <summary>
  ''' A view (sub view) for table BV_UZBER.
  ''' </summary>
  Public Class BV_UZBERView
    Inherits BaseTypes.P6.PRDK.BV_UZBERView


    Public Sub New(ByVal mt As BV_UZBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' A parent may be a PRDK row view, a PRDK table row, or a BV_UZBER row of either kind. These
    ''' are the same four cases that BV_UZBERTable.CreateView handles.
    ''' </summary>
    Public Sub New(ByVal parentRow As PRDKView.PRDKRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PRDKView.PRDKTable.PRDKRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_UZBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_UZBERTable.BV_UZBERRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
		
	' designtime created subclass: Typed ModelView / RowView


    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' DirectCast fails with InvalidCastException if the inner row is not a BV_UZBERRow. Rows
    ''' created by this table's NewRow always meet that condition.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_UZBERRowView(Me, DirectCast(innerRow, BV_UZBERTable.BV_UZBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_UZBERRowView)
      End Get
    End Property


    ''' <summary>
    '''  The base (table) class for class BV_UZBERView. 
    ''' </summary>
    Public Class BV_UZBERTable
      Inherits BaseTypes.P6.PRDK.BV_UZBERView.BV_UZBERTable


      ''' <summary>
      ''' Clone needs a bare instance, so it uses this constructor, which takes no parent table.
      ''' </summary>
      Protected Sub New()
        'bewusst leer, Dispose!!!
      End Sub

      Public Sub New(ByVal parentTable As PRDKView.PRDKTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        'Return new instance with column structure only
        Return InitClone(New BV_UZBERTable)
      End Function

      ''' <summary>
      ''' All four child tables come from the BaseTypes namespace. Each one is handed this table as
      ''' its parent, and the variables only keep the new instances.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
				Dim uzberTable As New PO7DataClassLibrary.BaseTypes.P6.PRDK.BV_UZBERView.UZBERTable(Me)
				Dim prozberTable As New PO7DataClassLibrary.BaseTypes.P6.PRDK.BV_UZBERView.PROZBERTable(Me)
				Dim uzbenbeginnberTable As New PO7DataClassLibrary.BaseTypes.P6.PRDK.BV_UZBERView.UZBENBEGINNBERTable(Me)
				Dim uzbenendeberTable As New PO7DataClassLibrary.BaseTypes.P6.PRDK.BV_UZBERView.UZBENENDEBERTable(Me)
      End Sub


      ''' <summary>
      ''' Row views are matched before table rows. Any unrecognised parent type falls back to the
      ''' base. A Nothing parent yields a top-level view over this table regardless of
      ''' parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New BV_UZBERView(Me)
        ElseIf TypeOf parentRow Is PRDKView.PRDKRowView Then
          Return New BV_UZBERView(DirectCast(parentRow, PRDKView.PRDKRowView), parentRelation)
        ElseIf TypeOf parentRow Is PRDKView.PRDKTable.PRDKRow Then
          Return New BV_UZBERView(DirectCast(parentRow, PRDKView.PRDKTable.PRDKRow), parentRelation)
        ElseIf TypeOf parentRow Is BV_UZBERRowView Then
          Return New BV_UZBERView(DirectCast(parentRow, BV_UZBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_UZBERTable.BV_UZBERRow Then
          Return New BV_UZBERView(DirectCast(parentRow, BV_UZBERTable.BV_UZBERRow), parentRelation)
        Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
      End Function


      ''' <summary>
      ''' InitRow gets a typed BV_UZBERRow, matching the cast done in the view's NewRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_UZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_UZBERRow)
        End Get
      End Property


      ''' <summary>
      '''  A typed table row. 
      ''' </summary>
      Public Class BV_UZBERRow
        Inherits BaseTypes.P6.PRDK.BV_UZBERView.BV_UZBERTable.BV_UZBERRow


        Public Sub New(ByVal table As BV_UZBERTable)
          MyBase.New(table)
        End Sub

      End Class
    End Class
    ''' <summary>
    ''' A typed view row. 
    ''' </summary>
    Public Class BV_UZBERRowView
      Inherits BaseTypes.P6.PRDK.BV_UZBERView.BV_UZBERRowView


      Public Sub New(ByVal container As BV_UZBERView, ByVal innerRow As BV_UZBERTable.BV_UZBERRow)
        MyBase.New(container, innerRow)
      End Sub
    End Class
  End Class
End Namespace
