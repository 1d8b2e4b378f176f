' Specializes the base view over BV_COMBOWERTBER records that sit below K096AKTE rows, together
' with its nested table and row classes. The table creates five child tables, builds its rows
' through NewRow, and in CreateView picks a view constructor from the runtime type of the parent
' row. The view wraps each inner table row in a BV_COMBOWERTBERRowView. On both the table and the
' view, RowType reports the class that the matching NewRow creates.
Namespace P6.K096AKTE

  Public Class BV_COMBOWERTBERView
    Inherits BaseTypes.P6.K096AKTE.BV_COMBOWERTBERView

#Region "Conditional View definieren / erweitern"

#Region "Constructors"

    ''' <summary>
    ''' Builds a view over the whole table with no parent relation; CreateView uses this form when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_COMBOWERTBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' This and the next three constructors take a K096AKTE parent or a BV_COMBOWERTBER parent,
    ''' each as a row view or a plain table row. Each one only forwards to the base constructor.
    ''' </summary>
    Public Sub New(ByVal parentRow As K096AKTEView.K096AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K096AKTEView.K096AKTETable.K096AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_COMBOWERTBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_COMBOWERTBERTable.BV_COMBOWERTBERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region ' Constructors

#End Region ' Conditional View definieren / erweitern

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException when innerRow is not a BV_COMBOWERTBERRow, so only
    ''' rows of this view's own table type may reach here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BV_COMBOWERTBERRowView(Me, DirectCast(innerRow, BV_COMBOWERTBERTable.BV_COMBOWERTBERRow))
    End Function

    ''' <summary>
    ''' Returns the same class that NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_COMBOWERTBERRowView)
      End Get
    End Property

    Public Class BV_COMBOWERTBERTable
      Inherits BaseTypes.P6.K096AKTE.BV_COMBOWERTBERView.BV_COMBOWERTBERTable

#Region "Conditional View Table definieren / erweitern"

#Region "Constructors"

      Protected Sub New()
        ' Nur zum Kopieren zulässig
      End Sub

      Public Sub New(ByVal parentTable As K096AKTEView.K096AKTETable)
        MyBase.New(parentTable)
      End Sub

#End Region ' Constructors

#End Region ' Conditional View Table definieren / erweitern

      ''' <summary>
      ''' Starts from the protected parameterless constructor and returns whatever InitClone makes
      ''' of that empty table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_COMBOWERTBERTable())
      End Function

      ''' <summary>
      ''' Constructs five child tables and passes this table to each constructor.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim t065 = New BaseTypes.P6.K096AKTE.BV_COMBOWERTBERView.COMBOWERTBERTable(Me)
        Dim t066 = New BaseTypes.P6.K096AKTE.BV_COMBOWERTBERView.COMBOWERTAUSL01BERTable(Me)
        Dim t067 = New BaseTypes.P6.K096AKTE.BV_COMBOWERTBERView.COMBOWERTAUSL02BERTable(Me)
        Dim t068 = New BaseTypes.P6.K096AKTE.BV_COMBOWERTBERView.COMBOWERTAUSL03BERTable(Me)
        Dim t069 = New BaseTypes.P6.K096AKTE.BV_COMBOWERTBERView.COMBOWERTAUSL04BERTable(Me)
      End Sub

      ''' <summary>
      ''' Checks parentRow in a fixed order. Nothing gives an unfiltered view of this table, and
      ''' each of the four known row types gets a relation-bound view. Any other type falls back to
      ''' the base implementation. For example, a K096AKTERowView is cast before the call, so the
      ''' overload taking exactly that type is chosen rather than one of the others.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BV_COMBOWERTBERView(Me)
        ElseIf TypeOf parentRow Is K096AKTEView.K096AKTERowView Then
          Return New BV_COMBOWERTBERView(DirectCast(parentRow, K096AKTEView.K096AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is K096AKTEView.K096AKTETable.K096AKTERow Then
          Return New BV_COMBOWERTBERView(DirectCast(parentRow, K096AKTEView.K096AKTETable.K096AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is BV_COMBOWERTBERRowView Then
          Return New BV_COMBOWERTBERView(DirectCast(parentRow, BV_COMBOWERTBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_COMBOWERTBERTable.BV_COMBOWERTBERRow Then
          Return New BV_COMBOWERTBERView(DirectCast(parentRow, BV_COMBOWERTBERTable.BV_COMBOWERTBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Creates the row with this table as owner and returns the result of InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BV_COMBOWERTBERRow(Me))
      End Function

      Public Class BV_COMBOWERTBERRow
        Inherits BaseTypes.P6.K096AKTE.BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow

        Public Sub New(ByVal table As BV_COMBOWERTBERTable)
          MyBase.New(table)
        End Sub

      End Class ' BV_COMBOWERTBERRow

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_COMBOWERTBERRow)
        End Get
      End Property

    End Class ' BV_COMBOWERTBERTable

    Public Class BV_COMBOWERTBERRowView
      Inherits BaseTypes.P6.K096AKTE.BV_COMBOWERTBERView.BV_COMBOWERTBERRowView

      Public Sub New(ByVal container As BV_COMBOWERTBERView, ByVal innerRow As BV_COMBOWERTBERTable.BV_COMBOWERTBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class ' BV_COMBOWERTBERRowView

  End Class ' BV_COMBOWERTBERView

End Namespace
