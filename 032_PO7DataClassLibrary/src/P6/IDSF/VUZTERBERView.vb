Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Language
Imports ObroFen.Logging


Namespace P6.IDSF

    ''' <summary>
    ''' GUI view over a VUZTERBERTable. The four parent-row constructors let it open under an IDSF
    ''' row or another VUZTERBER row, as either the row view or the inner table row.
    ''' </summary>
    Public Class VUZTERBERView
        Inherits BaseTypes.P6.IDSF.VUZTERBERView


#Region "Constructors"

        ''' <summary>
        ''' Creates a new VUZTERBERView and connects a table to this view.
        ''' </summary>
        ''' <param name="mt">The table that is shown through this instance.</param>
        Public Sub New(ByVal mt As VUZTERBERTable)
            ' Unfiltered view over the given table. CreateView takes this path when the parent row
            ' is null.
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
        Public Sub New(ByVal parentRow As VUZTERBERView.VUZTERBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As VUZTERBERView.VUZTERBERTable.VUZTERBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region


#Region "ModelView implementation"

        ''' <summary>
        ''' Always True, which marks this view as usable by the user interface.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException unless innerRow is a VUZTERBERRow, as
            ' produced by VUZTERBERTable.NewRow.
            Return New VUZTERBERRowView(Me, DirectCast(innerRow, VUZTERBERTable.VUZTERBERRow))
        End Function

        ''' <summary>
        ''' Has to name the type NewRow returns, so change both together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(VUZTERBERRowView)
            End Get
        End Property

#End Region

#Region "Embedded classes"

        Public Class VUZTERBERTable
            Inherits BaseTypes.P6.IDSF.VUZTERBERView.VUZTERBERTable

            ''' <summary>
            ''' Protected so that only Clone can construct a table with no parent table.
            ''' </summary>
            Protected Sub New()
                'not allowed
            End Sub

            Public Sub New(ByVal parentTable As IDSF.IDSFView.IDSFTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(VUZTERBERView.VUZTERBERTable.VUZTERBERRow)
                End Get
            End Property

            Public Overrides Function NewRow() As ModelRowBase
                ' The new row belongs to this table and goes through InitRow before it is
                ' returned.
                Return Me.InitRow(New VUZTERBERView.VUZTERBERTable.VUZTERBERRow(Me))
            End Function

            ''' <summary>
            ''' Clones table wothout data (structure only)
            ''' </summary>
            ''' <returns>Cloned table without data</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Structure-only copy. The fresh table has no parent and no rows, and InitClone
                ' copies the structure onto it.
                Return MyBase.InitClone(New VUZTERBERTable())

            End Function

            ''' <summary>
            ''' Dispatches on the runtime type of parentRow. A null parent row yields an unfiltered
            ''' view over this table, and unlisted types go to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New VUZTERBERView(Me)
                ElseIf TypeOf parentRow Is IDSF.IDSFView.IDSFRowView Then
                    Return New VUZTERBERView(DirectCast(parentRow, IDSF.IDSFView.IDSFRowView), parentRelation)
                ElseIf TypeOf parentRow Is IDSF.IDSFView.IDSFTable.IDSFRow Then
                    Return New VUZTERBERView(DirectCast(parentRow, IDSF.IDSFView.IDSFTable.IDSFRow), parentRelation)
                ElseIf TypeOf parentRow Is VUZTERBERView.VUZTERBERRowView Then
                    Return New VUZTERBERView(DirectCast(parentRow, VUZTERBERView.VUZTERBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is VUZTERBERView.VUZTERBERTable.VUZTERBERRow Then
                    Return New VUZTERBERView(DirectCast(parentRow, VUZTERBERView.VUZTERBERTable.VUZTERBERRow), parentRelation)
                Else
                    ' Catches every parent type not tested above, so a new parent type needs its
                    ' own branch ahead of this.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function


            Public Class VUZTERBERRow
                Inherits BaseTypes.P6.IDSF.VUZTERBERView.VUZTERBERTable.VUZTERBERRow

                Public Sub New(ByVal table As VUZTERBERView.VUZTERBERTable)
                    MyBase.New(table)
                End Sub


            End Class
        End Class

        ''' <summary>
        ''' Represents an instance of a row that is used in GUI.
        ''' </summary>
        Public Class VUZTERBERRowView
            Inherits BaseTypes.P6.IDSF.VUZTERBERView.VUZTERBERRowView

            ''' <summary>
            ''' Creates a new view row instance.
            ''' </summary>
            ''' <param name="container">The view instance.</param>
            ''' <param name="innerRow">The inner datarow instance.</param>
            Public Sub New(ByVal container As VUZTERBERView, ByVal innerRow As VUZTERBERView.VUZTERBERTable.VUZTERBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class

#End Region

    End Class

End Namespace
