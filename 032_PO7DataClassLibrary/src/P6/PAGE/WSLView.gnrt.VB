Imports System
Imports ObroFen.Data
Imports ObroFen.Data.Filter
Imports ObroFen.Data.Specialized

' ReSharper disable RedundantNameQualifier

Namespace P6.PAGE
    Public Class WSLView
        Inherits BaseTypes.P6.PAGE.WSLView
        ' Don't run this on a server !

#Region "Constructors"

        Public Sub New(ByVal mt As WSLTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As PAGEView.PAGERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As PAGEView.PAGETable.PAGERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As WSLRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As WSLTable.WSLRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#Region "Row property"

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New WSLRowView(Me, CType(innerRow, WSLTable.WSLRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(WSLRowView)
            End Get
        End Property

#End Region

#Region "Table"

        Public Class WSLTable
            Inherits BaseTypes.P6.PAGE.WSLView.WSLTable

#Region "Constructors"

            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As PAGEView.PAGETable)
                MyBase.New(parentTable)
            End Sub

#End Region

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New WSLTable())
            End Function

#Region "Create view"

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    view = New WSLView(Me)
                Else
                    Dim pRow As PAGEView.PAGERowView = TryCast(parentRow, PAGEView.PAGERowView)
                    If pRow IsNot Nothing Then
                        view = New WSLView(pRow, parentRelation)
                    Else
                        Dim row As PAGEView.PAGETable.PAGERow = TryCast(parentRow, PAGEView.PAGETable.PAGERow)
                        If row IsNot Nothing Then
                            view = New WSLView(row, parentRelation)
                        Else
                            Dim rowView As WSLRowView = TryCast(parentRow, WSLRowView)
                            If rowView IsNot Nothing Then
                                view = New WSLView(rowView, parentRelation)
                            Else
                                Dim ro As WSLTable.WSLRow = TryCast(parentRow, WSLTable.WSLRow)
                                If ro IsNot Nothing Then
                                    view = New WSLView(ro, parentRelation)
                                Else
                                    view = MyBase.CreateView(parentRelation, parentRow)
                                End If
                            End If
                        End If
                    End If
                End If
                Return view
            End Function

#End Region

#Region "Rows"

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New WSLRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(WSLRow)
                End Get
            End Property

#End Region ' Rows

#Region "Rows"

            Public Class WSLRow
                Inherits BaseTypes.P6.PAGE.WSLView.WSLTable.WSLRow
                Public Sub New(ByVal table As WSLTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region ' Rows

        End Class

#End Region

#Region "Rowview"

        Public Class WSLRowView
            Inherits BaseTypes.P6.PAGE.WSLView.WSLRowView
            Public Sub New(ByVal container As WSLView, ByVal innerRow As WSLTable.WSLRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region ' Rowview
    End Class
End Namespace
