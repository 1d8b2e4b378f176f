' Supplies the concrete top-level view, table, row and row-view classes that FILTCTRLDocument uses
' as its main row container, each forwarding to its BaseTypes counterpart. The document
' constructor builds a new table, the table's CreateChildTables adds two child tables under it,
' and the view's NewRow wraps each inner row in a FILTCTRLRowView. The table's CreateView returns
' a top-level view whatever its arguments.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.FILTCTRL
  Public Class FILTCTRLView
      Inherits BaseTypes.PS.FILTCTRL.FILTCTRLView


#Region "CONSTRUCTORS"

    ''' <summary>
    ''' Creates a fresh FILTCTRLTable on every call and delegates to the table constructor, so two
    ''' views made from the same document this way do not share a table.
    ''' </summary>
    Public Sub New(ByVal document As FILTCTRLDocument)

      Me.New(New FILTCTRLTable(document))

    End Sub

    Public Sub New(ByVal mt As FILTCTRLTable)

      MyBase.New(mt)

    End Sub

    Public Sub New(ByVal parentRow As FILTCTRLRowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As FILTCTRLTable.FILTCTRLRow, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

#End Region

#Region "PROPERTIES"

    Public Overrides ReadOnly Property IsGUICompatible As Boolean

      Get

        Return True

      End Get

    End Property

#End Region

#Region "FUNCTIONS"

    ''' <summary>
    ''' CType raises InvalidCastException for an inner row that is not a FILTCTRLRow; Nothing passes
    ''' through.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

      Return New FILTCTRLRowView(Me, CType(innerRow, FILTCTRLTable.FILTCTRLRow))

    End Function

    Public Overrides ReadOnly Property RowType As Type

      Get

        Return GetType(FILTCTRLRowView)

      End Get

    End Property

#End Region

#Region "FILTCTRLTable"

    Public Class FILTCTRLTable
      Inherits BaseTypes.PS.FILTCTRL.FILTCTRLView.FILTCTRLTable


#Region "CONSTRUCTORS"

      Protected Sub New()

        MyBase.New()

      End Sub

      Public Sub New(ByVal document As FILTCTRLDocument)

        MyBase.New(document)

      End Sub

#End Region

#Region "FUNCTIONS"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        Return Me.InitClone(New FILTCTRLTable())

      End Function

      ''' <summary>
      ''' Each child table receives Me as its parent; the locals are not read again, so any
      ''' attachment happens inside the child constructors.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()

        Dim child As FILTCTRLView.USERDATAENIDBERTable = New FILTCTRLView.USERDATAENIDBERTable(Me)

        Dim child1 As FILTCTRLView.USERDATZUIDBERTable = New FILTCTRLView.USERDATZUIDBERTable(Me)

      End Sub

      ''' <summary>
      ''' Both arguments are ignored: even with a parent row and relation the result is a new
      ''' top-level view over this table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        'top-level
        Return New FILTCTRLView(Me)

      End Function

      Public Overrides Function NewRow() As ModelRowBase

        Return Me.InitRow(New FILTCTRLRow(Me))

      End Function

      Public Overrides ReadOnly Property RowType As Type

        Get

          Return GetType(FILTCTRLRow)

        End Get

      End Property

#End Region

#Region "Role:FILTCTRL"

      Public Class FILTCTRLRow
        Inherits BaseTypes.PS.FILTCTRL.FILTCTRLView.FILTCTRLTable.FILTCTRLRow


#Region "CONSTRUCTORS"

        Public Sub New(ByVal table As FILTCTRLTable)
          MyBase.New(table)
        End Sub


#End Region

      End Class

#End Region

    End Class

#End Region

#Region "FILTCTRLRowView"

    Public Class FILTCTRLRowView
      Inherits BaseTypes.PS.FILTCTRL.FILTCTRLView.FILTCTRLRowView


#Region "CONSTRUCTORS"

      Public Sub New(ByVal container As FILTCTRLView, ByVal innerRow As FILTCTRLTable.FILTCTRLRow)
        MyBase.New(container, innerRow)
      End Sub

#End Region

    End Class

#End Region

  End Class

End Namespace
