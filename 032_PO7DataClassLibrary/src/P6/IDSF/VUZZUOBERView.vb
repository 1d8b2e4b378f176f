Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Language
Imports ObroFen.Logging


Namespace P6.IDSF

    ''' <summary>
    ''' GUI view over a VUZZUOBERTable. The parent-row constructors let it open under an IDSF row or
    ''' another VUZZUOBER row, in row-view or table-row form.
    ''' </summary>
    Public Class VUZZUOBERView
        Inherits BaseTypes.P6.IDSF.VUZZUOBERView


#Region "Constructors"

        ''' <summary>
        ''' Creates a new VUZZUOBERView and connects a table to this view.
        ''' </summary>
        ''' <param name="mt">The table that is shown through this instance.</param>
        Public Sub New(ByVal mt As VUZZUOBERTable)
            ' Unfiltered view over the given table, used by CreateView when no parent row exists.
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
        Public Sub New(ByVal parentRow As VUZZUOBERView.VUZZUOBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As VUZZUOBERView.VUZZUOBERTable.VUZZUOBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region


#Region "ModelView implementation"

        ''' <summary>
        ''' Always True, marking this view as usable by the user interface.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException unless innerRow is a VUZZUOBERRow from
            ' VUZZUOBERTable.NewRow.
            Return New VUZZUOBERRowView(Me, DirectCast(innerRow, VUZZUOBERTable.VUZZUOBERRow))
        End Function

        ''' <summary>
        ''' Must agree with the type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(VUZZUOBERRowView)
            End Get
        End Property

#End Region

#Region "Embedded classes"

        Public Class VUZZUOBERTable
            Inherits BaseTypes.P6.IDSF.VUZZUOBERView.VUZZUOBERTable

            ''' <summary>
            ''' Protected so that only Clone can make a table without a parent table.
            ''' </summary>
            Protected Sub New()
                'not allowed
            End Sub

            Public Sub New(ByVal parentTable As IDSF.IDSFView.IDSFTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(VUZZUOBERView.VUZZUOBERTable.VUZZUOBERRow)
                End Get
            End Property

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is owned by this table and initialised through InitRow before it is
                ' handed out.
                Return Me.InitRow(New VUZZUOBERView.VUZZUOBERTable.VUZZUOBERRow(Me))
            End Function

            ''' <summary>
            ''' Clones table wothout data (structure only)
            ''' </summary>
            ''' <returns>Cloned table without data</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Structure-only copy. The new table starts without a parent or rows, and
                ' InitClone copies the structure onto it.
                Return MyBase.InitClone(New VUZZUOBERTable())

            End Function

            ''' <summary>
            ''' Chooses the constructor by the runtime type of parentRow. Null gives an unfiltered
            ''' view over this table, and any other type goes to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New VUZZUOBERView(Me)
                ElseIf TypeOf parentRow Is IDSF.IDSFView.IDSFRowView Then
                    Return New VUZZUOBERView(DirectCast(parentRow, IDSF.IDSFView.IDSFRowView), parentRelation)
                ElseIf TypeOf parentRow Is IDSF.IDSFView.IDSFTable.IDSFRow Then
                    Return New VUZZUOBERView(DirectCast(parentRow, IDSF.IDSFView.IDSFTable.IDSFRow), parentRelation)
                ElseIf TypeOf parentRow Is VUZZUOBERView.VUZZUOBERRowView Then
                    Return New VUZZUOBERView(DirectCast(parentRow, VUZZUOBERView.VUZZUOBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is VUZZUOBERView.VUZZUOBERTable.VUZZUOBERRow Then
                    Return New VUZZUOBERView(DirectCast(parentRow, VUZZUOBERView.VUZZUOBERTable.VUZZUOBERRow), parentRelation)
                Else
                    ' Fallback for parent types not tested above, so a new parent type must be
                    ' added as a branch before this.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function


            Public Class VUZZUOBERRow
                Inherits BaseTypes.P6.IDSF.VUZZUOBERView.VUZZUOBERTable.VUZZUOBERRow

                Public Sub New(ByVal table As VUZZUOBERView.VUZZUOBERTable)
                    MyBase.New(table)
                End Sub


            End Class
        End Class

        ''' <summary>
        ''' Represents an instance of a row that is used in GUI.
        ''' </summary>
        Public Class VUZZUOBERRowView
            Inherits BaseTypes.P6.IDSF.VUZZUOBERView.VUZZUOBERRowView

            ''' <summary>
            ''' Creates a new view row instance.
            ''' </summary>
            ''' <param name="container">The view instance.</param>
            ''' <param name="innerRow">The inner datarow instance.</param>
            Public Sub New(ByVal container As VUZZUOBERView, ByVal innerRow As VUZZUOBERView.VUZZUOBERTable.VUZZUOBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class

#End Region

    End Class

End Namespace
