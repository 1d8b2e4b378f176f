' Specializes the generated base view for this record type, nests its table, row and row-view
' classes, and gives the table four child tables of its own. The table's CreateView chooses a view
' constructor by the parent row's runtime type. The view's NewRow wraps each inner row in a row
' view. CreateChildTables builds the child tables and passes this table to each one.
Imports Data = ObroFen.Data

Namespace P6.ADRS
Public Class BV_ANSPGRLFDNRBERView
	Inherits BaseTypes.P6.ADRS.BV_ANSPGRLFDNRBERView


	
  ' Constructors
  Public Sub New(ByVal mt As BV_ANSPGRLFDNRBERTable)
    MyBase.New(mt)
  End Sub

  Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As BV_ANSPGRLFDNRBERRowView, ByVal relation As Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow, ByVal relation As Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Always True for this view, whatever it is bound to.
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property

  Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase

    ' DirectCast requires a BV_ANSPGRLFDNRBERRow here; any other row type throws
    ' InvalidCastException.
    Return New BV_ANSPGRLFDNRBERRowView(Me, DirectCast(innerRow, BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow))

  End Function

	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			Return GetType(BV_ANSPGRLFDNRBERRowView)
		End Get
	End Property

	Public Class BV_ANSPGRLFDNRBERTable
    Inherits BaseTypes.P6.ADRS.BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable

    ' Constructors
    Protected Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
      MyBase.New(parentTable)
    End Sub

    Public Overrides Function Clone() As Data.ModelTable
      ' InitClone is given an empty instance from the protected constructor, and its result is
      ' returned as the clone.
      Return InitClone(New BV_ANSPGRLFDNRBERTable)
    End Function

    ''' <summary>
    ''' Overrides the base hook to construct four child table classes declared in the base
    ''' BV_ANSPGRLFDNRBERView, in the order shown, passing this table to each constructor.
    ''' </summary>
    Protected Overrides Sub CreateChildTables()

      Dim myANSPGRLFDNRBERTABLE = New BaseTypes.P6.ADRS.BV_ANSPGRLFDNRBERView.ANSPGRLFDNRBERTable(Me)

      Dim myANSPGRMITGLBERTABLE = New BaseTypes.P6.ADRS.BV_ANSPGRLFDNRBERView.ANSPGRMITGLBERTable(Me)

      Dim myANSPGRKRZNAMEBERTABLE = New BaseTypes.P6.ADRS.BV_ANSPGRLFDNRBERView.ANSPGRKRZNAMEBERTable(Me)

      Dim myANSPGRANSAUFBBERTABLE = New BaseTypes.P6.ADRS.BV_ANSPGRLFDNRBERView.ANSPGRANSAUFBBERTable(Me)

    End Sub
    Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView

      ' A Nothing parent gives a table-wide view with no relation. For a parent of type
      ' ADRSView.ADRSRowView the second test matches, and the view is built under that row with
      ' parentRelation.
      If parentRow Is Nothing Then

        Return New BV_ANSPGRLFDNRBERView(Me)
      ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
        Return New BV_ANSPGRLFDNRBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
        Return New BV_ANSPGRLFDNRBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
      ElseIf TypeOf parentRow Is BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERRowView Then
        Return New BV_ANSPGRLFDNRBERView(DirectCast(parentRow, BV_ANSPGRLFDNRBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow Then
        Return New BV_ANSPGRLFDNRBERView(DirectCast(parentRow, BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow), parentRelation)
      Else
        ' Other parent types are handled by the base class.
        Return MyBase.CreateView(parentRelation, parentRow)
      End If

    End Function

    Public Overrides Function NewRow() As Data.ModelRowBase
      ' Rows are created with this table as owner and passed through InitRow before being
      ' returned.
      Return InitRow(New BV_ANSPGRLFDNRBERRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType() As Type

      Get
        Return GetType(BV_ANSPGRLFDNRBERRow)
      End Get

    End Property

    Public Class BV_ANSPGRLFDNRBERRow
      Inherits BaseTypes.P6.ADRS.BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow

      Public Sub New(ByVal table As BV_ANSPGRLFDNRBERTable)
        MyBase.New(table)
      End Sub

    End Class

  End Class

  Public Class BV_ANSPGRLFDNRBERRowView
    Inherits BaseTypes.P6.ADRS.BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERRowView

    ' Constructors

    Public Sub New(ByVal container As BV_ANSPGRLFDNRBERView, ByVal innerRow As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow)
      MyBase.New(container, innerRow)
    End Sub


  End Class


End Class
End Namespace
