' Defines the concrete B003 view, table, row and row-view classes, plus a VGARTBERView hierarchy
' beneath them. B003Document creates a B003View, which creates a B003Table; that table's
' CreateChildTables then constructs the VGARTBER, USERDATAENIDBER and USERDATZUIDBER tables with
' itself as parent. Tables make rows in NewRow, and views wrap each inner row in a matching row
' view, so each table's row type, its RowType and its view's NewRow must name corresponding
' classes. VGARTBERTable.CreateView picks a view constructor from the parent row's runtime type,
' so VGARTBER views can sit under a B003 row or under another VGARTBER row.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace P6.B003
    Public Class B003View
        Inherits PO7DataClassLibrary.BaseTypes.P6.B003.B003View


        Public Sub New(ByVal document As B003Document)
            ' Each call builds a new B003Table for the document, so two views created this way do
            ' not share a table.
            Me.New(New B003Table(document))
        End Sub

        Public Sub New(ByVal mt As B003Table)
            MyBase.New(mt)

        End Sub
        Public Sub New(ByVal parentRow As B003RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As B003Table.B003Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' innerRow arrives as ModelRowBase and is narrowed implicitly to B003Table.B003Row for the
        ''' constructor. Any other row type throws InvalidCastException, so keep this in step with
        ''' RowType below.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New B003RowView(Me, innerRow)
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(B003RowView)
            End Get
        End Property

        '_______________________________________________________ B003Table ______________________________________________________
        '
        Public Class B003Table

            Inherits PO7DataClassLibrary.BaseTypes.P6.B003.B003View.B003Table

            ''' <summary>
            ''' This parameterless form serves Clone, which has no document to pass. Outside code
            ''' must use the document constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As B003Document)
                MyBase.New(document)
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Because the instance is created here as B003Table, what InitClone receives keeps
                ' this derived type rather than the base table type.
                Return InitClone(New B003Table)
            End Function
            Protected Overrides Sub CreateChildTables()
                ' Each child table is constructed with this table as its parentTable argument.
                ' VGARTBERTable therefore receives this B003Table through its B003Table
                ' constructor. To add a child table, add one such line.
                Dim dummy_VGARTBERView_VGARTBERTable As New VGARTBERView.VGARTBERTable(Me)
                Dim dummy_USERDATAENIDBERView_USERDATAENIDBERTable As New B003View.USERDATAENIDBERTable(Me)
                Dim dummy_USERDATZUIDBERView_USERDATZUIDBERTable As New B003View.USERDATZUIDBERTable(Me)
            End Sub
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, _
                                                    ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Returns a top-level view over this table whatever parentRelation or parentRow is
                ' passed. The child tables' CreateView differs: it chooses a constructor by parent
                ' type.
                Return New B003View(Me)
            End Function
            '
            ' Overwridden to return specific table row
            '
            Public Overrides Function NewRow() As ModelRowBase
                ' The B003Row built here is the type that RowType reports and that B003View.NewRow
                ' narrows to, so all three must change together.
                Return MyBase.InitRow(New B003Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(B003Row)
                End Get
            End Property
            '_______________________________________________________ B003Table ______________________________________________________
            '
            Public Class B003Row

                Inherits PO7DataClassLibrary.BaseTypes.P6.B003.B003View.B003Table.B003Row

                Public Sub New(ByVal table As B003View.B003Table) ' General constructor
                    MyBase.New(table)
                End Sub


            End Class
            '
        End Class

        '_____________________________________________________________ B003RowView  __________________________________________________
        '
        Public Class B003RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.B003.B003View.B003RowView

            ''' <summary>
            ''' innerRow is typed as B003Row, which is why B003View.NewRow narrows its ModelRowBase
            ''' argument before calling this.
            ''' </summary>
            Public Sub New(ByVal container As B003View, ByVal innerRow As B003Table.B003Row)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class
    ''' <summary>
    ''' Views over VGARTBERTable. Their constructors accept a parent from B003 or from VGARTBER
    ''' itself, given either as a row view or as a table row, together with its relation.
    ''' </summary>
    Public Class VGARTBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.B003.VGARTBERView

        Public Sub New(ByVal mt As VGARTBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As B003View.B003RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As B003View.B003Table.B003Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' These VGARTBER-parent overloads are what let CreateView build one VGARTBER view beneath
        ''' another VGARTBER row.
        ''' </summary>
        Public Sub New(ByVal parentRow As VGARTBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As VGARTBERTable.VGARTBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' As in B003View, innerRow must be a VGARTBERRow, or the implicit narrowing throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New VGARTBERRowView(Me, innerRow)
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VGARTBERRowView)
            End Get
        End Property

        '_______________________________________________________ VGARTBERTable ______________________________________________________
        '
        Public Class VGARTBERTable

            Inherits PO7DataClassLibrary.BaseTypes.P6.B003.VGARTBERView.VGARTBERTable

            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' B003Table.CreateChildTables calls this, passing itself as parentTable.
            ''' </summary>
            Public Sub New(ByVal parentTable As B003View.B003Table)
                MyBase.New(parentTable)
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VGARTBERTable)
            End Function

            ''' <summary>
            ''' Branches test the runtime type of parentRow from top to bottom. Each CType selects
            ''' the matching constructor overload, which a plain ModelRowBase argument could not
            ''' bind to. For example, a B003RowView takes the second branch and yields a view built
            ''' from that row view and parentRelation. Nothing yields a top-level view and ignores
            ''' parentRelation. Any row type not listed falls through to MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, _
                                                    ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New VGARTBERView(Me)
                ElseIf TypeOf parentRow Is B003View.B003RowView Then
                    Return New VGARTBERView(CType(parentRow, B003View.B003RowView), parentRelation)
                ElseIf TypeOf parentRow Is B003View.B003Table.B003Row Then
                    Return New VGARTBERView(CType(parentRow, B003View.B003Table.B003Row), parentRelation)

                ElseIf TypeOf parentRow Is VGARTBERView.VGARTBERRowView Then
                    Return New VGARTBERView(CType(parentRow, VGARTBERView.VGARTBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is VGARTBERView.VGARTBERTable.VGARTBERRow Then
                    Return New VGARTBERView(CType(parentRow, VGARTBERView.VGARTBERTable.VGARTBERRow), parentRelation)

                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            '
            ' Overwridden to return specific table row
            '
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New VGARTBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(VGARTBERRow)
                End Get
            End Property
            '_______________________________________________________ VGARTBERTable ______________________________________________________
            '
            Public Class VGARTBERRow

                Inherits PO7DataClassLibrary.BaseTypes.P6.B003.VGARTBERView.VGARTBERTable.VGARTBERRow

                Public Sub New(ByVal table As VGARTBERView.VGARTBERTable) ' General constructor
                    MyBase.New(table)
                End Sub


            End Class
            '
        End Class

        '_____________________________________________________________ VGARTBERRowView  __________________________________________________
        '
        Public Class VGARTBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.B003.VGARTBERView.VGARTBERRowView

            Public Sub New(ByVal container As VGARTBERView, ByVal innerRow As VGARTBERTable.VGARTBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class
End Namespace
