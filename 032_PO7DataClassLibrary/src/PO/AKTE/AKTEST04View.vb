' Gives the generated AKTEST04 base types subclasses in this namespace so that the objects created
' at runtime have the types declared here. AKTEST04Table is constructed under the AKTE table,
' creates one child table, and produces AKTEST04Row instances through NewRow. AKTEST04View wraps
' each of those rows in an AKTEST04RowView through its NewRow override. CreateView inspects the
' parent row's runtime type to decide whether the view is a root view or is tied by a relation to
' an AKTE row or an AKTEST04 row.
Imports ObroFen.Data

Namespace PO.AKTE

    Public Class AKTEST04View
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST04View

        ''' <summary>
        ''' Used by CreateView when it receives no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST04Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Four relation-based constructors, one per parent type that CreateView recognises.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST04RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST04Table.AKTEST04Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Reports True unconditionally.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Inner rows must be AKTEST04Row; otherwise the DirectCast throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New AKTEST04RowView(Me, DirectCast(innerRow, AKTEST04Table.AKTEST04Row))
        End Function

        ''' <summary>
        ''' Stays in line with what NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST04RowView)
            End Get
        End Property

        Public Class AKTEST04Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST04View.AKTEST04Table

            ''' <summary>
            ''' Gives Clone an empty instance with no parent table, which InitClone then receives.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' The AKTE root table passes itself here when it builds its children.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New AKTEST04Table())
            End Function

            ''' <summary>
            ''' The one child table is constructed with this table as its parent argument.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim filereftypeTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST04View.FILEREFTYPETable(Me)
            End Sub

            ''' <summary>
            ''' Tests are tried in order. For example, a Nothing parentRow returns immediately with
            ''' a root view, before any TypeOf check. Parents of other types reach
            ''' MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then Return New AKTEST04View(Me)
                If TypeOf (parentRow) Is AKTEView.AKTERowView Then Return New AKTEST04View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
                If TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then Return New AKTEST04View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                If TypeOf (parentRow) Is AKTEST04RowView Then Return New AKTEST04View(DirectCast(parentRow, AKTEST04RowView), parentRelation)
                If TypeOf (parentRow) Is AKTEST04Table.AKTEST04Row Then Return New AKTEST04View(DirectCast(parentRow, AKTEST04Table.AKTEST04Row), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' InitRow receives the new AKTEST04Row, which gives the view's NewRow cast the type it
            ''' expects.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTEST04Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST04Row)
                End Get
            End Property

            ''' <summary>
            ''' Holds only a constructor, so the row's type is the one RowType names.
            ''' </summary>
            Public Class AKTEST04Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST04View.AKTEST04Table.AKTEST04Row

                Public Sub New(ByVal table As AKTEST04Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class AKTEST04RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST04View.AKTEST04RowView

            ''' <summary>
            ''' Only AKTEST04View.NewRow constructs this in the code here.
            ''' </summary>
            Public Sub New(ByVal container As AKTEST04View, ByVal innerRow As AKTEST04View.AKTEST04Table.AKTEST04Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

End Namespace
