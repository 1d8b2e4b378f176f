' Defines the IDBER view with its table and row types on top of the generated base types, and
' marks the view as usable by the GUI. A table creates views through CreateView. CreateView picks
' a view constructor from the runtime type of the parent row, which can be a K021 row, a K021 row
' view, an IDBER row or an IDBER row view. With no parent row it builds a root view instead. The
' view wraps each inner table row in an IDBERRowView through NewRow, and RowType on the view and
' on the table reports the same classes that the two NewRow methods create.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace P6.K021

    Public Class IDBERView
        Inherits BaseTypes.P6.K021.IDBERView

        Public Sub New(ByVal mt As IDBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As IDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As IDBERTable.IDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' CType requires the inner row to be an IDBERTable.IDBERRow; any other row type raises
            ' InvalidCastException.
            Return New IDBERRowView(Me, CType(innerRow, IDBERTable.IDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(IDBERRowView)
            End Get
        End Property

        Public Class IDBERTable
            Inherits BaseTypes.P6.K021.IDBERView.IDBERTable

            ''' <summary>
            ''' The parameterless constructor lets Clone start from an empty table that has no
            ''' parent K021 table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As K021View.K021Table)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New IDBERTable())
            End Function

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                ' With no parent row, the view covers this table directly and the relation
                ' argument is not used.
                If parentRow Is Nothing Then
                    Return New IDBERView(Me)
                Else
                    ' The checks run in order, and TypeOf also matches derived types, so the first
                    ' type that fits picks the constructor.
                    If TypeOf (parentRow) Is K021View.K021RowView Then
                        Return New IDBERView(CType(parentRow, K021View.K021RowView), parentRelation)
                    ElseIf TypeOf (parentRow) Is K021View.K021Table.K021Row Then
                        Return New IDBERView(CType(parentRow, K021View.K021Table.K021Row), parentRelation)
                    ElseIf TypeOf (parentRow) Is IDBERRowView Then
                        Return New IDBERView(CType(parentRow, IDBERRowView), parentRelation)
                    ElseIf TypeOf (parentRow) Is IDBERTable.IDBERRow Then
                        Return New IDBERView(CType(parentRow, IDBERTable.IDBERRow), parentRelation)
                    End If

                End If

                ' This is reached only for a parent row of none of the four listed types, and the
                ' base class then decides.
                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New IDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(IDBERRow)
                End Get
            End Property

            Public Class IDBERRow
                Inherits BaseTypes.P6.K021.IDBERView.IDBERTable.IDBERRow

                Public Sub New(ByVal table As IDBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class IDBERRowView
            Inherits BaseTypes.P6.K021.IDBERView.IDBERRowView
            Public Sub New(ByVal container As IDBERView, ByVal innerRow As IDBERTable.IDBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

End Namespace
