' Typed layer for the NEROST02 level, whose table sits directly under a NEROView.NEROTable. The
' table decides through CreateView which view constructor fits a given parent row. The view turns
' each inner NEROST02Row into a NEROST02RowView through NewRow, so code at this level works with
' these subclasses rather than the generated base types.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace GS.NERO

    Public Class NEROST02View
        Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST02View

        ''' <summary>
        ''' The five constructors differ only in the source they accept: this table, a NERO row view
        ''' or row, or a row view or row of NEROST02 itself. Each one upcasts and defers to the
        ''' matching base overload.
        ''' </summary>
        Public Sub New(mt As NEROST02View.NEROST02Table)
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST02View.NEROST02Table))
        End Sub

        Public Sub New(parentRow As NEROView.NERORowView, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROView.NERORowView), relation)
        End Sub

        Public Sub New(parentRow As NEROView.NEROTable.NERORow, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROView.NEROTable.NERORow), relation)
        End Sub

        Public Sub New(parentRow As NEROST02View.NEROST02RowView, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST02View.NEROST02RowView), relation)
        End Sub

        Public Sub New(parentRow As NEROST02View.NEROST02Table.NEROST02Row, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST02View.NEROST02Table.NEROST02Row), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Precondition: innerRow is a NEROST02Row, otherwise CType throws
            ' InvalidCastException.
            Return New NEROST02View.NEROST02RowView(Me, CType(innerRow, NEROST02View.NEROST02Table.NEROST02Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(NEROST02View.NEROST02RowView)
            End Get
        End Property


        Public Class NEROST02Table
            Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST02View.NEROST02Table

            Protected Sub New()
            End Sub

            Public Sub New(parentTable As NEROView.NEROTable)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROView.NEROTable))
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Built through the protected parameterless constructor, without a NEROTable
                ' parent, and returned after InitClone as this subclass.
                Return InitClone(New NEROST02View.NEROST02Table)
            End Function


            ''' <summary>
            ''' The first true test wins. Example: a NERORow taken from NEROTable fails the row-view
            ''' test and matches the third branch. Nothing takes the first branch and builds a view
            ''' from this table with no parent row, and an unlisted type goes to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New NEROST02View(Me)

                ElseIf TypeOf parentRow Is NEROView.NERORowView Then
                    Return New NEROST02View(CType(parentRow, NEROView.NERORowView), parentRelation)

                ElseIf TypeOf parentRow Is NEROView.NEROTable.NERORow Then
                    Return New NEROST02View(CType(parentRow, NEROView.NEROTable.NERORow), parentRelation)

                ElseIf TypeOf parentRow Is NEROST02View.NEROST02RowView Then
                    Return New NEROST02View(CType(parentRow, NEROST02View.NEROST02RowView), parentRelation)

                ElseIf TypeOf parentRow Is NEROST02View.NEROST02Table.NEROST02Row Then
                    Return New NEROST02View(CType(parentRow, NEROST02View.NEROST02Table.NEROST02Row), parentRelation)

                Else
                    Return MyBase.CreateView(parentRelation, parentRow)

                End If

            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is created for this table, and InitRow's result is returned.
                Return InitRow(New NEROST02View.NEROST02Table.NEROST02Row(Me))
            End Function

            ''' <summary>
            ''' Names the same type that NewRow creates, so callers asking for the row type see the
            ''' typed subclass.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(NEROST02View.NEROST02Table.NEROST02Row)
                End Get
            End Property

            Public Class NEROST02Row
                Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST02View.NEROST02Table.NEROST02Row


                Public Sub New(table As NEROST02View.NEROST02Table)
                    MyBase.New(table)
                End Sub


            End Class

        End Class

        ''' <summary>
        ''' Produced by the view's NewRow, pairing the container view with its inner NEROST02Row.
        ''' </summary>
        Public Class NEROST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST02View.NEROST02RowView

            Public Sub New(container As NEROST02View, innerRow As NEROST02View.NEROST02Table.NEROST02Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
