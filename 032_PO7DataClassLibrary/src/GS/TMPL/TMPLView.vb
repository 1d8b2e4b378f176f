' Root of the TMPL model: builds the top-level view, its table and row types, and the child tables
' below them. A view is made from a TMPLDocument by first creating a TMPLTable for that document.
' That table's CreateChildTables creates the TMPLST01 and TMPLST02 tables, and TMPLST02 adds
' TMPLST02ST01 in its own CreateChildTables.
Imports System
Imports System.Windows.Threading

Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypes.GS.TMPL

Namespace GS.TMPL

  Public Class TMPLView
    Inherits BaseTypes.GS.TMPL.TMPLView

#Region "Constructors"

    ''' <summary>
    ''' MyClass.New calls the TMPLTable overload of this class, so the document constructor ends up
    ''' in MyBase.New(mt).
    ''' </summary>
    Public Sub New(ByVal document As TMPLDocument)
      MyClass.New(New TMPLTable(document))
    End Sub

    Public Sub New(ByVal mt As TMPLTable)
      MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As TMPLRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TMPLTable.TMPLRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region 'Constructors

#Region "Overrides"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

#End Region 'Overrides

#Region "Overrides"

    ''' <summary>
    ''' The DirectCast throws InvalidCastException when the inner row is not a TMPLRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New TMPLRowView(Me, DirectCast(innerRow, TMPLTable.TMPLRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(TMPLRowView)
      End Get
    End Property

#End Region 'Overrides

#Region "TMPLTable"

    Public Class TMPLTable
      Inherits BaseTypes.GS.TMPL.TMPLView.TMPLTable
#Region "Constructors"

      Protected Sub New()
      End Sub

      Public Sub New(ByVal document As TMPLDocument)
        MyBase.New(document)
      End Sub

#End Region 'Constructors

#Region "Overrides"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New TMPLTable())
      End Function

      ''' <summary>
      ''' Both child tables receive Me as parent, TMPLST01 first and then TMPLST02; the locals are
      ''' not used afterwards.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim t_TMPLST01x1 As New TMPLST01View.TMPLST01Table(Me)
        Dim t_TMPLST02x2 As New TMPLST02View.TMPLST02Table(Me)
      End Sub

      ''' <summary>
      ''' Both arguments are ignored: every call returns a new TMPLView over this table, unlike the
      ''' child levels, which dispatch on the parent row.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New TMPLView(Me)
      End Function

      ''' <summary>
      ''' Builds a TMPLRow bound to this table and runs it through InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New TMPLTable.TMPLRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(TMPLView.TMPLTable.TMPLRow)
        End Get
      End Property

#End Region 'Overrides

#Region "TMPLRow"

      Public Class TMPLRow
        Inherits BaseTypes.GS.TMPL.TMPLView.TMPLTable.TMPLRow
#Region "Constructors"

        Public Sub New(ByVal table As TMPLTable)
          MyBase.New(table)
        End Sub

#End Region 'Constructors

      End Class

#End Region 'TMPLRow
    End Class

#End Region 'TMPLTable

#Region "TMPLRowView"

    Public Class TMPLRowView
      Inherits BaseTypes.GS.TMPL.TMPLView.TMPLRowView
#Region "Constructors"

      Public Sub New(ByVal container As TMPLView, ByVal innerRow As TMPLTable.TMPLRow)
        MyBase.New(container, innerRow)
      End Sub

#End Region 'Constructors

    End Class

#End Region 'TMPLRowView
  End Class

End Namespace
