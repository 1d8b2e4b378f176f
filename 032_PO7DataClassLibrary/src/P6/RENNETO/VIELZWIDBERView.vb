' Provides the typed VIELZWIDBER view, table, row and row-view classes under RENNETO, and each
' constructor only forwards to the generated base types. Views come from the table's CreateView,
' which chooses a constructor by the parent row's runtime type. Rows come from NewRow, and the
' view then wraps each of them in a VIELZWIDBERRowView. The two RowType properties name the row
' class on the table side and on the view side.
Option Strict On
Imports ObroFen.Globale_Konstanten
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections

Namespace P6.RENNETO
    Public Class VIELZWIDBERView
        Inherits BaseTypes.P6.RENNETO.VIELZWIDBERView


        ''' <summary>
        ''' Builds a view over the table itself, with no parent row or relation.
        ''' </summary>
        Public Sub New(ByVal mt As VIELZWIDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Binds the view to a RENNETO parent given as a row view; the next constructor takes the
        ''' raw RENNETO row.
        ''' </summary>
        Public Sub New(ByVal parentRow As RENNETOView.RENNETORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RENNETOView.RENNETOTable.RENNETORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Also accepts a VIELZWIDBER row view or row as parent, for a relation of the table to
        ''' itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As VIELZWIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As VIELZWIDBERTable.VIELZWIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner row as a VIELZWIDBERRowView; the cast throws if the inner row is of
        ''' another class.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New VIELZWIDBERRowView(Me, CType(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
        End Function

        ''' <summary>
        ''' Matches the class NewRow returns for each inner row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(VIELZWIDBERRowView)
            End Get
        End Property

        Public Class VIELZWIDBERTable
            Inherits BaseTypes.P6.RENNETO.VIELZWIDBERView.VIELZWIDBERTable

            ''' <summary>
            ''' Used only by Clone here to make an empty instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New()

            End Sub

            Public Sub New(ByVal parentTable As RENNETOView.RENNETOTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Passing a new VIELZWIDBERTable to InitClone keeps the derived class in the copy.
                Return InitClone(New VIELZWIDBERTable)
            End Function


            ''' <summary>
            ''' Parent of Nothing gives an unparented view; the four known parent types each get
            ''' their own constructor; anything else goes to the base class.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New VIELZWIDBERView(Me)
                ElseIf TypeOf parentRow Is RENNETOView.RENNETORowView Then
                    Return New VIELZWIDBERView(CType(parentRow, RENNETOView.RENNETORowView), parentRelation)
                ElseIf TypeOf parentRow Is RENNETOView.RENNETOTable.RENNETORow Then
                    Return New VIELZWIDBERView(CType(parentRow, RENNETOView.RENNETOTable.RENNETORow), parentRelation)
                ElseIf TypeOf parentRow Is VIELZWIDBERRowView Then
                    Return New VIELZWIDBERView(CType(parentRow, VIELZWIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is VIELZWIDBERTable.VIELZWIDBERRow Then
                    Return New VIELZWIDBERView(CType(parentRow, VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function


            ''' <summary>
            ''' Wraps construction of the typed row in InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New VIELZWIDBERRow(Me))
            End Function


            ''' <summary>
            ''' Names VIELZWIDBERRow as the class this table creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(VIELZWIDBERRow)
                End Get
            End Property


#Region "Typed row definition"
            ''' <summary>
            ''' Typed row that VIELZWIDBERRowView wraps.
            ''' </summary>
            Public Class VIELZWIDBERRow
                Inherits BaseTypes.P6.RENNETO.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow

                Public Sub New(ByVal table As VIELZWIDBERTable)
                    MyBase.New(table)

                End Sub
            End Class
#End Region
        End Class


        ''' <summary>
        ''' Joins a VIELZWIDBERView container with one inner VIELZWIDBERRow.
        ''' </summary>
        Public Class VIELZWIDBERRowView
            Inherits BaseTypes.P6.RENNETO.VIELZWIDBERView.VIELZWIDBERRowView

            Public Sub New(ByVal container As VIELZWIDBERView, ByVal innerRow As VIELZWIDBERTable.VIELZWIDBERRow)
                MyBase.New(container, innerRow)

            End Sub
        End Class


    End Class
End Namespace
