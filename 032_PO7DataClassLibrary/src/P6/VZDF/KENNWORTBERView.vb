' Specializes a base view over a KENNWORTBER table so that its rows, row views, clones and views
' are built as the classes declared here rather than as base types. The table's NewRow produces
' KENNWORTBERRow instances. The view's NewRow wraps each of those in a KENNWORTBERRowView. The
' table's CreateView picks the view constructor that matches the runtime type of the parent row
' and falls back to the base implementation when none matches. The table hangs under a VZDFTable,
' and a view can be bound to a parent row of VZDF or of this table itself.
Imports Data = ObroFen.Data

Namespace P6.VZDF

  ' KENNWORTBERView und KENNWORTBERTable Klassen stellen die individuellen 
  ' Erweiterungen um eine KENNWORTBER Tabelle etc
  ''' <summary>
  ''' KENNWORTBER View
  ''' </summary>
  Public Class KENNWORTBERView

    Inherits BaseTypes.P6.VZDF.KENNWORTBERView

#Region "Konstruktoren"

    ''' <summary>
    ''' Builds a view over the whole table with no parent relation; CreateView uses it when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As KENNWORTBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Four parent-row overloads cover both row views and raw rows of VZDF and of this table;
    ''' CreateView chooses among them by runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As VZDFView.VZDFRowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VZDFView.VZDFTable.VZDFRow, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As KENNWORTBERRowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As KENNWORTBERView.KENNWORTBERTable.KENNWORTBERRow, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
#End Region

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

#Region "Create, Clone und NewRow"

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless innerRow is a KENNWORTBERRow; rows made by
    ''' KENNWORTBERTable.NewRow always are.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      Return New KENNWORTBERRowView(Me, DirectCast(innerRow, KENNWORTBERView.KENNWORTBERTable.KENNWORTBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(KENNWORTBERRowView)
      End Get
    End Property
#End Region

    ''' <summary>
    ''' KENNWORTBER Tabelle
    ''' </summary>
    Public Class KENNWORTBERTable

      Inherits BaseTypes.P6.VZDF.KENNWORTBERView.KENNWORTBERTable

#Region "Konstruktoren"

      ''' <summary>
      ''' Protected, so an instance without a parent table can only come from Clone or a subclass.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As VZDFView.VZDFTable)
        MyBase.New(parentTable)
      End Sub

#End Region

#Region "Create, Clone & NewRow"

      Public Overrides Function Clone() As Data.ModelTable
        ' Handing a fresh derived instance to InitClone makes the clone a KENNWORTBERTable rather
        ' than a base table.
        Return MyBase.InitClone(New KENNWORTBERTable)
      End Function

      ''' <summary>
      ''' Tests run in order and the first match wins. For example, a KENNWORTBERRowView parent
      ''' reaches the third branch. Any other type goes to the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView

        If parentRow Is Nothing Then
          Return New KENNWORTBERView(Me)
        Else
          If TypeOf parentRow Is VZDFView.VZDFRowView Then
            Return New KENNWORTBERView(DirectCast(parentRow, VZDFView.VZDFRowView), parentRelation)
          ElseIf TypeOf parentRow Is VZDFView.VZDFTable.VZDFRow Then
            Return New KENNWORTBERView(DirectCast(parentRow, VZDFView.VZDFTable.VZDFRow), parentRelation)
          ElseIf TypeOf parentRow Is KENNWORTBERRowView Then
            Return New KENNWORTBERView(DirectCast(parentRow, KENNWORTBERRowView), parentRelation)
          ElseIf TypeOf parentRow Is KENNWORTBERTable.KENNWORTBERRow Then
            Return New KENNWORTBERView(DirectCast(parentRow, KENNWORTBERTable.KENNWORTBERRow), parentRelation)
          Else
            Return MyBase.CreateView(parentRelation, parentRow)
          End If
        End If

      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' Builds the derived row and passes it through InitRow, so the view's NewRow cast holds
        ' for it.
        Return MyBase.InitRow(New KENNWORTBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(KENNWORTBERRow)
        End Get
      End Property

      Public Class KENNWORTBERRow
        Inherits BaseTypes.P6.VZDF.KENNWORTBERView.KENNWORTBERTable.KENNWORTBERRow
#Region "Konstruktoren"
        Public Sub New(ByVal table As KENNWORTBERTable)
          MyBase.New(table)
        End Sub
#End Region
      End Class
#End Region
    End Class

    Public Class KENNWORTBERRowView
      Inherits BaseTypes.P6.VZDF.KENNWORTBERView.KENNWORTBERRowView

      Public Sub New(ByVal container As KENNWORTBERView,
                     ByVal innerRow As KENNWORTBERView.KENNWORTBERTable.KENNWORTBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

End Namespace
