' Top of the FNBD hierarchy. A view built from an FNBDDocument makes a fresh FNBDTable for it, and
' that table's CreateChildTables creates the FNBDST01 table and two further child tables with
' itself as parent. Rows made by the table are FNBDRow instances, and the view wraps each one as
' an FNBDRowView.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports PO7DataClassLibrary.GS.FNBD

Namespace GS.FNBD

    Public Class FNBDView
        Inherits PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDView


        Public Sub New(document As FNBDDocument)
            ' Each view created this way gets its own new table rather than sharing one;
            ' FNBDDocument.CreateMainRowContainer takes this path.
            Me.New(New FNBDTable(document))
        End Sub

        Public Sub New(mt As FNBDTable)
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDView.FNBDTable))
        End Sub

        Public Sub New(parentRow As FNBDRowView, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDView.FNBDRowView), relation)
        End Sub

        Public Sub New(parentRow As FNBDTable.FNBDRow, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDView.FNBDTable.FNBDRow), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' innerRow must be an FNBDRow or a subclass, otherwise CType throws
            ' InvalidCastException.
            Return New FNBDRowView(Me, CType(innerRow, FNBDTable.FNBDRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FNBDView.FNBDRowView)
            End Get
        End Property

        Public Class FNBDTable
            Inherits PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDView.FNBDTable

            Protected Sub New()
            End Sub

            Public Sub New(document As FNBDDocument)
                MyBase.New(CType(document, PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDDocument))
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' Uses the protected parameterless constructor, so the blank copy is built without
                ' a document before InitClone works on it.
                Return InitClone(New FNBDTable)

            End Function

            Protected Overrides Sub CreateChildTables()
                ' Each child table receives Me as its parent through its constructor, and nothing
                ' else is done with them here. FNBDST01Table forwards that parent to its base
                ' constructor.
                Dim fnbdst01Table As New FNBDST01View.FNBDST01Table(Me)

                Dim userdatzuidberTable As New FNBDView.USERDATZUIDBERTable(Me)

                Dim userdataenidberTable As New FNBDView.USERDATAENIDBERTable(Me)

            End Sub


            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored: every call returns a new root FNBDView over this
                ' table. The child tables, by contrast, pick a view by parent row.
                Return New FNBDView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FNBDTable.FNBDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FNBDTable.FNBDRow)
                End Get
            End Property

            Public Class FNBDRow
                Inherits PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDView.FNBDTable.FNBDRow


                Public Sub New(table As FNBDTable)
                    MyBase.New(table)
                End Sub

            End Class


        End Class   'FNBDTable


        Public Class FNBDRowView
            Inherits PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDView.FNBDRowView

            Public Sub New(container As FNBDView, innerRow As FNBDTable.FNBDRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
