' Provides the GUI classes for UIDERLIDBER data beneath DOKU: a view, its table, the table's row
' and a row view, each deriving from the matching base-library type and forwarding to it. The
' table makes rows through NewRow and makes views through CreateView, which picks a view
' constructor by the runtime type of the parent row. The view then wraps each inner table row in a
' UIDERLIDBERRowView. Both RowType properties name the same classes that the two NewRow methods
' create.
#Region "Option / Imports"

Option Strict On
Option Explicit On
Option Infer Off


Imports ObroFen.Data.Specialized
#End Region


Namespace P6.DOKU

    Public Class UIDERLIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOKU.UIDERLIDBERView
#Region "Konstruktoren"

        ''' <summary>
        ''' Root view over the whole table, built by CreateView when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As UIDERLIDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' These four constructors take a DOKU row view, a DOKU row, or a row view or row of this
        ''' same table as the parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOKUView.DOKURowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DOKUView.DOKUTable.DOKURow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As UIDERLIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As UIDERLIDBERTable.UIDERLIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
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
        ''' Wraps each inner row from the base view in a row view bound to this view. CType throws
        ''' InvalidCastException unless the inner row is a UIDERLIDBERRow, which is the type
        ''' UIDERLIDBERTable.NewRow creates.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New UIDERLIDBERRowView(Me, CType(innerRow, UIDERLIDBERTable.UIDERLIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(UIDERLIDBERRowView)
            End Get
        End Property

        Public Class UIDERLIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOKU.UIDERLIDBERView.UIDERLIDBERTable

#Region "Konstruktoren"

            ''' <summary>
            ''' Protected and empty so that Clone can make a bare instance without a parent table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As DOKUView.DOKUTable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region "CloneTable()"

            ''' <summary>
            ''' InitClone fills the new instance, so the clone keeps this subclass's type instead of
            ''' the base table type.
            ''' </summary>
            Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New UIDERLIDBERTable())
            End Function

#End Region

#Region "CreateView()"

            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' A null parent gives a root view. Otherwise the first matching type decides the
                ' constructor: a DOKURowView parent, for example, takes the second branch and gets
                ' a view over parentRelation. Any other type falls through to the base
                ' implementation.
                If parentRow Is Nothing Then
                    Return New UIDERLIDBERView(Me)
                ElseIf TypeOf parentRow Is DOKU.DOKUView.DOKURowView Then
                    Return New UIDERLIDBERView(DirectCast(parentRow, DOKU.DOKUView.DOKURowView), parentRelation)
                ElseIf TypeOf parentRow Is DOKU.DOKUView.DOKUTable.DOKURow Then
                    Return New UIDERLIDBERView(DirectCast(parentRow, DOKU.DOKUView.DOKUTable.DOKURow), parentRelation)
                ElseIf TypeOf parentRow Is UIDERLIDBERRowView Then
                    Return New UIDERLIDBERView(DirectCast(parentRow, UIDERLIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is UIDERLIDBERTable.UIDERLIDBERRow Then
                    Return New UIDERLIDBERView(DirectCast(parentRow, UIDERLIDBERTable.UIDERLIDBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#End Region

#Region "NewRow()"
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New UIDERLIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(UIDERLIDBERRow)
                End Get
            End Property
            Public Class UIDERLIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.DOKU.UIDERLIDBERView.UIDERLIDBERTable.UIDERLIDBERRow

#Region "Konstruktor"

                Public Sub New(ByVal table As UIDERLIDBERTable)
                    MyBase.New(table)
                End Sub

#End Region

            End Class
#End Region

        End Class
        Public Class UIDERLIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOKU.UIDERLIDBERView.UIDERLIDBERRowView


            Public Sub New(container As UIDERLIDBERView, innerRow As UIDERLIDBERTable.UIDERLIDBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
#End Region

    End Class

End Namespace
