' Supplies the concrete top-level view, table, row and row-view classes that PWRIDocument uses as
' its main row container, each forwarding to its BaseTypes counterpart. Construction from the
' document builds a new table, whose CreateChildTables adds two child tables, and the view's
' NewRow wraps each inner row in a PWRIRowView. CreateView always yields a top-level view.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.PWRI
  Public Class PWRIView
      Inherits BaseTypes.PS.PWRI.PWRIView


#Region "CONSTRUCTORS"

    ''' <summary>
    ''' Each call builds a new PWRITable for the document and chains to the table constructor, so
    ''' views made this way never share a table.
    ''' </summary>
    Public Sub New(ByVal document As PWRIDocument)

      Me.New(New PWRITable(document))

    End Sub

    Public Sub New(ByVal mt As PWRITable)

      MyBase.New(mt)

    End Sub

    Public Sub New(ByVal parentRow As PWRIRowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As PWRITable.PWRIRow, ByVal relation As ModelRelation)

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
    ''' CType raises InvalidCastException for an inner row that is not a PWRIRow; Nothing passes
    ''' through.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

      Return New PWRIRowView(Me, CType(innerRow, PWRITable.PWRIRow))

    End Function

    Public Overrides ReadOnly Property RowType As Type

      Get

        Return GetType(PWRIRowView)

      End Get

    End Property

#End Region

#Region "PWRITable"

    Public Class PWRITable
      Inherits BaseTypes.PS.PWRI.PWRIView.PWRITable


#Region "CONSTRUCTORS"

      Protected Sub New()

        MyBase.New()

      End Sub

      Public Sub New(ByVal document As PWRIDocument)

        MyBase.New(document)

      End Sub

#End Region

#Region "FUNCTIONS"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        Return Me.InitClone(New PWRITable())

      End Function

      ''' <summary>
      ''' Both child tables get Me as parent; the locals are not used again, so any hookup is done
      ''' by the child constructors.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()

        Dim child As PWRIView.USERDATAENIDBERTable = New PWRIView.USERDATAENIDBERTable(Me)

        Dim child1 As PWRIView.USERDATZUIDBERTable = New PWRIView.USERDATZUIDBERTable(Me)

      End Sub

      ''' <summary>
      ''' Ignores parentRelation and parentRow, returning a new top-level view over this table even
      ''' when a parent is supplied.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        'top-level
        Return New PWRIView(Me)

      End Function

      Public Overrides Function NewRow() As ModelRowBase

        Return Me.InitRow(New PWRIRow(Me))

      End Function

      Public Overrides ReadOnly Property RowType As Type

        Get

          Return GetType(PWRIRow)

        End Get

      End Property

#End Region

#Region "Role:PWRI"

      Public Class PWRIRow
        Inherits BaseTypes.PS.PWRI.PWRIView.PWRITable.PWRIRow


#Region "CONSTRUCTORS"

        Public Sub New(ByVal table As PWRITable)
          MyBase.New(table)
        End Sub


#End Region

      End Class

#End Region

    End Class

#End Region

#Region "PWRIRowView"

    Public Class PWRIRowView
      Inherits BaseTypes.PS.PWRI.PWRIView.PWRIRowView


#Region "CONSTRUCTORS"

      Public Sub New(ByVal container As PWRIView, ByVal innerRow As PWRITable.PWRIRow)
        MyBase.New(container, innerRow)
      End Sub

#End Region

    End Class

#End Region

  End Class

End Namespace
