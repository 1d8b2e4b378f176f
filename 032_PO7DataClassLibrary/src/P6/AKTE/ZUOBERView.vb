' Specializes the ZUOBER view, its table and its row classes so that each layer creates the P6
' subclasses rather than the base ones. The table hangs under an AKTE table. Its CreateView picks
' a view constructor from the runtime type of the parent row, and the view's NewRow wraps each
' inner table row in a ZUOBERRowView. RowType on the view and on the table name the same classes
' that the matching NewRow creates, so change them together.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports BTzub = PO7DataClassLibrary.BaseTypes.P6.AKTE


Namespace P6.AKTE

  Public Class ZUOBERView

    Inherits BTzub.ZUOBERView

#Region "Construktoren"

    ''' <summary>
    ''' Builds a view over the whole table, which is what CreateView returns when it gets no parent
    ''' row.
    ''' </summary>
    Public Sub New(ByVal mt As ZUOBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors mirror the branches of ZUOBERTable.CreateView, which casts
    ''' to exactly these types, so a new parent type needs both a constructor here and a branch
    ''' there.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ZUOBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ZUOBERTable.ZUOBERRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region ' "Construktoren"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' DirectCast raises InvalidCastException when innerRow is neither a ZUOBERRow nor a subclass
      ' of one, and it passes Nothing on unchanged to the row view constructor.
      Return New ZUOBERRowView(Me, DirectCast(innerRow, ZUOBERTable.ZUOBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(ZUOBERRowView)
      End Get
    End Property

#Region "Table-Klasse"

    Public Class ZUOBERTable
      Inherits BTzub.ZUOBERView.ZUOBERTable

      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Uses the protected parameterless constructor, so the instance handed to InitClone is
        ' built without a parent table.
        Return Me.InitClone(New ZUOBERTable)
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' The first matching TypeOf test wins: an AKTERowView, for example, yields a view built
        ' from that row and parentRelation, and a row of any unlisted type goes to the base
        ' implementation. With Nothing, parentRelation is not used.
        If parentRow Is Nothing Then
          Return New ZUOBERView(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New ZUOBERView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New ZUOBERView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is ZUOBERRowView Then
          Return New ZUOBERView(CType(parentRow, ZUOBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is ZUOBERTable.ZUOBERRow Then
          Return New ZUOBERView(CType(parentRow, ZUOBERTable.ZUOBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ZUOBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(ZUOBERRow)
        End Get
      End Property

#Region "Row-Klasse"
      Public Class ZUOBERRow
        Inherits BTzub.ZUOBERView.ZUOBERTable.ZUOBERRow

        Public Sub New(ByVal table As ZUOBERTable)
          MyBase.New(table)
        End Sub

      End Class
#End Region ' "Row-Klasse"

    End Class ' ZUOBERTable
#End Region ' "Table-Klasse"

#Region "Row-Klasse"
    Public Class ZUOBERRowView
      Inherits BTzub.ZUOBERView.ZUOBERRowView

      Public Sub New(ByVal container As ZUOBERView, ByVal innerRow As ZUOBERTable.ZUOBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region ' "Row-Klasse"

  End Class

End Namespace
