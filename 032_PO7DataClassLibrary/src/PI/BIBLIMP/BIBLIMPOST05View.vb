' Concrete BIBLIMPOST05 classes for the view, table, row and row view, built on the matching base
' types. Like its sibling entities, the table accepts only a BIBLIMPOTable as parent. Unlike them,
' it creates two child tables: a COMBOBOXDEFTable, whose constructor takes this table type, and a
' COMBOVARFIELDTable from the base-types namespace. This ties the combo-box definition tree under
' BIBLIMPOST05. CreateView matches the parent row's runtime type to a constructor, and the view's
' NewRow turns inner rows into BIBLIMPOST05RowView objects. The RowType properties must keep
' reporting those same classes.
Namespace PI.BIBLIMP
#Region " BIBLIMPOST05View "
''' <summary>
''' BIBLIMPOST05 View Class
''' </summary>
''' <remarks></remarks>
Public Class BIBLIMPOST05View
    Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST05View

    ' /// CONSTRUCTORS

#Region " Constructors "

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    ''' <param name="mt"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal mt As BIBLIMPOST05Table)
        ' Builds a view over the whole table, used when no parent row is given.
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' Builds a view limited to a BIBLIMPO parent row view and the relation that links it.
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ObroFen.Data.ModelRelation)
        ' Same as the overload above, but for a raw BIBLIMPORow.
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As BIBLIMPOST05View.BIBLIMPOST05RowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' Lets a BIBLIMPOST05 row view act as the parent of a view of its own entity.
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent Row constructor
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row, ByVal relation As ObroFen.Data.ModelRelation)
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
            ' Always True, with no dependence on the view's state.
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
        ' A row that is not a BIBLIMPOST05Row fails the CType with InvalidCastException, and
        ' Nothing is passed through unchanged.
        Return New BIBLIMPOST05RowView(Me, CType(innerRow, BIBLIMPOST05Table.BIBLIMPOST05Row))
    End Function ' NewRow


    ''' <summary>
    ''' Row type
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Must match the row-view class built by NewRow above.
            Return GetType(BIBLIMPOST05RowView)
        End Get
    End Property 'RowType'

#End Region
    ' /// INNER CLASSES
#Region " Table "

    Public Class BIBLIMPOST05Table
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST05View.BIBLIMPOST05Table

        ''' <summary>
        ''' Protected and parameterless; it exists so that Clone can build an instance with no
        ''' parent.
        ''' </summary>
        Protected Sub New()
        End Sub


        Public Sub New(ByVal parentTable As BIBLIMPOView.BIBLIMPOTable)
            ' The parent must be a BIBLIMPOTable, the same parent the BIBLIMPOST04 table uses.
            MyBase.New(parentTable)
        End Sub 'New'

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone receives a fresh, parentless instance, and its result is returned.
            Return Me.InitClone(New BIBLIMPOST05Table())
        End Function 'Clone'

        ''' <summary>
        ''' Creates both child tables with this table as their parent; the COMBOBOXDEFTable
        ''' constructor accepts only a BIBLIMPOST05Table, so this is the one place in these classes
        ''' that builds it.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            ' OST05 subtables
            Dim ost00Table As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
            ' OST05 subtables
            Dim ost01Table As New PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST05View.COMBOVARFIELDTable(Me)

        End Sub 'CreateChildTables'


        ''' <summary>
        ''' Used to associate the proper View with the given parentRow
        ''' </summary>
        ''' <param name="parentRelation"></param>
        ''' <param name="parentRow"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Tests the parent row against four known types in order and uses the first match. For
            ' example, a BIBLIMPOST05RowView skips the BIBLIMPO tests and gets the self-parent
            ' constructor.
            Dim bloquemView As ObroFen.Data.ModelView
            ' A parent row of Nothing gives a view of the whole table, and parentRelation is not
            ' used.
            If parentRow Is Nothing Then
                bloquemView = New BIBLIMPOST05View(Me)
            ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPORowView Then
                bloquemView = New BIBLIMPOST05View(CType(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then
                bloquemView = New BIBLIMPOST05View(CType(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOST05RowView Then
                bloquemView = New BIBLIMPOST05View(CType(parentRow, BIBLIMPOST05RowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOST05Table.BIBLIMPOST05Row Then
                bloquemView = New BIBLIMPOST05View(CType(parentRow, BIBLIMPOST05Table.BIBLIMPOST05Row), parentRelation)
            Else
                ' A parent row that matches none of the tests is left to the base class.
                bloquemView = MyBase.CreateView(parentRelation, parentRow)

            End If
            Return bloquemView
        End Function 'CreateView'

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Binds the new row to this table and returns it after InitRow.
            Return Me.InitRow(New BIBLIMPOST05Row(Me))
        End Function 'NewRow'


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Has to stay in step with the row class that NewRow creates.
                Return GetType(BIBLIMPOST05Row)
            End Get
        End Property

        Public Class BIBLIMPOST05Row
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row


            Public Sub New(ByVal table As BIBLIMPOST05Table)
                MyBase.New(table)
            End Sub
        End Class
    End Class 'BIBLIMPOST05Table'
#End Region
#Region " RowView "

    Public Class BIBLIMPOST05RowView
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBLIMP.BIBLIMPOST05View.BIBLIMPOST05RowView

        Public Sub New(ByVal container As BIBLIMPOST05View, ByVal innerRow As BIBLIMPOST05Table.BIBLIMPOST05Row)
            ' Pairs the containing view with one typed inner row; the view's NewRow is the caller
            ' that creates these.
            MyBase.New(container, innerRow)
        End Sub


    End Class
#End Region

End Class
#End Region
End Namespace
