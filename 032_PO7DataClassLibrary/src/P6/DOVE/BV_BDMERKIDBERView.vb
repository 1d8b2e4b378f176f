' Defines the GUI classes for BV_BDMERKIDBER data under DOVE: a view, its table, the table's row
' and a row view, each inheriting from the base-library type of the same name. DOVETable creates
' this table as a child, and its own CreateChildTables adds three base-library tables beneath it.
' NewRow on the table yields rows, and CreateView yields views whose constructor depends on the
' parent row's runtime type. The view wraps inner rows in BV_BDMERKIDBERRowView, matching what
' RowType reports.
#Region "Option / Imports"

Option Strict On
Option Explicit On
Option Infer Off


Imports ObroFen.Data.Specialized
#End Region


Namespace P6.DOVE
    Public Class BV_BDMERKIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_BDMERKIDBERView
#Region "Konstruktoren"

        ''' <summary>
        ''' Root view for the table, chosen when CreateView receives no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As BV_BDMERKIDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent-row constructors for a DOVE row view, a DOVE row, and a row view or row of this
        ''' table itself. Each passes the relation on to the base class.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_BDMERKIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_BDMERKIDBERTable.BV_BDMERKIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region

#Region "IsGUICompatible"
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
#End Region

#Region "NewRow()"
        ''' <summary>
        ''' Converts an inner row into this library's row view. CType raises InvalidCastException
        ''' when the row is not a BV_BDMERKIDBERRow, the class BV_BDMERKIDBERTable.NewRow builds.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_BDMERKIDBERRowView(Me, CType(innerRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_BDMERKIDBERRowView)
            End Get
        End Property

        Public Class BV_BDMERKIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_BDMERKIDBERView.BV_BDMERKIDBERTable

#Region "Konstruktoren"

            Protected Sub New()
            End Sub

            Public Sub New(parentTable As DOVEView.DOVETable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region "CloneTable()"

            ''' <summary>
            ''' The protected empty constructor supplies the instance, and InitClone populates it,
            ''' so the clone keeps this subclass's type.
            ''' </summary>
            Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_BDMERKIDBERTable())
            End Function

#End Region

#Region "CreateChildTables()"

            ''' <summary>
            ''' Create ChildTables
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' Each of the three tables receives this table as its parent. They are
                ' base-library classes, not GUI subclasses, and the local names are not read again
                ' in this method.
                Dim tableBDMERKIDBER As New PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_BDMERKIDBERView.BDMERKIDBERTable(Me)
                Dim tableBDMERKDTIDBER As New PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_BDMERKIDBERView.BDMERKDTIDBERTable(Me)
                Dim tableBDMERKPERSIDBER As New PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_BDMERKIDBERView.BDMERKPERSIDBERTable(Me)
            End Sub

#End Region

#Region "CreateView()"

            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    ' Null means a root view. Otherwise the branches test the parent's type in
                    ' order: a BV_BDMERKIDBERRowView parent, for instance, reaches the fourth
                    ' branch. Types not listed are handled by MyBase.CreateView.
                    Return New BV_BDMERKIDBERView(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_BDMERKIDBERRowView Then
                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_BDMERKIDBERTable.BV_BDMERKIDBERRow Then
                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#End Region

#Region "NewRow()"
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' InitRow prepares the row bound to this table before it is returned. Its class is
                ' the one RowType names.
                Return InitRow(New BV_BDMERKIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_BDMERKIDBERRow)
                End Get
            End Property
            Public Class BV_BDMERKIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow

#Region "Konstruktor"

                Public Sub New(ByVal table As BV_BDMERKIDBERTable)
                    MyBase.New(table)
                End Sub

#End Region

            End Class
#End Region

        End Class
        Public Class BV_BDMERKIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BV_BDMERKIDBERView.BV_BDMERKIDBERRowView

            Public Sub New(container As BV_BDMERKIDBERView, innerRow As BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
#End Region

    End Class

End Namespace
