' Provides the GUI-facing view, table and row classes for SUBITEMSIDBER data on top of the
' generated base types in PO7DataClassLibrary.BaseTypes. The table is created under an FNCO table.
' When it is asked for a view, it picks a view constructor from the runtime type of the parent
' row: no parent, an FNCO row or row view, or a SUBITEMSIDBER row or row view of its own kind. The
' view then wraps each inner SUBITEMSIDBERRow in a SUBITEMSIDBERRowView bound to itself.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel

Namespace GS.FNCO

    Public Class SUBITEMSIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.GS.FNCO.SUBITEMSIDBERView

#Region "Constructors"

        ''' <summary>
        ''' Builds a top-level view straight over a table with no parent row;
        ''' SUBITEMSIDBERTable.CreateView takes this path when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As SUBITEMSIDBERView.SUBITEMSIDBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As FNCOView.FNCORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FNCOView.FNCOTable.FNCORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepting a SUBITEMSIDBER row view or row as parent lets this view be nested beneath a
        ''' row of its own type, one level for each relation followed.
        ''' </summary>
        Public Sub New(ByVal parentRow As SUBITEMSIDBERView.SUBITEMSIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The CType throws InvalidCastException unless innerRow is a SUBITEMSIDBERRow, so only
        ''' rows made by SUBITEMSIDBERTable.NewRow, or of that type, may reach this wrapper.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New SUBITEMSIDBERRowView(Me, CType(innerRow, SUBITEMSIDBERTable.SUBITEMSIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type, one wrapping level above the SUBITEMSIDBERRow type that
        ''' SUBITEMSIDBERTable.RowType reports.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(SUBITEMSIDBERRowView)
            End Get
        End Property
#Region "Tables"
        Public Class SUBITEMSIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.GS.FNCO.SUBITEMSIDBERView.SUBITEMSIDBERTable

#Region "Constructors"

            ' Must be used only by Clone()
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As FNCOView.FNCOTable)
                MyBase.New(parentTable)
            End Sub

#End Region

            ''' <summary>
            ''' Starts from an empty table made by the protected constructor and lets InitClone fill
            ''' it, so the clone keeps this derived type rather than the base type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New SUBITEMSIDBERTable())
            End Function

            ''' <summary>
            ''' For example, a Nothing parent gives a view over this table, and an FNCORowView gives
            ''' a view tied to that row through parentRelation. Any other row type falls through to
            ''' the base implementation, so a new kind of parent needs its own branch and
            ''' constructor.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New SUBITEMSIDBERView(Me)
                ElseIf TypeOf parentRow Is FNCOView.FNCORowView Then
                    Return New SUBITEMSIDBERView(CType(parentRow, FNCOView.FNCORowView), parentRelation)
                ElseIf TypeOf parentRow Is FNCOView.FNCOTable.FNCORow Then
                    Return New SUBITEMSIDBERView(CType(parentRow, FNCOView.FNCOTable.FNCORow), parentRelation)
                ElseIf TypeOf parentRow Is SUBITEMSIDBERView.SUBITEMSIDBERRowView Then
                    Return New SUBITEMSIDBERView(CType(parentRow, SUBITEMSIDBERView.SUBITEMSIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow Then
                    Return New SUBITEMSIDBERView(CType(parentRow, SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates the derived row type, which the view's NewRow cast depends on, and hands it
            ''' to InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SUBITEMSIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SUBITEMSIDBERRow)
                End Get
            End Property

#Region "Rows"
            Public Class SUBITEMSIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.GS.FNCO.SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow

                Public Sub New(ByVal table As SUBITEMSIDBERTable)
                    MyBase.New(table)
                End Sub


            End Class 'SUBITEMSIDBERRow
#End Region

        End Class 'SUBITEMSIDBERTable
#End Region

#Region "Rows"
        Public Class SUBITEMSIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.GS.FNCO.SUBITEMSIDBERView.SUBITEMSIDBERRowView
            Public Sub New(ByVal container As SUBITEMSIDBERView, ByVal innerRow As SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class 'SUBITEMSIDBERRowView

#End Region

    End Class 'SUBITEMSIDBERView

End Namespace 'PO7DataClassLibrary.GS.FNCO
