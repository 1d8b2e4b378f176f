' Defines the concrete BIBLST09ST02 view, table, row and row-view types on top of their BaseTypes
' counterparts. The table sits under a BIBLST09View.BIBLST09Table parent and creates one BaseTypes
' FAMPRIOLANDTable child under itself. Its CreateView chooses a view constructor from the runtime
' type of the parent row. The view's NewRow then wraps each inner row in BIBLST09ST02RowView. That
' row view adds one read-only string, built by joining two inherited values.
Namespace PI.BIBL


    Public Class BIBLST09ST02View
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST09ST02View

        ''' <summary>
        ''' Constructor for a view without a parent row; CreateView uses it when parentRow is
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BIBLST09ST02View.BIBLST09ST02Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' These overloads let CreateView hand a strongly typed parent to the base constructor. The
        ''' parent can be a BIBLST09 row or row view, or a BIBLST09ST02 row or row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLST09View.BIBLST09RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST09View.BIBLST09Table.BIBLST09Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST09ST02View.BIBLST09ST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Casts the inner row to BIBLST09ST02Row and wraps it with Me as container; a row of any
        ''' other type makes the CType throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BIBLST09ST02RowView(Me, CType(innerRow, BIBLST09ST02Table.BIBLST09ST02Row))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BIBLST09ST02View.BIBLST09ST02RowView)
            End Get
        End Property

        Public Class BIBLST09ST02Table
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST09ST02View.BIBLST09ST02Table

            ''' <summary>
            ''' Protected, so only Clone and subclasses can build a table with no parent.
            ''' </summary>
            Protected Sub New()

            End Sub

            Public Sub New(ByVal parentTable As BIBLST09View.BIBLST09Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Builds a blank instance of this derived type for InitClone to fill, so clones keep
            ''' the derived type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BIBLST09ST02View.BIBLST09ST02Table)
            End Function

            ''' <summary>
            ''' The only child is the BaseTypes FAMPRIOLANDTable, attached by passing Me; the local
            ''' is not read again.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim FAMPRIOLANDTable As New PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST09ST02View.FAMPRIOLANDTable(Me)
            End Sub

            ''' <summary>
            ''' Branches are tried in order against the runtime type of parentRow. Nothing gives a
            ''' root view, and a type that matches none of the four branches goes to the base
            ''' CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BIBLST09ST02View(Me)
                ElseIf TypeOf parentRow Is BIBLST09View.BIBLST09RowView Then
                    Return New BIBLST09ST02View(CType(parentRow, BIBLST09View.BIBLST09RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST09View.BIBLST09Table.BIBLST09Row Then
                    Return New BIBLST09ST02View(CType(parentRow, BIBLST09View.BIBLST09Table.BIBLST09Row), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST09ST02View.BIBLST09ST02RowView Then
                    Return New BIBLST09ST02View(CType(parentRow, BIBLST09ST02View.BIBLST09ST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row Then
                    Return New BIBLST09ST02View(CType(parentRow, BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates the row with Me as its table and returns the result of the base InitRow, not
            ''' the bare new row.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return MyBase.InitRow(New BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row)
                End Get
            End Property

            Public Class BIBLST09ST02Row
                Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row

                Public Sub New(ByVal table As BIBLST09ST02View.BIBLST09ST02Table)
                    MyBase.New(table)

                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Row view over one BIBLST09ST02Row, held in a BIBLST09ST02View container.
        ''' </summary>
        Public Class BIBLST09ST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST09ST02View.BIBLST09ST02RowView


            Public Sub New(ByVal container As BIBLST09ST02View, ByVal innerRow As BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row)
                MyBase.New(container, innerRow)

            End Sub

            ''' <summary>
            ''' Joins FAMPRIOLAND_VALUEDB and BIBLST09ST02_FAMPRIONUMBER with &amp; and no
            ''' separator, so values AB and 123 give AB123. With &amp;, a Nothing operand adds
            ''' nothing, so the result is just the other part.
            ''' </summary>
            Public ReadOnly Property BIBLST09ST02_FAMPRIOLANDNUMBER As String
                Get
                    Return FAMPRIOLAND_VALUEDB & BIBLST09ST02_FAMPRIONUMBER
                End Get
            End Property

        End Class

    End Class

End Namespace
