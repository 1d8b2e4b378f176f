' Specializes a generic model view, with its inner table, row and row view, for FNPR data so that
' each layer produces its own concrete sibling types. A view built from a document creates a fresh
' FNPRTable for it. The table creates FNPRRow instances, and the view wraps each inner row in an
' FNPRRowView. When the table sets up its children it attaches two user-data tables to itself, and
' any request for a view of the table gives a top-level FNPRView whatever parent is passed.
Option Explicit On

Namespace GS.FNPR
Public Class FNPRView
    Inherits PO7DataClassLibrary.BaseTypes.GS.FNPR.FNPRView

#Region "Constructors auto-generated"
    Public Sub New(ByVal document As FNPRDocument)
        ' Chains to the table-taking constructor with a newly built FNPRTable, so every view made
        ' from a document owns its own table instead of sharing one.
        Me.New(New FNPRTable(document))
    End Sub

    Public Sub New(ByVal mt As FNPRTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As FNPRRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FNPRView.FNPRTable.FNPRRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overloads Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' CType passes Nothing through unchanged, but throws InvalidCastException for an inner row
        ' that is not an FNPRRow.
        Return New FNPRRowView(Me, CType(innerRow, FNPRTable.FNPRRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(FNPRRowView)
        End Get
    End Property
#End Region

#Region "FNPRTable"
    ' Inner Table
    Public Class FNPRTable
        Inherits PO7DataClassLibrary.BaseTypes.GS.FNPR.FNPRView.FNPRTable

        Protected Sub New()
            MyBase.New()
        End Sub

#Region " Constructors auto generated "
        Public Sub New(ByVal document As FNPRDocument)
            MyBase.New(document)
        End Sub

#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The protected parameterless constructor exists for this call; InitClone receives the
            ' empty copy and its result is returned.
            Return Me.InitClone(New FNPRTable)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' The Child-Tables are created automaticly. It suffices to create them once.
            ' The new-operator may look unused but is not.
            Dim selfTable As FNPRView.USERDATAENIDBERTable = New FNPRView.USERDATAENIDBERTable(Me)
            ' Each child table gets this table as its argument; neither local is read again.
            Dim selfTable2 As FNPRView.USERDATZUIDBERTable = New FNPRView.USERDATZUIDBERTable(Me)
        End Sub

		''' <summary>
		''' Both arguments are ignored, so even a request made from a parent row gives an unparented
		''' view over this table.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New FNPRView(Me)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New FNPRRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FNPRRow)
            End Get
        End Property

        Public Class FNPRRow
            Inherits PO7DataClassLibrary.BaseTypes.GS.FNPR.FNPRView.FNPRTable.FNPRRow

            Public Sub New(ByVal table As FNPRTable)
                MyBase.New(table)
            End Sub

        End Class    ' Class
    End Class



    Public Class FNPRRowView
        Inherits PO7DataClassLibrary.BaseTypes.GS.FNPR.FNPRView.FNPRRowView

        Public Sub New(ByVal container As FNPRView, ByVal innerRow As FNPRTable.FNPRRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

#End Region ' FNPRTable

End Class
End Namespace
