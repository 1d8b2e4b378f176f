' Supplies the concrete top-level view, table, row and row-view classes that TBRDDocument uses as
' its main row container, each forwarding to its BaseTypes counterpart. Construction from the
' document builds a new table, whose CreateChildTables adds two child tables, and the view's
' NewRow wraps each inner row in a TBRDRowView. CreateView always yields a top-level view.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.TBRD
  Public Class TBRDView
      Inherits BaseTypes.PS.TBRD.TBRDView


#Region "CONSTRUCTORS"

    ''' <summary>
    ''' Each call builds a new TBRDTable for the document and chains to the table constructor, so
    ''' views made this way never share a table.
    ''' </summary>
    Public Sub New(ByVal document As TBRDDocument)

      Me.New(New TBRDTable(document))

    End Sub

    Public Sub New(ByVal mt As TBRDTable)

      MyBase.New(mt)

    End Sub

    Public Sub New(ByVal parentRow As TBRDRowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As TBRDTable.TBRDRow, ByVal relation As ModelRelation)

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
    ''' CType raises InvalidCastException for an inner row that is not a TBRDRow; Nothing passes
    ''' through.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

      Return New TBRDRowView(Me, CType(innerRow, TBRDTable.TBRDRow))

    End Function

    Public Overrides ReadOnly Property RowType As Type

      Get

        Return GetType(TBRDRowView)

      End Get

    End Property

#End Region

#Region "TBRDTable"

    Public Class TBRDTable
      Inherits BaseTypes.PS.TBRD.TBRDView.TBRDTable


#Region "CONSTRUCTORS"

      Protected Sub New()

        MyBase.New()

      End Sub

      Public Sub New(ByVal document As TBRDDocument)

        MyBase.New(document)

      End Sub

#End Region

#Region "FUNCTIONS"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        Return Me.InitClone(New TBRDTable())

      End Function

      ''' <summary>
      ''' Both child tables get Me as parent; the locals are not used again, so any hookup is done
      ''' by the child constructors.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()

        Dim child As TBRDView.USERDATAENIDBERTable = New TBRDView.USERDATAENIDBERTable(Me)

        Dim child1 As TBRDView.USERDATZUIDBERTable = New TBRDView.USERDATZUIDBERTable(Me)

      End Sub

      ''' <summary>
      ''' Ignores parentRelation and parentRow, returning a new top-level view over this table even
      ''' when a parent is supplied.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        'top-level
        Return New TBRDView(Me)

      End Function

      Public Overrides Function NewRow() As ModelRowBase

        Return Me.InitRow(New TBRDRow(Me))

      End Function

      Public Overrides ReadOnly Property RowType As Type

        Get

          Return GetType(TBRDRow)

        End Get

      End Property

#End Region

#Region "Role:TBRD"

      Public Class TBRDRow
        Inherits BaseTypes.PS.TBRD.TBRDView.TBRDTable.TBRDRow


#Region "CONSTRUCTORS"

        Public Sub New(ByVal table As TBRDTable)
          MyBase.New(table)
        End Sub


#End Region

      End Class

#End Region

    End Class

#End Region

#Region "TBRDRowView"

    Public Class TBRDRowView
      Inherits BaseTypes.PS.TBRD.TBRDView.TBRDRowView


#Region "CONSTRUCTORS"

      Public Sub New(ByVal container As TBRDView, ByVal innerRow As TBRDTable.TBRDRow)
        MyBase.New(container, innerRow)
      End Sub

#End Region

    End Class

#End Region

  End Class

End Namespace
