' Supplies GUI-capable subclasses for the ST01 child table nested under the SEND table: the view,
' the table, its row type and the row view. SENDTable creates this table in its CreateChildTables.
' This table's CreateView then chooses a view constructor by the parent row's runtime type, and
' the view's NewRow wraps each SENDST01Row in a SENDST01RowView. The classes add no data of their
' own; they only decide which concrete type gets created.
Namespace P6.SEND

    Public Class SENDST01View
        Inherits BaseTypes.P6.SEND.SENDST01View

        ''' <summary>
        ''' Parentless view over a table; CreateView uses it when parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As SENDST01Table)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' The four parent-row constructors cover a SEND row view, a SEND row, and this table's own
        ''' row view and row; CreateView selects exactly one of them for each parent type it
        ''' recognises.
        ''' </summary>
        Public Sub New(parentRow As SENDView.SENDRowView,
                       relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As SENDView.SENDTable.SENDRow,
                       relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As SENDST01RowView, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As SENDST01Table.SENDST01Row, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException unless innerRow is a SENDST01Row, the type this
        ''' table's NewRow creates.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New SENDST01RowView(Me, CType(innerRow, SENDST01Table.SENDST01Row))

        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(SENDST01RowView)
            End Get
        End Property


        Public Class SENDST01Table
            Inherits BaseTypes.P6.SEND.SENDST01View.SENDST01Table

            ''' <summary>
            ''' Used by Clone to obtain a fresh instance for InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(parentTable As SENDView.SENDTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                Dim mt As SENDST01View.SENDST01Table = New SENDST01View.SENDST01Table
                Return Me.InitClone(mt)
            End Function

            ''' <summary>
            ''' Both child tables are base types, each built with this table as parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim gROUPIDTable As New PO7DataClassLibrary.BaseTypes.P6.SEND.SENDST01View.GROUPIDTable(Me)

                Dim iDTable As New PO7DataClassLibrary.BaseTypes.P6.SEND.SENDST01View.IDTable(Me)

            End Sub
            ''' <summary>
            ''' The first match wins, in this order: Nothing, then SEND row view, SEND row, own row
            ''' view, own row; anything else goes to the base implementation. For example, a row
            ''' view made by SENDView.NewRow is a SENDRowView and takes the second branch.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As Data.ModelRelation,
                                          parentRow As Data.ModelRowBase) As Data.ModelView
                If parentRow Is Nothing Then
                    Return New SENDST01View(Me)
                End If
                If TypeOf (parentRow) Is SENDView.SENDRowView Then
                    Return New SENDST01View(CType(parentRow, SENDView.SENDRowView), parentRelation)
                End If
                If TypeOf (parentRow) Is SENDView.SENDTable.SENDRow Then
                    Return New SENDST01View(CType(parentRow, SENDView.SENDTable.SENDRow), parentRelation)
                End If
                If TypeOf (parentRow) Is SENDST01RowView Then
                    Return New SENDST01View(CType(parentRow, SENDST01RowView), parentRelation)
                End If
                If TypeOf (parentRow) Is SENDST01Table.SENDST01Row Then
                    Return New SENDST01View(CType(parentRow, SENDST01Table.SENDST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

            ''' <summary>
            ''' Creates the derived row type so that the view's NewRow cast holds, and runs it
            ''' through InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New SENDST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(SENDST01Row)
                End Get
            End Property
            Public Class SENDST01Row
                Inherits BaseTypes.P6.SEND.SENDST01View.SENDST01Table.SENDST01Row

                Public Sub New(table As SENDST01Table)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class SENDST01RowView
            Inherits BaseTypes.P6.SEND.SENDST01View.SENDST01RowView
            Public Sub New(container As SENDST01View, innerRow As SENDST01Table.SENDST01Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class

End Namespace
