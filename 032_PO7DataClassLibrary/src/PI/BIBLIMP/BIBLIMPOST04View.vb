' Gives the BIBLIMPOST04 entity concrete view, table, row and row-view classes, so that every
' object the data model builds for it is one of the classes declared here. A BIBLIMPOTable is the
' only parent the table accepts, and the table creates one child table of its own, a TXTIDTable.
' When a view is requested, the table's CreateView checks the runtime type of the parent row and
' calls the matching view constructor. The view's NewRow then wraps each inner table row in a
' BIBLIMPOST04RowView. The RowType properties on the view and the table name the same classes the
' two NewRow methods create, so each pair must change together.
Namespace PI.BIBLIMP
#Region " BIBLIMPOST04View "
''' <summary>
''' BIBLIMPOST04 View Class
''' </summary>
''' <remarks></remarks>
Public Class BIBLIMPOST04View
    Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST04View

    ' /// CONSTRUCTORS

#Region " Constructors "

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    ''' <param name="mt"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal mt As BIBLIMPOST04Table)
        ' Builds a view over the whole table with no parent row; CreateView takes this path when
        ' the parent row is Nothing.
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' Builds a child view limited to one BIBLIMPO parent row view and the relation that links
        ' it to this entity.
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ObroFen.Data.ModelRelation)
        ' Same as the overload above, but takes a raw BIBLIMPORow straight from the parent table.
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As BIBLIMPOST04View.BIBLIMPOST04RowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' Accepts a row of this same entity as the parent, so the view can also be opened under
        ' one of its own rows.
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As BIBLIMPOST04View.BIBLIMPOST04Table.BIBLIMPOST04Row, ByVal relation As ObroFen.Data.ModelRelation)
        ' Raw-row form of the self-parent overload above.
        MyBase.New(parentRow, relation)
    End Sub

#End Region
    ' /// PROPERTIES

#Region " Properties "

    ''' <summary>
    ''' IsGUICompatible
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' This is a constant, so every view of this entity reports itself as GUI compatible,
            ' whatever rows it holds.
            Return True
        End Get
    End Property

#End Region
    ' /// PUBLIC METHODS

#Region " Public Methods "

    ''' <summary>
    ''' NewRow 
    ''' </summary>
    ''' <param name="innerRow"></param>
    ''' <returns>The strongly typed row.</returns>
    ''' <remarks></remarks>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' The CType requires innerRow to be a BIBLIMPOST04Row or a subclass of it; any other row
        ' type throws InvalidCastException here, and Nothing is passed on as Nothing.
        Return New BIBLIMPOST04RowView(Me, CType(innerRow, BIBLIMPOST04Table.BIBLIMPOST04Row))
    End Function ' NewRow


    ''' <summary>
    ''' Row type
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Must name the class NewRow actually builds, so that checks against RowType match the
            ' rows this view returns.
            Return GetType(BIBLIMPOST04RowView)
        End Get
    End Property 'RowType'

#End Region
    ' /// INNER CLASSES
#Region " Table "

    Public Class BIBLIMPOST04Table
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST04View.BIBLIMPOST04Table

        ''' <summary>
        ''' Parameterless and protected so that Clone can create an empty instance without supplying
        ''' a parent table.
        ''' </summary>
        Protected Sub New()
        End Sub


        Public Sub New(ByVal parentTable As BIBLIMPOView.BIBLIMPOTable)
            ' Only a BIBLIMPOTable is accepted as the parent, which fixes where this table sits in
            ' the table tree.
            MyBase.New(parentTable)
        End Sub 'New'

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The new instance comes from the protected constructor and so starts with no parent;
            ' InitClone receives it, and its result is returned as the clone.
            Return Me.InitClone(New BIBLIMPOST04Table())
        End Function 'Clone'

        ''' <summary>
        ''' Builds the single child table of this entity, passing this table to the child's
        ''' constructor.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            ' OST04 subtables
            Dim ost00Table As New PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST04View.TXTIDTable(Me)
        End Sub 'CreateChildTables'


        ''' <summary>
        ''' Used to associate the proper View with the given parentRow
        ''' </summary>
        ''' <param name="parentRelation"></param>
        ''' <param name="parentRow"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Picks a view constructor by the runtime type of parentRow. For example, a
            ' BIBLIMPORow fails the first two tests, matches the third, and gets a view bound to
            ' that row and parentRelation.
            Dim bloquemView As ObroFen.Data.ModelView
            ' With no parent row, parentRelation is not used and the view covers the whole table.
            If parentRow Is Nothing Then
                bloquemView = New BIBLIMPOST04View(Me)
            ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPORowView Then
                bloquemView = New BIBLIMPOST04View(CType(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then
                bloquemView = New BIBLIMPOST04View(CType(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOST04RowView Then
                bloquemView = New BIBLIMPOST04View(CType(parentRow, BIBLIMPOST04RowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOST04Table.BIBLIMPOST04Row Then
                bloquemView = New BIBLIMPOST04View(CType(parentRow, BIBLIMPOST04Table.BIBLIMPOST04Row), parentRelation)
            Else
                ' A parent row of any other type is handed to the base implementation.
                bloquemView = MyBase.CreateView(parentRelation, parentRow)

            End If
            Return bloquemView
        End Function 'CreateView'

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Creates the row bound to this table and runs it through InitRow before returning it.
            Return Me.InitRow(New BIBLIMPOST04Row(Me))
        End Function 'NewRow'


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Kept in step with NewRow, which creates BIBLIMPOST04Row.
                Return GetType(BIBLIMPOST04Row)
            End Get
        End Property

        Public Class BIBLIMPOST04Row
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST04View.BIBLIMPOST04Table.BIBLIMPOST04Row


            Public Sub New(ByVal table As BIBLIMPOST04Table)
                MyBase.New(table)
            End Sub
        End Class
    End Class 'BIBLIMPOST04Table'
#End Region
#Region " RowView "

    Public Class BIBLIMPOST04RowView
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST04View.BIBLIMPOST04RowView

        Public Sub New(ByVal container As BIBLIMPOST04View, ByVal innerRow As BIBLIMPOST04Table.BIBLIMPOST04Row)
            ' Links one inner row to the view that contains it; the view's NewRow is where these
            ' objects are made.
            MyBase.New(container, innerRow)
        End Sub


    End Class
#End Region

End Class
#End Region
End Namespace
