Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Language
Imports ObroFen.Logging


Namespace P6.IDSF

    ''' <summary>
    ''' GUI view over a VERWIDBERTable. The four parent-row constructors let it open as a child of
    ''' an IDSF row, or of another VERWIDBER row, as either the row view or the inner table row.
    ''' </summary>
    Public Class VERWIDBERView
        Inherits BaseTypes.P6.IDSF.VERWIDBERView


#Region "Constructors"

        ''' <summary>
        ''' Creates a new VERWIDBERView and connects a table to this view.
        ''' </summary>
        ''' <param name="mt">The table that is shown through this instance.</param>
        Public Sub New(ByVal mt As VERWIDBERTable)
            ' Unfiltered view over the given table. CreateView uses this when no parent row is
            ' supplied.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Creates view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As IDSF.IDSFView.IDSFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Creates view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As IDSF.IDSFView.IDSFTable.IDSFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As VERWIDBERView.VERWIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As VERWIDBERView.VERWIDBERTable.VERWIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region


#Region "ModelView implementation"

        ''' <summary>
        ''' Always True, so this view is marked usable by the user interface.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException unless innerRow is a VERWIDBERRow, as built
            ' by VERWIDBERTable.NewRow.
            Return New VERWIDBERRowView(Me, DirectCast(innerRow, VERWIDBERTable.VERWIDBERRow))
        End Function

        ''' <summary>
        ''' Must name the type NewRow returns, so the two stay in step when either changes.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(VERWIDBERRowView)
            End Get
        End Property

#End Region

#Region "Embedded classes"

        Public Class VERWIDBERTable
            Inherits BaseTypes.P6.IDSF.VERWIDBERView.VERWIDBERTable

            ''' <summary>
            ''' Kept protected so that only Clone can build a table without a parent table.
            ''' </summary>
            Protected Sub New()
                'not allowed
            End Sub

            Public Sub New(ByVal parentTable As IDSF.IDSFView.IDSFTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(VERWIDBERView.VERWIDBERTable.VERWIDBERRow)
                End Get
            End Property

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is owned by this table and passes through InitRow before anyone sees it.
                Return Me.InitRow(New VERWIDBERView.VERWIDBERTable.VERWIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Clones table wothout data (structure only)
            ''' </summary>
            ''' <returns>Cloned table without data</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Structure-only copy. The new table has no parent table and no rows, and
                ' InitClone copies the structure onto it.
                Return MyBase.InitClone(New VERWIDBERTable())

            End Function

            ''' <summary>
            ''' Picks the constructor matching the runtime type of parentRow. A null parent row
            ''' gives an unfiltered view over this table, and a type not listed falls through to the
            ''' base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New VERWIDBERView(Me)
                ElseIf TypeOf parentRow Is IDSF.IDSFView.IDSFRowView Then
                    Return New VERWIDBERView(DirectCast(parentRow, IDSF.IDSFView.IDSFRowView), parentRelation)
                ElseIf TypeOf parentRow Is IDSF.IDSFView.IDSFTable.IDSFRow Then
                    Return New VERWIDBERView(DirectCast(parentRow, IDSF.IDSFView.IDSFTable.IDSFRow), parentRelation)
                ElseIf TypeOf parentRow Is VERWIDBERView.VERWIDBERRowView Then
                    Return New VERWIDBERView(DirectCast(parentRow, VERWIDBERView.VERWIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is VERWIDBERView.VERWIDBERTable.VERWIDBERRow Then
                    Return New VERWIDBERView(DirectCast(parentRow, VERWIDBERView.VERWIDBERTable.VERWIDBERRow), parentRelation)
                Else
                    ' Reached for any parent row type not tested above, so adding a new parent
                    ' type means adding a branch before this line.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function


            Public Class VERWIDBERRow
                Inherits BaseTypes.P6.IDSF.VERWIDBERView.VERWIDBERTable.VERWIDBERRow

                Public Sub New(ByVal table As VERWIDBERView.VERWIDBERTable)
                    MyBase.New(table)
                End Sub


            End Class
        End Class

        ''' <summary>
        ''' Represents an instance of a row that is used in GUI.
        ''' </summary>
        Public Class VERWIDBERRowView
            Inherits BaseTypes.P6.IDSF.VERWIDBERView.VERWIDBERRowView

            ''' <summary>
            ''' Creates a new view row instance.
            ''' </summary>
            ''' <param name="container">The view instance.</param>
            ''' <param name="innerRow">The inner datarow instance.</param>
            Public Sub New(ByVal container As VERWIDBERView, ByVal innerRow As VERWIDBERView.VERWIDBERTable.VERWIDBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class

#End Region

    End Class

End Namespace
