Imports System.Data
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Extensions
Imports ObroFen.Data.[Interface]
Imports ObroFen.Data.Filter
Imports ObroFen.Data.Filter.Extensions
Imports PO7DataClassLibrary.P6.TALA.TALAView.TALATable
Imports PatConstants.PatStringConstants

Namespace P6.TALA
Public Class BV_BMERKIDBERView
    Inherits BaseTypes.P6.TALA.BV_BMERKIDBERView

#Region "constructors"
    ''' <summary>
    ''' Builds the view straight over a table with no parent row or relation. CreateView takes this
    ''' path when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_BMERKIDBERTable)
        MyBase.New(mt)
    End Sub

    '' needs at least parent table as DataSet to find Relation
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    '' overloaded
    Public Sub New(ByVal parentRow As TALARow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a view of this type sit under a row of its own type. CreateView picks this overload for
    ''' a BV_BMERKIDBERRowView parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_BMERKIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_BMERKIDBERTable.BV_BMERKIDBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "properties"

    ''' <summary>
    ''' Indicates whether this view is GUI compatible and usable as auto generated view.
    ''' </summary>
    ''' <remarks>MasterView and ViewOf are always compatible. 
    ''' Other views need to have the same primary as the view their view of or in special cases a foreign key in the parent</remarks>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Always True for this view, whatever its parent row or relation.
            Return True
        End Get
    End Property

#End Region

#Region "View Rows"
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' DirectCast throws InvalidCastException when innerRow is not a BV_BMERKIDBERRow, so only
        ' rows of this view's own table can be wrapped here.
        Return New BV_BMERKIDBERRowView(Me, DirectCast(innerRow, BV_BMERKIDBERTable.BV_BMERKIDBERRow))
    End Function

#End Region

#Region "Typed View Table"

    ''' <summary>
    ''' Return the view table s type
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Must name the same type that NewRow(innerRow) builds, so change both together.
            Return GetType(BV_BMERKIDBERRowView)
        End Get
    End Property

#End Region

#Region "Modeling Inner Table"

    ''' <summary>
    ''' Subclass of the inner (association) table, providing modeling specific row creation and typed accessor
    ''' </summary>
    ''' <remarks>
    '''   <para>
    ''' Use this to insert additional code, such as business field logic.
    ''' </para>
    ''' <para>
    '''   You should always override CreateChildTablesPaths to add table 
    ''' shortcuts to reverse relations ( CreateChildRelation ).
    ''' </para>
    ''' <para>
    ''' Typical tasks in this step would be: define new data expressions.
    ''' </para>
    ''' <para>If you encounter a spot that just needs a little adaption, but no total new 
    ''' design, search for a method starting with "Mod" and just overload it 
    ''' with one copy and paste</para>
    ''' </remarks>
    Public Class BV_BMERKIDBERTable
        Inherits BaseTypes.P6.TALA.BV_BMERKIDBERView.BV_BMERKIDBERTable

#Region "constructors"
        ''' <summary>
        ''' Only Clone in this file calls it, and it takes no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        '' needs at least parent table as Tablename to find Relation
        Public Sub New(ByVal parentTable As TALAView.TALATable)
            MyBase.New(parentTable)
        End Sub
#End Region

#Region "Clone"
        ''' <summary>
        ''' Generates a new instance of the table
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Uses the protected parameterless constructor, so no parent table is passed here.
            ' Anything more the copy needs is left to InitClone.
            Return InitClone(New BV_BMERKIDBERTable())
        End Function

#End Region

#Region "Typed Subtables"

        ''' <summary>
        ''' Create shortcuts to subtables which are found in the dataobjects model
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            '' declare specific paths to next level
            '' to have the highest possible abstraction
            '' make use of Overrides on the Base-Classes and class inheritance 

            '' Table Shortcuts to next levels for data access 
            '' these Tables should be of the same 
            '' type as the standard out of the structure (not user made)

            '' lowlevel tables
            Dim BMERKIDBERShortCut As New BaseTypes.P6.TALA.BV_BMERKIDBERView.BMERKIDBERTable(Me)
            ' Like the line above, each subtable is built with this table as its parent. The
            ' locals are not read again, so only the work of the constructors counts.
            Dim BMERKOPBERShortCut As New BaseTypes.P6.TALA.BV_BMERKIDBERView.BMERKOPBERTable(Me)

        End Sub

#End Region

#Region "View"

        ''' <summary>
        ''' Picks the view constructor from the runtime type of parentRow. The first matching branch
        ''' wins, so a type placed after one it derives from never reaches its own branch.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row, the view covers this table alone and parentRelation is not used.
            If parentRow Is Nothing Then
                Return New BV_BMERKIDBERView(Me)
            ElseIf TypeOf parentRow Is TALAView.TALARowView Then
                Return New BV_BMERKIDBERView(DirectCast(parentRow, TALAView.TALARowView), parentRelation)
            ElseIf TypeOf parentRow Is TALARow Then
                Return New BV_BMERKIDBERView(DirectCast(parentRow, TALARow), parentRelation)
            ElseIf TypeOf parentRow Is BV_BMERKIDBERRowView Then
                Return New BV_BMERKIDBERView(DirectCast(parentRow, BV_BMERKIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_BMERKIDBERRow Then
                Return New BV_BMERKIDBERView(DirectCast(parentRow, BV_BMERKIDBERRow), parentRelation)
            Else
                ' The base class gets parent rows of any other type, with the relation and row
                ' unchanged.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

#End Region

#Region "NewRow"
        '' typed NewRow
        Public Overrides Function NewRow() As ModelRowBase
            ' Every new row goes through InitRow, and callers get whatever InitRow returns rather
            ' than the bare row.
            Return InitRow(New BV_BMERKIDBERRow(Me))
        End Function

#End Region

#Region "Typed Rows"
        ''' <summary>
        ''' Return The internal table s Row's type
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Must stay the type that NewRow creates.
                Return GetType(BV_BMERKIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Subtype of the original base row to avoid casting
        ''' </summary>
        Public Class BV_BMERKIDBERRow
            Inherits BaseTypes.P6.TALA.BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow

#Region "constructors"
            '' no need to overload as the standards are inherited unchanged
            Public Sub New(ByVal table As BV_BMERKIDBERTable)
                MyBase.New(table)
            End Sub
#End Region

        End Class
#End Region

    End Class

#End Region

#Region "Typed View"
    Public Class BV_BMERKIDBERRowView
        Inherits BaseTypes.P6.TALA.BV_BMERKIDBERView.BV_BMERKIDBERRowView

#Region "constructors"
        ''' <summary>
        ''' The inner row is typed to this view's own table row, which matches the cast in the
        ''' view's NewRow(innerRow).
        ''' </summary>
        Public Sub New(ByVal container As BV_BMERKIDBERView, ByVal innerRow As BV_BMERKIDBERView.BV_BMERKIDBERTable.BV_BMERKIDBERRow)
            MyBase.New(container, innerRow)
        End Sub

#End Region

    End Class

#End Region

End Class

End Namespace
