' Concrete COMBOBOXDEF_VALUEST00 classes for the view, table, row and row view, placed beneath
' COMBOBOXDEF. The table's only public constructor takes a COMBOBOXDEFTable, and the COMBOBOXDEF
' table's CreateChildTables makes that call. No CreateChildTables override is defined here, so
' this table adds no child tables of its own. CreateView builds a view of the right kind for a
' COMBOBOXDEF parent row, a row of this entity or no parent at all. The view's NewRow wraps inner
' rows in COMBOBOXDEF_VALUEST00RowView. The RowType properties report those same classes.
Namespace PI.BIBLIMP
#Region " COMBOBOXDEF_VALUEST00View "
''' <summary>
''' COMBOBOXDEF_VALUEST00 View Class
''' </summary>
''' <remarks></remarks>
Public Class COMBOBOXDEF_VALUEST00View
    Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST00View

    ' /// CONSTRUCTORS

#Region " Constructors "

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    ''' <param name="mt"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
        ' Builds a view over the entire value table, with no parent row.
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' Builds a view restricted to one COMBOBOXDEF row view and the relation that joins the
        ' two.
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
        ' Same as the overload above, but for a raw COMBOBOXDEFRow.
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' Allows a row view of this entity to act as the parent of a view of the same entity.
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ObroFen.Data.ModelRelation)
        ' Raw-row form of the self-parent overload.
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
            ' Returns a constant True, whatever the view contains.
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
        ' CType demands a COMBOBOXDEF_VALUEST00Row: any other row type raises InvalidCastException
        ' here, while Nothing is passed on unchanged.
        Return New COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
    End Function ' NewRow


    ''' <summary>
    ''' Row type
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Must name the row-view class that NewRow actually builds.
            Return GetType(COMBOBOXDEF_VALUEST00RowView)
        End Get
    End Property 'RowType'

#End Region
    ' /// INNER CLASSES
#Region " Table "

    Public Class COMBOBOXDEF_VALUEST00Table
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table

        ''' <summary>
        ''' Protected and parameterless so that Clone can build an instance without a parent table.
        ''' </summary>
        Protected Sub New()
        End Sub


        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            ' A COMBOBOXDEFTable is the only accepted parent, which places this table directly
            ' under COMBOBOXDEF.
            MyBase.New(parentTable)
        End Sub 'New'

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Passes a fresh, parentless instance to InitClone and returns the result as the
            ' clone.
            Return Me.InitClone(New COMBOBOXDEF_VALUEST00Table())
        End Function 'Clone'

        ''' <summary>
        ''' Used to associate the proper View with the given parentRow
        ''' </summary>
        ''' <param name="parentRelation"></param>
        ''' <param name="parentRow"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Dispatches on the runtime type of parentRow, testing COMBOBOXDEF types first and
            ' then this entity's own types. For example, a COMBOBOXDEF_VALUEST00RowView fails the
            ' first two tests and gets the self-parent row-view constructor.
            Dim bloquemView As ObroFen.Data.ModelView
            ' Without a parent row, parentRelation is not used and the view spans the whole table.
            If parentRow Is Nothing Then
                bloquemView = New COMBOBOXDEF_VALUEST00View(Me)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                bloquemView = New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                bloquemView = New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00RowView Then
                bloquemView = New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00RowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                bloquemView = New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
            Else
                ' Parent rows of any other type fall through to the base implementation.
                bloquemView = MyBase.CreateView(parentRelation, parentRow)

            End If
            Return bloquemView
        End Function 'CreateView'

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Creates the row bound to this table; InitRow runs on it before it is returned.
            Return Me.InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
        End Function 'NewRow'


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Kept in step with the row class that NewRow creates.
                Return GetType(COMBOBOXDEF_VALUEST00Row)
            End Get
        End Property

        Public Class COMBOBOXDEF_VALUEST00Row
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row


            Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
                MyBase.New(table)
            End Sub
        End Class
    End Class 'COMBOBOXDEF_VALUEST00Table'
#End Region
#Region " RowView "

    Public Class COMBOBOXDEF_VALUEST00RowView
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView

        Public Sub New(ByVal container As COMBOBOXDEF_VALUEST00View, ByVal innerRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
            ' Ties one typed inner row to its containing view; the view's NewRow is what creates
            ' these.
            MyBase.New(container, innerRow)
        End Sub


    End Class
#End Region

End Class
#End Region
End Namespace
