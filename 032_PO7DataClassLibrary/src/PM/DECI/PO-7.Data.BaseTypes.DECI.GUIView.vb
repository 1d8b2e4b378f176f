' Defines GUI-facing subclasses for three DECI sub-level models. Each model has a view, a table
' with a typed row, and a row view that wraps one table row. A table builds its child tables and
' creates typed rows through NewRow. In CreateView it picks a view constructor from the runtime
' type of the parent row. The view wraps each inner row in a matching row view, and both levels
' report the class they create through RowType. DECIST02ST01 sits below DECIST02, DECIST03 and
' DECIST04 sit below DECI, and each can also sit under a row of its own type.
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Attributes

Namespace PM.DECI

    ''' <summary>
    ''' View over a DECIST02ST01Table. It is either the root view of that table or a child view
    ''' bound to a parent row through a ModelRelation.
    ''' </summary>
    Public Class DECIST02ST01View
        Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST02ST01View

        'Erzeugung über die Table-Klasse 
        Public Sub New(ByVal mt As DECIST02ST01Table)
            ' Root form: the view covers the given table with no parent row. CreateView uses it
            ' when parentRow is Nothing.
            MyBase.New(mt)
        End Sub

        'Erzeugung als Kind relativ zur ParentRow
        Public Sub New(ByVal parentRow As DECIST02View.DECIST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
            ' Child form under a DECIST02 row view. Together with the next constructor, a child
            ' view can be built from either the row view or the underlying table row.
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DECIST02View.DECIST02Table.DECIST02Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Self-nesting: a DECIST02ST01 row view, or the raw row in the next constructor, can
        ''' itself parent a DECIST02ST01 view. These match the last two typed branches of
        ''' CreateView.
        ''' </summary>
        Public Sub New(parentRow As DECIST02ST01RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As DECIST02ST01Table.DECIST02ST01Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps the raw row handed in by the base class into a DECIST02ST01RowView bound to this
        ''' view. CType throws InvalidCastException if innerRow is a different row type. A Nothing
        ''' innerRow reaches the row-view constructor as Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New DECIST02ST01RowView(Me, CType(innerRow, DECIST02ST01Table.DECIST02ST01Row))

        End Function

        ''' <summary>
        ''' Must name the class that NewRow above creates, so a change to one needs the same change
        ''' to the other.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(DECIST02ST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table behind DECIST02ST01View. It is constructed under a DECIST02Table and creates one
        ''' child table of its own.
        ''' </summary>
        Public Class DECIST02ST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST02ST01View.DECIST02ST01Table

            ''' <summary>
            ''' Parameterless form used by Clone. It passes no parent table to the base.
            ''' </summary>
            Protected Sub New()
            End Sub

            'Erzeugung über die Table-Klasse 
            Public Sub New(ByVal parentTable As DECIST02View.DECIST02Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Creates a new instance of the ModelTable class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The bare instance is made here so the clone is of this derived class. Whatever
                ' InitClone returns is passed back unchanged.
                Return InitClone(New DECIST02ST01Table())
            End Function


            Protected Overrides Sub CreateChildTables()
                ' Builds the ANSWER child table with this table as its parent. The local is not
                ' read afterwards, so this method keeps no reference to the child.
                Dim childTable As Object
                childTable = New ANSWERTable(Me)

            End Sub

            ''' <summary>
            ''' Chooses a view constructor by testing parentRow in order. Nothing gives a root view
            ''' and ignores parentRelation. A DECIST02 row view or row gives a child view under it,
            ''' a DECIST02ST01 row view or row gives a self-nested view, and any other type goes to
            ''' the base. Example: a DECIST02RowView with relation R yields New
            ''' DECIST02ST01View(rowView, R).
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New DECIST02ST01View(Me)
                ElseIf TypeOf parentRow Is DECIST02View.DECIST02RowView Then
                    Return New DECIST02ST01View(DirectCast(parentRow, DECIST02View.DECIST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIST02View.DECIST02Table.DECIST02Row Then
                    Return New DECIST02ST01View(DirectCast(parentRow, DECIST02View.DECIST02Table.DECIST02Row), parentRelation)
                ElseIf TypeOf parentRow Is DECIST02ST01RowView Then
                    Return New DECIST02ST01View(DirectCast(parentRow, DECIST02ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIST02ST01Table.DECIST02ST01Row Then
                    Return New DECIST02ST01View(DirectCast(parentRow, DECIST02ST01Table.DECIST02ST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The row is constructed here so it has the derived type that RowType reports.
                ' InitRow's result is what callers receive.
                Return InitRow(New DECIST02ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(DECIST02ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Typed row of DECIST02ST01Table. Its constructor only accepts the derived table,
            ''' which ties each row to that class.
            ''' </summary>
            Public Class DECIST02ST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST02ST01View.DECIST02ST01Table.DECIST02ST01Row
                'Erzeugung einer Row relativ zur Table 
                Public Sub New(ByVal table As DECIST02ST01Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row view produced by the view's NewRow. It pairs the containing view with one inner
        ''' DECIST02ST01Row.
        ''' </summary>
        Public Class DECIST02ST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST02ST01View.DECIST02ST01RowView

            Public Sub New(ByVal container As DECIST02ST01View, ByVal innerRow As DECIST02ST01Table.DECIST02ST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class


    ''' <summary>
    ''' View over a DECIST03Table, built the same way as DECIST02ST01View but parented by DECI rows
    ''' instead of DECIST02 rows.
    ''' </summary>
    Public Class DECIST03View
        Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST03View

        'Erzeugung über die Table-Klasse 
        Public Sub New(ByVal mt As DECIST03Table)
            MyBase.New(mt)
        End Sub

        'Erzeugung als Kind relativ zur ParentRow
        Public Sub New(ByVal parentRow As DECIView.DECIRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DECIView.DECITable.DECIRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Self-nesting under a DECIST03 row view or raw row, as chosen by the last typed branches
        ''' of DECIST03Table.CreateView.
        ''' </summary>
        Public Sub New(parentRow As DECIST03View.DECIST03RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As DECIST03View.DECIST03Table.DECIST03Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Casts the base row to DECIST03Row and wraps it. Any other row type raises
            ' InvalidCastException here.
            Return New DECIST03RowView(Me, CType(innerRow, DECIST03Table.DECIST03Row))
        End Function

        ''' <summary>
        ''' Kept in step with NewRow above: both refer to DECIST03RowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(DECIST03RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table behind DECIST03View. It is constructed under a DECITable and owns a TEXTID child
        ''' table.
        ''' </summary>
        Public Class DECIST03Table
            Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST03View.DECIST03Table

            Protected Sub New()
            End Sub

            'Erzeugung über die Table-Klasse 
            Public Sub New(ByVal parentTable As DECIView.DECITable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Creates a new instance of the ModelTable class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Builds the clone on the derived class through the protected parameterless
                ' constructor and returns InitClone's result.
                Return InitClone(New DECIST03Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                Dim childTable As Object
                ' The TEXTID table receives this table as parent. Only its construction matters
                ' here, because the local is dropped when the method ends.
                childTable = New TEXTIDTable(Me)
            End Sub

            ''' <summary>
            ''' Checks parentRow in this order: Nothing, DECIRowView, DECIRow, DECIST03RowView,
            ''' DECIST03Row, and otherwise the base. Example: a DECIRow with relation R yields New
            ''' DECIST03View(row, R). A null parentRow yields a root view and R is not used.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New DECIST03View(Me)
                ElseIf TypeOf parentRow Is DECIView.DECIRowView Then
                    Return New DECIST03View(DirectCast(parentRow, DECIView.DECIRowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIView.DECITable.DECIRow Then
                    Return New DECIST03View(DirectCast(parentRow, DECIView.DECITable.DECIRow), parentRelation)
                ElseIf TypeOf parentRow Is DECIST03View.DECIST03RowView Then
                    Return New DECIST03View(DirectCast(parentRow, DECIST03View.DECIST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIST03View.DECIST03Table.DECIST03Row Then
                    Return New DECIST03View(DirectCast(parentRow, DECIST03View.DECIST03Table.DECIST03Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Constructs the typed row so it matches RowType, then returns what InitRow gives
                ' back.
                Return InitRow(New DECIST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(DECIST03Row)
                End Get
            End Property

            Public Class DECIST03Row
                Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST03View.DECIST03Table.DECIST03Row
                'Erzeugung einer Row relativ zur Table 
                Public Sub New(ByVal table As DECIST03Table)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class DECIST03RowView
            Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST03View.DECIST03RowView

            ''' <summary>
            ''' Row view for one DECIST03Row inside a DECIST03View, created only through the view's
            ''' NewRow in this code.
            ''' </summary>
            Public Sub New(ByVal container As DECIST03View, ByVal innerRow As DECIST03View.DECIST03Table.DECIST03Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class


    ''' <summary>
    ''' View over a DECIST04Table. Like DECIST03View, it is parented by DECI rows or by rows of its
    ''' own type.
    ''' </summary>
    Public Class DECIST04View
        Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST04View

        'Erzeugung über die Table-Klasse 
        Public Sub New(ByVal mt As DECIST04Table)
            MyBase.New(mt)
        End Sub

        'Erzeugung als Kind relativ zur ParentRow
        Public Sub New(ByVal parentRow As DECIView.DECIRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DECIView.DECITable.DECIRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Self-nesting forms: a DECIST04 row view, or the raw DECIST04Row in the next constructor,
        ''' may parent this view.
        ''' </summary>
        Public Sub New(ByVal parentRow As DECIST04View.DECIST04RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DECIST04View.DECIST04Table.DECIST04Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Wraps the base row in a DECIST04RowView bound to this view. The cast fails with
            ' InvalidCastException for any row that is not a DECIST04Row.
            Return New DECIST04RowView(Me, CType(innerRow, DECIST04Table.DECIST04Row))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(DECIST04RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table behind DECIST04View. It is constructed under a DECITable and creates two child
        ''' tables.
        ''' </summary>
        Public Class DECIST04Table
            Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST04View.DECIST04Table

            Protected Sub New()
            End Sub

            'Erzeugung über die Table-Klasse 
            Public Sub New(ByVal parentTable As DECIView.DECITable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Creates a new instance of the ModelTable class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Creates the derived instance for InitClone and returns InitClone's result.
                Return InitClone(New DECIST04Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                Dim childTable As Object
                ' Two child tables, SIGNERADRSFUNCTION and SIGNERADRSID, are both parented to this
                ' table. The second assignment replaces the first in the local, which is never
                ' read.
                childTable = New SIGNERADRSFUNCTIONTable(Me)
                childTable = New SIGNERADRSIDTable(Me)
            End Sub

            ''' <summary>
            ''' Dispatches on parentRow's runtime type. Example: a DECIST04Row with relation R takes
            ''' the fourth typed branch and yields a view nested under that row. An unrelated row
            ''' type falls through to MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New DECIST04View(Me)
                ElseIf TypeOf parentRow Is DECIView.DECIRowView Then
                    Return New DECIST04View(DirectCast(parentRow, DECIView.DECIRowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIView.DECITable.DECIRow Then
                    Return New DECIST04View(DirectCast(parentRow, DECIView.DECITable.DECIRow), parentRelation)
                ElseIf TypeOf parentRow Is DECIST04View.DECIST04RowView Then
                    Return New DECIST04View(DirectCast(parentRow, DECIST04View.DECIST04RowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIST04View.DECIST04Table.DECIST04Row Then
                    Return New DECIST04View(DirectCast(parentRow, DECIST04View.DECIST04Table.DECIST04Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The typed row is built here so its class agrees with RowType. InitRow's result
                ' is returned.
                Return InitRow(New DECIST04Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(DECIST04Row)
                End Get
            End Property

            Public Class DECIST04Row
                Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST04View.DECIST04Table.DECIST04Row
                'Erzeugung einer Row relativ zur Table 
                Public Sub New(ByVal table As DECIST04Table)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class DECIST04RowView
            Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST04View.DECIST04RowView

            ''' <summary>
            ''' Row view pairing a DECIST04View with one inner DECIST04Row, created by the view's
            ''' NewRow.
            ''' </summary>
            Public Sub New(ByVal container As DECIST04View, ByVal innerRow As DECIST04View.DECIST04Table.DECIST04Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class

End Namespace
