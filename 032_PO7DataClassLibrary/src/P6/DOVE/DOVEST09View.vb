' Supplies the concrete view, table, row and row-view classes for DOVEST09, each deriving from the
' base type of the same name and forwarding its constructors. The table's CreateView chooses a
' view constructor from the runtime type of the parent row it is given. The view turns each inner
' table row into a DOVEST09RowView through NewRow. The table creates its own rows through InitRow
' and its clones through InitClone.
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Extensions
Imports PO7DataClassLibrary.BaseTypes.P6.DOVE
Imports PO7DataClassLibrary.General

Namespace P6.DOVE
    Public Class DOVEST09View
        Inherits BaseTypes.P6.DOVE.DOVEST09View

        ''' <summary>
        ''' Root form of the view, with no parent row or relation; the table's CreateView uses it
        ''' when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As DOVEST09Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Child view under a DOVE row view, reached through relation; this overload and the next
        ''' differ only in the parent type they accept, and both forward unchanged to the base
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parents of this table's own row types are accepted too, so a DOVEST09 view can sit under
        ''' a DOVEST09 row through a relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEST09RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As DOVEST09Table.DOVEST09Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Returns True in every case; the answer does not depend on the table or on any parent.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException if innerRow is any class other than DOVEST09Row, so
        ''' only rows of this table may reach this wrapper.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New DOVEST09RowView(Me, CType(innerRow, DOVEST09Table.DOVEST09Row))
        End Function

        ''' <summary>
        ''' Matches the class that NewRow(innerRow) builds; the two must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DOVEST09RowView)
            End Get
        End Property

        Public Class DOVEST09Table
            Inherits BaseTypes.P6.DOVE.DOVEST09View.DOVEST09Table

            ''' <summary>
            ''' The empty body still runs the base parameterless constructor; in this code only
            ''' Clone calls it.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The bare instance is created here so the clone keeps the derived type, and InitClone
            ''' then completes it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DOVEST09Table())
            End Function

            ''' <summary>
            ''' The tests run top to bottom and the first match wins. Nothing gives a root view,
            ''' each of the four known parent types goes to its own constructor with parentRelation,
            ''' and any other row falls back to the base CreateView. For example, a
            ''' DOVEView.DOVETable.DOVERow parent fails the first two tests and takes the third
            ''' branch.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New DOVEST09View(Me)
                ElseIf TypeOf (parentRow) Is DOVEView.DOVERowView Then
                    Return New DOVEST09View(CType(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is DOVEView.DOVETable.DOVERow Then
                    Return New DOVEST09View(CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf (parentRow) Is DOVEST09RowView Then
                    Return New DOVEST09View(CType(parentRow, DOVEST09RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is DOVEST09Row Then
                    Return New DOVEST09View(CType(parentRow, DOVEST09Table.DOVEST09Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Each new row passes through InitRow before it is returned; RowType below names the
            ''' same class.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New DOVEST09Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DOVEST09Row)
                End Get
            End Property

            Public Class DOVEST09Row
                Inherits BaseTypes.P6.DOVE.DOVEST09View.DOVEST09Table.DOVEST09Row

                Public Sub New(ByVal table As DOVEST09Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row view bound to its container view; the view's NewRow(innerRow) creates it with the
        ''' matching table row.
        ''' </summary>
        Public Class DOVEST09RowView
            Inherits BaseTypes.P6.DOVE.DOVEST09View.DOVEST09RowView

            Public Sub New(ByVal container As DOVEST09View, ByVal innerRow As DOVEST09Table.DOVEST09Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
End Namespace
