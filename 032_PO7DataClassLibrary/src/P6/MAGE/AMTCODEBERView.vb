' Specializes the AMTCODEBER view, table and row classes from BaseTypes so that the factory hooks
' hand back the classes defined here. MAGETable constructs an AMTCODEBERTable with itself as
' parent. CreateView then chooses among five view constructors by the runtime type of the parent
' row. The view's NewRow wraps each inner AMTCODEBERRow in an AMTCODEBERRowView, and both RowType
' properties name those same classes. Under Option Strict On, every downcast is an explicit CType
' that throws InvalidCastException at run time when the row type does not fit.
Option Strict On
Option Explicit On


Namespace P6.MAGE
    Public Class AMTCODEBERView
        Inherits BaseTypes.P6.MAGE.AMTCODEBERView

        ''' <summary>
        ''' Creates a view over the whole table with no parent row; this is the constructor
        ''' CreateView picks when parentRow is Nothing.
        ''' </summary>
        Sub New(ByVal mt As AMTCODEBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Each parent-row overload exists so CreateView can pass a row already cast to its
        ''' concrete type; the row and relation go to the base constructor unchanged.
        ''' </summary>
        Sub New(ByVal parentRow As MAGEView.MAGERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As MAGEView.MAGETable.MAGERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As AMTCODEBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As AMTCODEBERTable.AMTCODEBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Turns an underlying row into this file's row view. The cast requires an AMTCODEBERRow
        ''' and throws InvalidCastException for any other row type, while Nothing is handed on as
        ''' is.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AMTCODEBERRowView(Me, CType(innerRow, AMTCODEBERTable.AMTCODEBERRow))
        End Function

        ''' <summary>
        ''' Must name the class NewRow creates, so that RowType agrees with the objects the view
        ''' actually yields.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AMTCODEBERRowView)
            End Get
        End Property

        Public Class AMTCODEBERTable
            Inherits BaseTypes.P6.MAGE.AMTCODEBERView.AMTCODEBERTable

            ''' <summary>
            ''' Kept protected and parameterless for Clone, which needs an empty, parentless
            ''' instance to pass to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As MAGEView.MAGETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Creating the derived table here means a clone keeps this class's CreateView and
            ''' NewRow overrides instead of the base behaviour.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AMTCODEBERTable())
            End Function

            ''' <summary>
            ''' The first matching type test decides the result. Tracing CreateView(rel,
            ''' someMAGERow) skips the Nothing and MAGERowView tests and returns a view built from
            ''' that MAGERow and rel. Parents of a type not listed go to MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AMTCODEBERView(Me)
                End If

                If TypeOf parentRow Is MAGEView.MAGERowView Then
                    Return New AMTCODEBERView(CType(parentRow, MAGEView.MAGERowView), parentRelation)
                End If

                If TypeOf parentRow Is MAGEView.MAGETable.MAGERow Then
                    Return New AMTCODEBERView(CType(parentRow, MAGEView.MAGETable.MAGERow), parentRelation)
                End If

                ' A row of this same table may also act as parent, which allows a view nested
                ' under one of its own rows.
                If TypeOf parentRow Is AMTCODEBERRowView Then
                    Return New AMTCODEBERView(CType(parentRow, AMTCODEBERRowView), parentRelation)
                End If

                If TypeOf parentRow Is AMTCODEBERView.AMTCODEBERTable.AMTCODEBERRow Then
                    Return New AMTCODEBERView(CType(parentRow, AMTCODEBERView.AMTCODEBERTable.AMTCODEBERRow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Builds the derived row and passes it through InitRow, so new rows are of the type
            ''' RowType reports.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AMTCODEBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AMTCODEBERRow)
                End Get
            End Property

            Public Class AMTCODEBERRow
                Inherits BaseTypes.P6.MAGE.AMTCODEBERView.AMTCODEBERTable.AMTCODEBERRow

                Public Sub New(ByVal table As AMTCODEBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class AMTCODEBERRowView
            Inherits BaseTypes.P6.MAGE.AMTCODEBERView.AMTCODEBERRowView

            Public Sub New(ByVal container As AMTCODEBERView, ByVal innerRow As AMTCODEBERView.AMTCODEBERTable.AMTCODEBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
