' Concrete COMBOBOXDEF classes for the view, table, row and row view, sitting one level below
' BIBLIMPOST05. Only a BIBLIMPOST05Table can parent this table, and its CreateChildTables in turn
' builds the three COMBOBOXDEF_VALUEST00, 01 and 02 tables, each given this table as parent.
' CreateView accepts BIBLIMPOST05 rows or row views, or rows and row views of this entity, as the
' parent. The view's NewRow wraps each inner row in a COMBOBOXDEFRowView. The RowType properties
' name the same classes the NewRow methods create.
Namespace PI.BIBLIMP
#Region " COMBOBOXDEFView "
''' <summary>
''' COMBOBOXDEF View Class
''' </summary>
''' <remarks></remarks>
Public Class COMBOBOXDEFView
    Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEFView

    ' /// CONSTRUCTORS

#Region " Constructors "

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    ''' <param name="mt"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal mt As COMBOBOXDEFTable)
        ' Builds a view over the full COMBOBOXDEF table, with no parent row.
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As BIBLIMPOST05View.BIBLIMPOST05RowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' Builds a view limited to one BIBLIMPOST05 row view through the given relation.
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row, ByVal relation As ObroFen.Data.ModelRelation)
        ' Same as the overload above, but for a raw BIBLIMPOST05Row.
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' Lets a COMBOBOXDEF row view parent a view of its own entity.
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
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
            ' A fixed True, so every view of this entity reports itself as GUI compatible.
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
        ' innerRow must be a COMBOBOXDEFRow; CType throws InvalidCastException for any other row
        ' type, and Nothing goes through as Nothing.
        Return New COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function ' NewRow


    ''' <summary>
    ''' Row type
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Must name the row-view class that NewRow returns.
            Return GetType(COMBOBOXDEFRowView)
        End Get
    End Property 'RowType'

#End Region
    ' /// INNER CLASSES
#Region " Table "

    Public Class COMBOBOXDEFTable
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEFView.COMBOBOXDEFTable

        ''' <summary>
        ''' Protected and parameterless, for use only by Clone, which needs an instance with no
        ''' parent.
        ''' </summary>
        Protected Sub New()
        End Sub


        Public Sub New(ByVal parentTable As BIBLIMPOST05View.BIBLIMPOST05Table)
            ' The parent must be a BIBLIMPOST05Table; the BIBLIMPOST05 table's CreateChildTables
            ' is where that call is made.
            MyBase.New(parentTable)
        End Sub 'New'

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The parentless instance from the protected constructor is passed to InitClone, and
            ' what InitClone returns is the clone.
            Return Me.InitClone(New COMBOBOXDEFTable())
        End Function 'Clone'

        ''' <summary>
        ''' Creates the three value tables in turn; the constructor of each one takes a
        ''' COMBOBOXDEFTable, so this table becomes their parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            ' COMBOBOXDEF subtables
            Dim ost00Table As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
            ' COMBOBOXDEF subtables
            Dim ost01Table As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
            ' COMBOBOXDEF subtables
            Dim ost02Table As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)

        End Sub 'CreateChildTables'


        ''' <summary>
        ''' Used to associate the proper View with the given parentRow
        ''' </summary>
        ''' <param name="parentRelation"></param>
        ''' <param name="parentRow"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Chooses the view constructor by the runtime type of parentRow. For example, a
            ' COMBOBOXDEFRow fails the first three tests and matches the fourth, so it gets the
            ' raw-row self-parent view.
            Dim bloquemView As ObroFen.Data.ModelView
            ' No parent row means a view of the whole table, and parentRelation is not used.
            If parentRow Is Nothing Then
                bloquemView = New COMBOBOXDEFView(Me)
            ElseIf TypeOf parentRow Is BIBLIMPOST05View.BIBLIMPOST05RowView Then
                bloquemView = New COMBOBOXDEFView(CType(parentRow, BIBLIMPOST05View.BIBLIMPOST05RowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row Then
                bloquemView = New COMBOBOXDEFView(CType(parentRow, BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFRowView Then
                bloquemView = New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFTable.COMBOBOXDEFRow Then
                bloquemView = New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            Else
                ' Any other parent row type is passed to the base implementation.
                bloquemView = MyBase.CreateView(parentRelation, parentRow)

            End If
            Return bloquemView
        End Function 'CreateView'

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Creates the row against this table and passes it through InitRow.
            Return Me.InitRow(New COMBOBOXDEFRow(Me))
        End Function 'NewRow'


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Has to agree with the row class built by NewRow.
                Return GetType(COMBOBOXDEFRow)
            End Get
        End Property

        Public Class COMBOBOXDEFRow
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow


            Public Sub New(ByVal table As COMBOBOXDEFTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class 'COMBOBOXDEFTable'
#End Region
#Region " RowView "

    Public Class COMBOBOXDEFRowView
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.COMBOBOXDEFView.COMBOBOXDEFRowView

        Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFTable.COMBOBOXDEFRow)
            ' Links one COMBOBOXDEF inner row to its containing view; the view's NewRow creates
            ' these.
            MyBase.New(container, innerRow)
        End Sub


    End Class
#End Region

End Class
#End Region
End Namespace
