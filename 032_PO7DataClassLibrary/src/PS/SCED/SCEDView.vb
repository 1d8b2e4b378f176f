' Supplies the concrete top-level view, table, row and row-view classes that SCEDDocument uses as
' its main row container, each forwarding to its BaseTypes counterpart. Building from the document
' creates a new table with two child tables, the view's NewRow wraps inner rows in SCEDRowView,
' and CreateView always returns a top-level view. The row view also derives a job identifier from
' two base fields.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.SCED
  Public Class SCEDView
      Inherits BaseTypes.PS.SCED.SCEDView


#Region "CONSTRUCTORS"

    ''' <summary>
    ''' Builds a new SCEDTable for the document on each call and chains to the table constructor.
    ''' </summary>
    Public Sub New(ByVal document As SCEDDocument)

      Me.New(New SCEDTable(document))

    End Sub

    Public Sub New(ByVal mt As SCEDTable)

      MyBase.New(mt)

    End Sub

    Public Sub New(ByVal parentRow As SCEDRowView, ByVal relation As ModelRelation)

      MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As SCEDTable.SCEDRow, ByVal relation As ModelRelation)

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
    ''' CType raises InvalidCastException for an inner row that is not an SCEDRow; Nothing passes
    ''' through.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

      Return New SCEDRowView(Me, CType(innerRow, SCEDTable.SCEDRow))

    End Function

    Public Overrides ReadOnly Property RowType As Type

      Get

        Return GetType(SCEDRowView)

      End Get

    End Property

#End Region

#Region "SCEDTable"

    Public Class SCEDTable
      Inherits BaseTypes.PS.SCED.SCEDView.SCEDTable


#Region "CONSTRUCTORS"

      Protected Sub New()

        MyBase.New()

      End Sub

      Public Sub New(ByVal document As SCEDDocument)

        MyBase.New(document)

      End Sub

#End Region

#Region "FUNCTIONS"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        Return Me.InitClone(New SCEDTable())

      End Function

      ''' <summary>
      ''' Both child tables take Me as parent; the locals are not read again, so any link is made in
      ''' the child constructors.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()

        Dim child As SCEDView.USERDATAENIDBERTable = New SCEDView.USERDATAENIDBERTable(Me)

        Dim child1 As SCEDView.USERDATZUIDBERTable = New SCEDView.USERDATZUIDBERTable(Me)

      End Sub

      ''' <summary>
      ''' Arguments are ignored, so a parent row still yields a top-level view.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        'top-level
        Return New SCEDView(Me)

      End Function

      Public Overrides Function NewRow() As ModelRowBase

        Return Me.InitRow(New SCEDRow(Me))

      End Function

      Public Overrides ReadOnly Property RowType As Type

        Get

          Return GetType(SCEDRow)

        End Get

      End Property

#End Region

#Region "Role:SCED"

      Public Class SCEDRow
        Inherits BaseTypes.PS.SCED.SCEDView.SCEDTable.SCEDRow


#Region "CONSTRUCTORS"

        Public Sub New(ByVal table As SCEDTable)
          MyBase.New(table)
        End Sub


#End Region

      End Class

#End Region

    End Class

#End Region

#Region "SCEDRowView"

    Public Class SCEDRowView
      Inherits BaseTypes.PS.SCED.SCEDView.SCEDRowView

#Region "PROPERTIES"
      ''' <summary>
      ''' Joins SCED_CONTEXT and SCED_METHOD with no separator, so context AB with method C gives
      ''' ABC, the same as context A with method BC. Declared Overloads rather than Overrides, so a
      ''' call through a base-typed reference does not reach this getter.
      ''' </summary>
      Public Overloads ReadOnly Property SCED_JOBID() As String
        Get
          Return SCED_CONTEXT & SCED_METHOD
        End Get
      End Property
#End Region

#Region "CONSTRUCTORS"

      Public Sub New(ByVal container As SCEDView, ByVal innerRow As SCEDTable.SCEDRow)
        MyBase.New(container, innerRow)
      End Sub

#End Region

    End Class

#End Region

  End Class

End Namespace
