' Specializes the AMTBETRAGBER view, table and row classes from BaseTypes so that every factory
' hook returns the classes declared here instead of the base ones. MAGETable creates an
' AMTBETRAGBERTable with itself as parent. That table's CreateView picks a view constructor from
' the runtime type of the parent row. The view's NewRow then wraps each inner AMTBETRAGBERRow in
' an AMTBETRAGBERRowView. Option Strict On forces every narrowing step to be an explicit CType,
' which throws InvalidCastException at run time on an incompatible row.
Option Strict On
Option Explicit On


Namespace P6.MAGE
    Public Class AMTBETRAGBERView
        Inherits BaseTypes.P6.MAGE.AMTBETRAGBERView

        ''' <summary>
        ''' Builds a view over the table itself, with no parent row; CreateView uses this form when
        ''' its parentRow argument is Nothing.
        ''' </summary>
        Sub New(ByVal mt As AMTBETRAGBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads let CreateView pass an already cast parent, so the
        ''' matching base constructor is chosen at compile time; each forwards row and relation
        ''' unchanged.
        ''' </summary>
        Sub New(ByVal parentRow As MAGEView.MAGERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As MAGEView.MAGETable.MAGERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As AMTBETRAGBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As AMTBETRAGBERTable.AMTBETRAGBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a row of the underlying table in this file's row view. The CType assumes an
        ''' AMTBETRAGBERRow; any other row type throws InvalidCastException, while Nothing is passed
        ''' on to the row view constructor as is.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AMTBETRAGBERRowView(Me, CType(innerRow, AMTBETRAGBERTable.AMTBETRAGBERRow))
        End Function

        ''' <summary>
        ''' Names the same class that NewRow builds, so code that inspects RowType sees the type it
        ''' actually receives.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AMTBETRAGBERRowView)
            End Get
        End Property

        Public Class AMTBETRAGBERTable
            Inherits BaseTypes.P6.MAGE.AMTBETRAGBERView.AMTBETRAGBERTable

            ''' <summary>
            ''' Protected and parameterless so Clone can make an empty instance without a parent
            ''' table before handing it to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As MAGEView.MAGETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Building a new AMTBETRAGBERTable here, rather than in the base, keeps clones on the
            ''' derived type together with these overrides.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AMTBETRAGBERTable())
            End Function

            ''' <summary>
            ''' Tests parentRow in a fixed order, and the first match wins. For example,
            ''' CreateView(rel, Nothing) returns a parentless view over this table, and a
            ''' MAGERowView gives a view tied to that MAGE row through rel. A row of any unlisted
            ''' type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AMTBETRAGBERView(Me)
                End If

                If TypeOf parentRow Is MAGEView.MAGERowView Then
                    Return New AMTBETRAGBERView(CType(parentRow, MAGEView.MAGERowView), parentRelation)
                End If

                If TypeOf parentRow Is MAGEView.MAGETable.MAGERow Then
                    Return New AMTBETRAGBERView(CType(parentRow, MAGEView.MAGETable.MAGERow), parentRelation)
                End If

                ' Rows of this same table are accepted as parents too, so a view can hang beneath
                ' one of its own rows through the relation.
                If TypeOf parentRow Is AMTBETRAGBERRowView Then
                    Return New AMTBETRAGBERView(CType(parentRow, AMTBETRAGBERRowView), parentRelation)
                End If

                If TypeOf parentRow Is AMTBETRAGBERView.AMTBETRAGBERTable.AMTBETRAGBERRow Then
                    Return New AMTBETRAGBERView(CType(parentRow, AMTBETRAGBERView.AMTBETRAGBERTable.AMTBETRAGBERRow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates the derived row and runs it through InitRow, so new rows match the type
            ''' RowType reports.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AMTBETRAGBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AMTBETRAGBERRow)
                End Get
            End Property

            Public Class AMTBETRAGBERRow
                Inherits BaseTypes.P6.MAGE.AMTBETRAGBERView.AMTBETRAGBERTable.AMTBETRAGBERRow

                Public Sub New(ByVal table As AMTBETRAGBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class AMTBETRAGBERRowView
            Inherits BaseTypes.P6.MAGE.AMTBETRAGBERView.AMTBETRAGBERRowView

            Public Sub New(ByVal container As AMTBETRAGBERView, ByVal innerRow As AMTBETRAGBERView.AMTBETRAGBERTable.AMTBETRAGBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
