' Binds rows of a second table under the ADRS document to a GUI, with the same view, table, row
' and row view scaffolding as the combo-box view beside it, but with no row behaviour of its own.
' The table sets up its child tables when asked, and CreateView picks a view constructor by the
' type of the parent row. NewRow at both the view and table level builds this library's own
' classes, so callers receive the derived row types instead of the base ones.
Namespace P6.ADRS

  Public Class BV_DTABANKBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView

#Region "Constructors"
    ''' <summary>
    ''' CreateView uses this constructor when it is given no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_DTABANKBERView.BV_DTABANKBERTable)
      MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' The four parent-row overloads take the parent as either a row view or a raw table row, of
    ''' the ADRS type or of this same type, together with the relation that links them.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_DTABANKBERView.BV_DTABANKBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
#End Region ' Constructors

#Region "TableModel Properties"
    ''' <summary>
    ''' True marks this view as usable for GUI binding.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
    ''' <summary>
    ''' Wraps the inner table row in this library's row view; the cast fails for any other row type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BV_DTABANKBERView.BV_DTABANKBERRowView(Me, CType(innerRow, BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_DTABANKBERView.BV_DTABANKBERRowView)
      End Get
    End Property
#End Region ' TableModel Properties

    Public Class BV_DTABANKBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.BV_DTABANKBERTable

#Region "ModelTable Interface"
      ''' <summary>
      ''' Parameterless so Clone can build an empty instance for InitClone to fill.
      ''' </summary>
      Protected Sub New()
      End Sub
      Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
        MyBase.New(parentTable)
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_DTABANKBERView.BV_DTABANKBERTable())
      End Function

#End Region ' ModelTable Interface

#Region "ModelTable Properties"
      ''' <summary>
      ''' Twelve child tables are built with this table passed in and kept in unread locals, so any
      ''' effect comes from their constructors.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim childTable0 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.DTABANKBEZBERTable(Me)
        Dim childTable1 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.DTABANKSTRBERTable(Me)
        Dim childTable2 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.DTABANKORTBERTable(Me)
        Dim childTable3 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.DTABANKLANDBERTable(Me)
        Dim childTable4 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.DTABANKBLZBERTable(Me)
        Dim childTable5 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.DTABANKKTONRBERTable(Me)
        Dim childTable6 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.DTABANKWSLBERTable(Me)
        Dim childTable7 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.DTAZAHLARTBERTable(Me)
        Dim childTable8 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.DTAWEISUNGBERTable(Me)
        Dim childTable9 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.DTAKOSTVERBERTable(Me)
        Dim childTable10 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.DTAMNDNRBERTable(Me)
        Dim childTable11 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.DTAMNDDTBERTable(Me)

      End Sub
      ''' <summary>
      ''' Chooses a view constructor by the runtime type of the parent row, checking the ADRS types
      ''' first and then this table's own row view and row.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' With no parent row, the view is built straight over this table.
        If parentRow Is Nothing Then Return New BV_DTABANKBERView(Me)
        If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New BV_DTABANKBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
        If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New BV_DTABANKBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        If TypeOf parentRow Is BV_DTABANKBERView.BV_DTABANKBERRowView Then Return New BV_DTABANKBERView(DirectCast(parentRow, BV_DTABANKBERView.BV_DTABANKBERRowView), parentRelation)
        If TypeOf parentRow Is BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow Then Return New BV_DTABANKBERView(DirectCast(parentRow, BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow), parentRelation)
        ' A parent of any other type is left to the base class.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      ''' <summary>
      ''' InitRow finishes setting up the row, so callers get this library's row type.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return MyBase.InitRow(New BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow)
        End Get
      End Property
#End Region ' ModelTable Properties

      ''' <summary>
      ''' Adds nothing to the base row; it exists so the table's NewRow and RowType name a type from
      ''' this library.
      ''' </summary>
      Public Class BV_DTABANKBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow

        Public Sub New(ByVal table As BV_DTABANKBERView.BV_DTABANKBERTable)
          MyBase.New(table)
        End Sub
      End Class

    End Class 'BV_DTABANKBERTable

    ''' <summary>
    ''' Adds nothing to the base row view; it is the type the view's NewRow and RowType return.
    ''' </summary>
    Public Class BV_DTABANKBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.BV_DTABANKBERRowView

#Region "Constructors"
      Public Sub New(ByVal container As BV_DTABANKBERView, ByVal innerRow As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow)
        MyBase.New(container, innerRow)
      End Sub
#End Region ' Constructors
    End Class 'BV_DTABANKBERRowView
  End Class 'BV_DTABANKBERView
End Namespace
