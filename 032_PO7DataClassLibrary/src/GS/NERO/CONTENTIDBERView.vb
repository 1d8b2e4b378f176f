' Typed layer for the CONTENTIDBER level of the NERO hierarchy, the child of NEROST01ST01. Its
' table is created under a NEROST01ST01Table, which does so in its CreateChildTables. CreateView
' turns a parent row into a typed view, and the view's NewRow wraps each inner CONTENTIDBERRow in
' a CONTENTIDBERRowView. Parent rows may belong to the NEROST01ST01 level or to this level itself,
' and each kind has its own constructor.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.GS.NERO

Namespace GS.NERO

    Public Class CONTENTIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.CONTENTIDBERView

        ''' <summary>
        ''' Each constructor upcasts its argument only to reach the base constructor overload for
        ''' that kind of source; an upcast cannot fail.
        ''' </summary>
        Public Sub New(mt As CONTENTIDBERView.CONTENTIDBERTable)
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.GS.NERO.CONTENTIDBERView.CONTENTIDBERTable))
        End Sub

        Public Sub New(parentRow As NEROST01ST01View.NEROST01ST01RowView, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST01View.NEROST01ST01RowView), relation)
        End Sub

        Public Sub New(parentRow As NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row), relation)
        End Sub

        Public Sub New(parentRow As CONTENTIDBERView.CONTENTIDBERRowView, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.CONTENTIDBERView.CONTENTIDBERRowView), relation)
        End Sub

        Public Sub New(parentRow As CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow, relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.GS.NERO.CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' The cast expects a CONTENTIDBERRow; any other row makes CType throw
            ' InvalidCastException.
            Return New CONTENTIDBERView.CONTENTIDBERRowView(Me, CType(innerRow, CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CONTENTIDBERView.CONTENTIDBERRowView)
            End Get
        End Property


        Public Class CONTENTIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.CONTENTIDBERView.CONTENTIDBERTable

            ''' <summary>
            ''' Clone uses this to get an empty instance of this subclass without a parent table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As NEROST01ST01View.NEROST01ST01Table)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01ST01View.NEROST01ST01Table))
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Returning this subclass keeps the typed NewRow and CreateView on the copy;
                ' InitClone receives the blank instance and its result is returned.
                Return InitClone(New CONTENTIDBERView.CONTENTIDBERTable)
            End Function

            ''' <summary>
            ''' Tests run in order and the first match wins, with the row view checked before the
            ''' row at each level. Example: a NEROST01ST01Row taken directly from its table reaches
            ''' the third branch. A type not listed, including a base-class instance that is not one
            ''' of these subclasses, falls through to MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Nothing means there is no parent row, so the view is built from this table
                ' alone.
                If parentRow Is Nothing Then
                    Return New CONTENTIDBERView(Me)

                ElseIf TypeOf parentRow Is NEROST01ST01View.NEROST01ST01RowView Then
                    Return New CONTENTIDBERView(CType(parentRow, NEROST01ST01View.NEROST01ST01RowView), parentRelation)

                ElseIf TypeOf parentRow Is NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row Then
                    Return New CONTENTIDBERView(CType(parentRow, NEROST01ST01View.NEROST01ST01Table.NEROST01ST01Row), parentRelation)

                ElseIf TypeOf parentRow Is CONTENTIDBERView.CONTENTIDBERRowView Then
                    Return New CONTENTIDBERView(CType(parentRow, CONTENTIDBERView.CONTENTIDBERRowView), parentRelation)

                ElseIf TypeOf parentRow Is CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow Then
                    Return New CONTENTIDBERView(CType(parentRow, CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow), parentRelation)

                Else
                    Return MyBase.CreateView(parentRelation, parentRow)

                End If

            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is bound to this table at construction, then InitRow runs on it before
                ' it is returned.
                Return InitRow(New CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow)
                End Get
            End Property

            Public Class CONTENTIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow


                Public Sub New(table As CONTENTIDBERView.CONTENTIDBERTable)
                    MyBase.New(table)
                End Sub


            End Class

        End Class

        ''' <summary>
        ''' Paired with its inner row by the view's NewRow; its container is the CONTENTIDBERView
        ''' that made it.
        ''' </summary>
        Public Class CONTENTIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.CONTENTIDBERView.CONTENTIDBERRowView

            Public Sub New(container As CONTENTIDBERView, innerRow As CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class

    End Class

End Namespace
