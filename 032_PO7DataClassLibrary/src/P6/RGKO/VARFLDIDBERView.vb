' Makes the VARFLDIDBER rows nested under RGKOTable available as tables, views and row views.
' VARFLDIDBERTable creates VARFLDIDBERRow objects and runs each through InitRow. A VARFLDIDBERView
' over the table turns each inner row into a VARFLDIDBERRowView in its protected NewRow. Views are
' obtained through VARFLDIDBERTable.CreateView, which reads the runtime type of the parent row to
' pick one of the five view constructors.
Imports System.ComponentModel

Imports ObroFen.Data

Namespace P6.RGKO

    Public Class VARFLDIDBERView
        Inherits BaseTypes.P6.RGKO.VARFLDIDBERView



        Public Sub New(ByVal mt As VARFLDIDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' These constructors forward the parent row and relation unchanged; there is one overload
        ''' per parent type that CreateView recognises.
        ''' </summary>
        Public Sub New(ByVal parentRow As RGKOView.RGKORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RGKOView.RGKOTable.RGKORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As VARFLDIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As VARFLDIDBERTable.VARFLDIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Reports True, as every view and document in this library does.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Expects inner rows of type VARFLDIDBERRow; CType throws InvalidCastException for any
        ''' other row type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New VARFLDIDBERRowView(Me, CType(innerRow, VARFLDIDBERTable.VARFLDIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VARFLDIDBERRowView)
            End Get
        End Property


        Public Class VARFLDIDBERTable
            Inherits BaseTypes.P6.RGKO.VARFLDIDBERView.VARFLDIDBERTable

            ''' <summary>
            ''' Only Clone uses this parentless constructor, passing the new instance to InitClone
            ''' and returning its result.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal parentTable As RGKOView.RGKOTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable

                Return Me.InitClone(New VARFLDIDBERTable())

            End Function



            ''' <summary>
            ''' Dispatch order matters only for the first match: Nothing gives a view over this
            ''' table itself. An RGKO row view or row, or a VARFLDIDBER row view or row, selects the
            ''' matching overload with parentRelation. Anything else falls back to
            ''' MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If (parentRow Is Nothing) Then
                    Return New VARFLDIDBERView(Me)
                ElseIf (TypeOf parentRow Is RGKOView.RGKORowView) Then
                    Return New VARFLDIDBERView(CType(parentRow, RGKOView.RGKORowView), parentRelation)
                ElseIf (TypeOf parentRow Is RGKOView.RGKOTable.RGKORow) Then
                    Return New VARFLDIDBERView(CType(parentRow, RGKOView.RGKOTable.RGKORow), parentRelation)
                ElseIf (TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERRowView) Then
                    Return New VARFLDIDBERView(CType(parentRow, VARFLDIDBERView.VARFLDIDBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow) Then
                    Return New VARFLDIDBERView(CType(parentRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' The row gets this table as its owner before InitRow runs, and RowType below must
            ''' stay VARFLDIDBERRow to match.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New VARFLDIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VARFLDIDBERRow)
                End Get
            End Property

            Public Class VARFLDIDBERRow
                Inherits BaseTypes.P6.RGKO.VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow

                Public Sub New(ByVal table As VARFLDIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class VARFLDIDBERRowView
            Inherits BaseTypes.P6.RGKO.VARFLDIDBERView.VARFLDIDBERRowView

            Public Sub New(ByVal container As VARFLDIDBERView, ByVal innerRow As VARFLDIDBERTable.VARFLDIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class


End Namespace
