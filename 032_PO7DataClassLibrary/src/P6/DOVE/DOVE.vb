' Six parallel view classes, DOVEST03View through DOVEST08View, each holding a nested table, a
' table row and a row view, all built on the same-named base types and adding only type-specific
' factories. A table's CreateView picks a view constructor from the runtime type of the parent
' row. No parent gives a top-level view over the table, while a DOVE row, a DOVE row view, or a
' row or row view of the same kind gives a view tied to that parent through the given relation.
' The view's NewRow(innerRow) wraps each table row in the matching row view, and the table's
' NewRow and Clone build the concrete row or empty table before handing it to the inherited
' InitRow or InitClone. CreateChildTables attaches the child tables for each kind: DOVEST05 builds
' three, and DOVEST08 does not override it.
Imports ObroFen.Data
Imports ObroFen.Data.Types

Namespace P6.DOVE

''' <summary>
''' View over DOVEST03 rows. Its four parent-row constructors match the four non-null branches of
''' DOVEST03Table.CreateView one for one, so adding a parent kind means changing both places.
''' </summary>
Public Class DOVEST03View
    Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST03View

#Region " Construction /Destruction "

    ''' <summary>
    ''' Top-level view over the whole table, with no parent row or relation; CreateView takes this
    ''' path when parentRow is Nothing.
    ''' </summary>
    Public Sub New(mt As DOVEST03Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Child view under a DOVE row view; the relation goes to the base unchanged, as in every
    ''' parent-row overload here.
    ''' </summary>
    Public Sub New(parentRow As DOVEView.DOVERowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
	
    ''' <summary>
    ''' The parent may be a row view of this same DOVEST03 kind, so these views can nest under one
    ''' another.
    ''' </summary>
    Public Sub New(parentRow As DOVEST03View.DOVEST03RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOVEST03View.DOVEST03Table.DOVEST03Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region " Runtime states "

    ''' <summary>
    ''' Constant True, independent of any row, table or relation state.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

#Region " Overrides "

    ''' <summary>
    ''' Wraps each inner table row in a DOVEST03RowView tied to this view. DirectCast throws
    ''' InvalidCastException when the row is neither a DOVEST03Row nor derived from it, so only rows
    ''' of this table kind can appear here.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New DOVEST03View.DOVEST03RowView(Me, DirectCast(innerRow, DOVEST03View.DOVEST03Table.DOVEST03Row))
    End Function
	
    ''' <summary>
    ''' Must name the same type that NewRow(innerRow) builds, or callers relying on RowType will
    ''' expect the wrong class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(DOVEST03View.DOVEST03RowView)
        End Get
    End Property
	
#End Region

#Region "Tableadapters"

    ''' <summary>
    ''' Table for DOVEST03 rows, owned by a DOVE table; it supplies the concrete row, clone and view
    ''' types to the inherited table logic.
    ''' </summary>
    Public Class DOVEST03Table
        Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST03View.DOVEST03Table

#Region "Construction/Destruction"

        ''' <summary>
        ''' Parameterless constructor that Clone uses to make its blank target table, with no parent
        ''' table argument.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(parentTable As DOVEView.DOVETable)
            MyBase.New(parentTable)
        End Sub
#End Region

#Region " Clone "

        ''' <summary>
        ''' Creates a fresh DOVEST03Table and returns whatever the inherited InitClone gives back
        ''' for it, so the copy keeps this concrete type instead of the base one.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return Me.InitClone(New DOVEST03View.DOVEST03Table())
        End Function
		
#End Region

#Region "Create Childtables"

        ''' <summary>
        ''' Builds the single BESCHRIDTable, passing this table as its parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim beschridTable As BESCHRIDTable = New BESCHRIDTable(Me)

        End Sub
		
#End Region

#Region " CreateView & NewRow "
        ''' <summary>
        ''' Tests the runtime type of parentRow in order. For example, a DOVEST03RowView fails the
        ''' Nothing, DOVERowView and DOVERow tests and matches the fourth, giving a view nested
        ''' under that row view with parentRelation. When parentRow is Nothing, parentRelation is
        ''' ignored. Any type not listed falls through to the base CreateView.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then Return New DOVEST03View(Me)
            If TypeOf (parentRow) Is DOVEView.DOVERowView Then Return New DOVEST03View( CType(parentRow, DOVEView.DOVERowView), parentRelation)
            If TypeOf (parentRow) Is DOVEView.DOVETable.DOVERow Then Return New DOVEST03View( CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
            If TypeOf (parentRow) Is DOVEST03View.DOVEST03RowView Then Return New DOVEST03View( CType(parentRow, DOVEST03View.DOVEST03RowView), parentRelation)
            If TypeOf (parentRow) Is DOVEST03View.DOVEST03Table.DOVEST03Row Then Return New DOVEST03View( CType(parentRow, DOVEST03View.DOVEST03Table.DOVEST03Row), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
		
        ''' <summary>
        ''' Builds a DOVEST03Row bound to this table and runs it through the inherited InitRow. The
        ''' DirectCast throws InvalidCastException if InitRow returns something that is not a
        ''' ModelRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return DirectCast(MyBase.InitRow(New DOVEST03View.DOVEST03Table.DOVEST03Row(Me)), ModelRow)
        End Function
		
        ''' <summary>
        ''' Must stay the type NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DOVEST03View.DOVEST03Table.DOVEST03Row)
            End Get
        End Property
		
#End Region

#Region " Rowclass "

        ''' <summary>
        ''' Adds only a constructor; everything else comes from the base row type.
        ''' </summary>
        Public Class DOVEST03Row
            Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST03View.DOVEST03Table.DOVEST03Row

#Region "Construction/Destruction"

            Public Sub New(table As DOVEST03View.DOVEST03Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class
#End Region
#Region " RowView "

    ''' <summary>
    ''' Pairs a DOVEST03Row with its containing view; DOVEST03View.NewRow(innerRow) creates these.
    ''' </summary>
    Public Class DOVEST03RowView
        Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST03View.DOVEST03RowView

#Region "Construction/Destruction"

        Public Sub New(container As DOVEST03View, innerRow As DOVEST03View.DOVEST03Table.DOVEST03Row)
            MyBase.New(container, innerRow)

        End Sub

#End Region

    End Class

#End Region

End Class

''' <summary>
''' Same layout as DOVEST03View but for DOVEST04 rows; only the named types and the child table
''' differ.
''' </summary>
Public Class DOVEST04View
    Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST04View

#Region " Construction /Destruction "

    Public Sub New(mt As DOVEST04Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As DOVEView.DOVERowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
	
    ''' <summary>
    ''' Allows a DOVEST04 view to nest under a row view of its own kind, matching the fourth
    ''' CreateView branch.
    ''' </summary>
    Public Sub New(parentRow As DOVEST04View.DOVEST04RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOVEST04View.DOVEST04Table.DOVEST04Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region " Runtime states "

    ''' <summary>
    ''' Constant True, as in the other views here.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

#Region " Overrides "

    ''' <summary>
    ''' A row of another kind, such as a DOVEST03Row, fails this DirectCast with
    ''' InvalidCastException instead of producing a row view.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New DOVEST04View.DOVEST04RowView(Me, DirectCast(innerRow, DOVEST04View.DOVEST04Table.DOVEST04Row))
    End Function
	
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(DOVEST04View.DOVEST04RowView)
        End Get
    End Property
	
#End Region

#Region "Tableadapters"

    ''' <summary>
    ''' Table for DOVEST04 rows, owned by a DOVE table.
    ''' </summary>
    Public Class DOVEST04Table
        Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST04View.DOVEST04Table

#Region "Construction/Destruction"

        ''' <summary>
        ''' Used by Clone to create an empty target of this exact type.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(parentTable As DOVEView.DOVETable)
            MyBase.New(parentTable)
        End Sub
#End Region

#Region " Clone "

        ''' <summary>
        ''' The concrete type of the clone is fixed here; InitClone receives an empty DOVEST04Table
        ''' and its result is returned.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return Me.InitClone(New DOVEST04View.DOVEST04Table())
        End Function
		
#End Region

#Region "Create Childtables"

        ''' <summary>
        ''' Builds one child table, VIELZWIDTable, with this table as parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim vielzwidTable As VIELZWIDTable = New VIELZWIDTable(Me)

        End Sub
		
#End Region

#Region " CreateView & NewRow "
        ''' <summary>
        ''' Example: a DOVEView.DOVETable.DOVERow passes the Nothing and DOVERowView tests and
        ''' matches the third, so the view is bound to that DOVE table row and parentRelation. A
        ''' DOVEST03 row matches none and goes to the base.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then Return New DOVEST04View(Me)
            If TypeOf (parentRow) Is DOVEView.DOVERowView Then Return New DOVEST04View( CType(parentRow, DOVEView.DOVERowView), parentRelation)
            If TypeOf (parentRow) Is DOVEView.DOVETable.DOVERow Then Return New DOVEST04View( CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
            If TypeOf (parentRow) Is DOVEST04View.DOVEST04RowView Then Return New DOVEST04View( CType(parentRow, DOVEST04View.DOVEST04RowView), parentRelation)
            If TypeOf (parentRow) Is DOVEST04View.DOVEST04Table.DOVEST04Row Then Return New DOVEST04View( CType(parentRow, DOVEST04View.DOVEST04Table.DOVEST04Row), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
		
        ''' <summary>
        ''' The new row is tied to this table before InitRow sees it, and the result must be a
        ''' ModelRow or the cast throws.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return DirectCast(MyBase.InitRow(New DOVEST04View.DOVEST04Table.DOVEST04Row(Me)), ModelRow)
        End Function
		
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DOVEST04View.DOVEST04Table.DOVEST04Row)
            End Get
        End Property
		
#End Region

#Region " Rowclass "

        ''' <summary>
        ''' Only forwards its table to the base row constructor.
        ''' </summary>
        Public Class DOVEST04Row
            Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST04View.DOVEST04Table.DOVEST04Row

#Region "Construction/Destruction"

            Public Sub New(table As DOVEST04View.DOVEST04Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class
#End Region
#Region " RowView "

    ''' <summary>
    ''' Row view linking a DOVEST04Row to its DOVEST04View; built by that view's NewRow(innerRow).
    ''' </summary>
    Public Class DOVEST04RowView
        Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST04View.DOVEST04RowView

#Region "Construction/Destruction"

        Public Sub New(container As DOVEST04View, innerRow As DOVEST04View.DOVEST04Table.DOVEST04Row)
            MyBase.New(container, innerRow)

        End Sub

#End Region

    End Class

#End Region

End Class

''' <summary>
''' View over DOVEST05 rows, laid out like the other views; its table is the only one here that
''' builds three child tables.
''' </summary>
Public Class DOVEST05View
    Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST05View

#Region " Construction /Destruction "

    Public Sub New(mt As DOVEST05Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As DOVEView.DOVERowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
	
    ''' <summary>
    ''' The parent can be a DOVEST05 row view, so DOVEST05 views can nest under one another.
    ''' </summary>
    Public Sub New(parentRow As DOVEST05View.DOVEST05RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOVEST05View.DOVEST05Table.DOVEST05Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region " Runtime states "

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

#Region " Overrides "

    ''' <summary>
    ''' Casts the inner row to DOVEST05Row; rows from other table kinds raise InvalidCastException
    ''' here.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New DOVEST05View.DOVEST05RowView(Me, DirectCast(innerRow, DOVEST05View.DOVEST05Table.DOVEST05Row))
    End Function
	
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(DOVEST05View.DOVEST05RowView)
        End Get
    End Property
	
#End Region

#Region "Tableadapters"

    ''' <summary>
    ''' Table for DOVEST05 rows, owned by a DOVE table.
    ''' </summary>
    Public Class DOVEST05Table
        Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST05View.DOVEST05Table

#Region "Construction/Destruction"

        ''' <summary>
        ''' Blank constructor reached only through Clone in this code.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(parentTable As DOVEView.DOVETable)
            MyBase.New(parentTable)
        End Sub
#End Region

#Region " Clone "

        ''' <summary>
        ''' Returns the InitClone result for a new empty DOVEST05Table.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return Me.InitClone(New DOVEST05View.DOVEST05Table())
        End Function
		
#End Region

#Region "Create Childtables"

        ''' <summary>
        ''' Builds KOMMBEAERLTable first; all three constructions run in source order, each
        ''' receiving this table as parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim kommbeaerlTable As KOMMBEAERLTable = New KOMMBEAERLTable(Me)

            ' The second and third child tables are built the same way.
            Dim kommbeafueTable As KOMMBEAFUETable = New KOMMBEAFUETable(Me)

            Dim kommbeavonTable As KOMMBEAVONTable = New KOMMBEAVONTable(Me)

        End Sub
		
#End Region

#Region " CreateView & NewRow "
        ''' <summary>
        ''' Example: parentRow Nothing returns at the first test with a top-level view, and
        ''' parentRelation is not used. A DOVEST05Row reaches the fifth test and gives a view nested
        ''' under that row.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then Return New DOVEST05View(Me)
            If TypeOf (parentRow) Is DOVEView.DOVERowView Then Return New DOVEST05View( CType(parentRow, DOVEView.DOVERowView), parentRelation)
            If TypeOf (parentRow) Is DOVEView.DOVETable.DOVERow Then Return New DOVEST05View( CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
            If TypeOf (parentRow) Is DOVEST05View.DOVEST05RowView Then Return New DOVEST05View( CType(parentRow, DOVEST05View.DOVEST05RowView), parentRelation)
            If TypeOf (parentRow) Is DOVEST05View.DOVEST05Table.DOVEST05Row Then Return New DOVEST05View( CType(parentRow, DOVEST05View.DOVEST05Table.DOVEST05Row), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
		
        ''' <summary>
        ''' Creates a DOVEST05Row for this table and passes it through InitRow; a non-ModelRow
        ''' result fails the DirectCast.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return DirectCast(MyBase.InitRow(New DOVEST05View.DOVEST05Table.DOVEST05Row(Me)), ModelRow)
        End Function
		
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DOVEST05View.DOVEST05Table.DOVEST05Row)
            End Get
        End Property
		
#End Region

#Region " Rowclass "

        ''' <summary>
        ''' Adds only a constructor taking the owning DOVEST05Table.
        ''' </summary>
        Public Class DOVEST05Row
            Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST05View.DOVEST05Table.DOVEST05Row

#Region "Construction/Destruction"

            Public Sub New(table As DOVEST05View.DOVEST05Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class
#End Region
#Region " RowView "

    ''' <summary>
    ''' Row view for a DOVEST05Row inside a DOVEST05View.
    ''' </summary>
    Public Class DOVEST05RowView
        Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST05View.DOVEST05RowView

#Region "Construction/Destruction"

        Public Sub New(container As DOVEST05View, innerRow As DOVEST05View.DOVEST05Table.DOVEST05Row)
            MyBase.New(container, innerRow)

        End Sub

#End Region

    End Class

#End Region

End Class

''' <summary>
''' View over DOVEST06 rows, following the same pattern with one child table.
''' </summary>
Public Class DOVEST06View
    Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST06View

#Region " Construction /Destruction "

    Public Sub New(mt As DOVEST06Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As DOVEView.DOVERowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
	
    ''' <summary>
    ''' Self-nesting overload for DOVEST06 row views, matching the fourth CreateView branch.
    ''' </summary>
    Public Sub New(parentRow As DOVEST06View.DOVEST06RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOVEST06View.DOVEST06Table.DOVEST06Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region " Runtime states "

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

#Region " Overrides "

    ''' <summary>
    ''' DirectCast admits only DOVEST06Row or derived rows; anything else throws
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New DOVEST06View.DOVEST06RowView(Me, DirectCast(innerRow, DOVEST06View.DOVEST06Table.DOVEST06Row))
    End Function
	
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(DOVEST06View.DOVEST06RowView)
        End Get
    End Property
	
#End Region

#Region "Tableadapters"

    ''' <summary>
    ''' Table for DOVEST06 rows, owned by a DOVE table.
    ''' </summary>
    Public Class DOVEST06Table
        Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST06View.DOVEST06Table

#Region "Construction/Destruction"

        Protected Sub New()
        End Sub

        Public Sub New(parentTable As DOVEView.DOVETable)
            MyBase.New(parentTable)
        End Sub
#End Region

#Region " Clone "

        ''' <summary>
        ''' Keeps clones typed as DOVEST06Table by handing InitClone an empty instance of this
        ''' class.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return Me.InitClone(New DOVEST06View.DOVEST06Table())
        End Function
		
#End Region

#Region "Create Childtables"

        ''' <summary>
        ''' Builds the single BDMERKIDTable, passing this table as parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim bdmerkidTable As BDMERKIDTable = New BDMERKIDTable(Me)

        End Sub
		
#End Region

#Region " CreateView & NewRow "
        ''' <summary>
        ''' Example: a DOVEST06Row fails the first four tests and matches the last, giving a view
        ''' under that row with parentRelation. Unlisted row types go to the base CreateView.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then Return New DOVEST06View(Me)
            If TypeOf (parentRow) Is DOVEView.DOVERowView Then Return New DOVEST06View( CType(parentRow, DOVEView.DOVERowView), parentRelation)
            If TypeOf (parentRow) Is DOVEView.DOVETable.DOVERow Then Return New DOVEST06View( CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
            If TypeOf (parentRow) Is DOVEST06View.DOVEST06RowView Then Return New DOVEST06View( CType(parentRow, DOVEST06View.DOVEST06RowView), parentRelation)
            If TypeOf (parentRow) Is DOVEST06View.DOVEST06Table.DOVEST06Row Then Return New DOVEST06View( CType(parentRow, DOVEST06View.DOVEST06Table.DOVEST06Row), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
		
        ''' <summary>
        ''' The row is created for this table, initialised by InitRow, and must come back as a
        ''' ModelRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return DirectCast(MyBase.InitRow(New DOVEST06View.DOVEST06Table.DOVEST06Row(Me)), ModelRow)
        End Function
		
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DOVEST06View.DOVEST06Table.DOVEST06Row)
            End Get
        End Property
		
#End Region

#Region " Rowclass "

        ''' <summary>
        ''' Only forwards its table to the base row constructor.
        ''' </summary>
        Public Class DOVEST06Row
            Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST06View.DOVEST06Table.DOVEST06Row

#Region "Construction/Destruction"

            Public Sub New(table As DOVEST06View.DOVEST06Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class
#End Region
#Region " RowView "

    ''' <summary>
    ''' Created by DOVEST06View.NewRow(innerRow) to wrap a DOVEST06Row.
    ''' </summary>
    Public Class DOVEST06RowView
        Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST06View.DOVEST06RowView

#Region "Construction/Destruction"

        Public Sub New(container As DOVEST06View, innerRow As DOVEST06View.DOVEST06Table.DOVEST06Row)
            MyBase.New(container, innerRow)

        End Sub

#End Region

    End Class

#End Region

End Class

''' <summary>
''' View over DOVEST07 rows, using the same constructor set and factories as the others.
''' </summary>
Public Class DOVEST07View
    Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST07View

#Region " Construction /Destruction "

    Public Sub New(mt As DOVEST07Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As DOVEView.DOVERowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
	
    ''' <summary>
    ''' The parent may be a DOVEST07 row view, giving a view nested under its own kind.
    ''' </summary>
    Public Sub New(parentRow As DOVEST07View.DOVEST07RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOVEST07View.DOVEST07Table.DOVEST07Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region " Runtime states "

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

#Region " Overrides "

    ''' <summary>
    ''' Non-DOVEST07 rows make this DirectCast throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New DOVEST07View.DOVEST07RowView(Me, DirectCast(innerRow, DOVEST07View.DOVEST07Table.DOVEST07Row))
    End Function
	
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(DOVEST07View.DOVEST07RowView)
        End Get
    End Property
	
#End Region

#Region "Tableadapters"

    ''' <summary>
    ''' Table for DOVEST07 rows, owned by a DOVE table.
    ''' </summary>
    Public Class DOVEST07Table
        Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST07View.DOVEST07Table

#Region "Construction/Destruction"

        Protected Sub New()
        End Sub

        Public Sub New(parentTable As DOVEView.DOVETable)
            MyBase.New(parentTable)
        End Sub
#End Region

#Region " Clone "

        ''' <summary>
        ''' Returns the InitClone result for a new, empty DOVEST07Table.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return Me.InitClone(New DOVEST07View.DOVEST07Table())
        End Function
		
#End Region

#Region "Create Childtables"

        ''' <summary>
        ''' Builds the single EMADESCRIPTIVEFILENAMEIDTable with this table as parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim emadescriptivefilenameidTable As EMADESCRIPTIVEFILENAMEIDTable = New EMADESCRIPTIVEFILENAMEIDTable(Me)

        End Sub
		
#End Region

#Region " CreateView & NewRow "
        ''' <summary>
        ''' Example: a DOVEST05Row matches none of the five tests, since only DOVE and DOVEST07 row
        ''' types are checked, so the base CreateView decides the result.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then Return New DOVEST07View(Me)
            If TypeOf (parentRow) Is DOVEView.DOVERowView Then Return New DOVEST07View( CType(parentRow, DOVEView.DOVERowView), parentRelation)
            If TypeOf (parentRow) Is DOVEView.DOVETable.DOVERow Then Return New DOVEST07View( CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
            If TypeOf (parentRow) Is DOVEST07View.DOVEST07RowView Then Return New DOVEST07View( CType(parentRow, DOVEST07View.DOVEST07RowView), parentRelation)
            If TypeOf (parentRow) Is DOVEST07View.DOVEST07Table.DOVEST07Row Then Return New DOVEST07View( CType(parentRow, DOVEST07View.DOVEST07Table.DOVEST07Row), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
		
        ''' <summary>
        ''' A new DOVEST07Row is bound to this table and passed through InitRow; the cast fails if
        ''' the result is not a ModelRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return DirectCast(MyBase.InitRow(New DOVEST07View.DOVEST07Table.DOVEST07Row(Me)), ModelRow)
        End Function
		
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DOVEST07View.DOVEST07Table.DOVEST07Row)
            End Get
        End Property
		
#End Region

#Region " Rowclass "

        ''' <summary>
        ''' Adds only a constructor; behaviour is inherited from the base row type.
        ''' </summary>
        Public Class DOVEST07Row
            Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST07View.DOVEST07Table.DOVEST07Row

#Region "Construction/Destruction"

            Public Sub New(table As DOVEST07View.DOVEST07Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class
#End Region
#Region " RowView "

    ''' <summary>
    ''' Wraps a DOVEST07Row for display inside a DOVEST07View.
    ''' </summary>
    Public Class DOVEST07RowView
        Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST07View.DOVEST07RowView

#Region "Construction/Destruction"

        Public Sub New(container As DOVEST07View, innerRow As DOVEST07View.DOVEST07Table.DOVEST07Row)
            MyBase.New(container, innerRow)

        End Sub

#End Region

    End Class

#End Region

End Class

''' <summary>
''' View over DOVEST08 rows. Unlike the others, its table has no CreateChildTables override, so
''' child tables come only from whatever the base table does.
''' </summary>
Public Class DOVEST08View
    Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST08View

#Region " Construction /Destruction "

    Public Sub New(mt As DOVEST08Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As DOVEView.DOVERowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
	
    ''' <summary>
    ''' Self-nesting overload for DOVEST08 row views.
    ''' </summary>
    Public Sub New(parentRow As DOVEST08View.DOVEST08RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DOVEST08View.DOVEST08Table.DOVEST08Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region " Runtime states "

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

#Region " Overrides "

    ''' <summary>
    ''' Only DOVEST08Row or derived rows pass this DirectCast; other rows throw
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New DOVEST08View.DOVEST08RowView(Me, DirectCast(innerRow, DOVEST08View.DOVEST08Table.DOVEST08Row))
    End Function
	
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(DOVEST08View.DOVEST08RowView)
        End Get
    End Property
	
#End Region

#Region "Tableadapters"

    ''' <summary>
    ''' Table for DOVEST08 rows, owned by a DOVE table, with no child tables of its own.
    ''' </summary>
    Public Class DOVEST08Table
        Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST08View.DOVEST08Table

#Region "Construction/Destruction"

        Protected Sub New()
        End Sub

        Public Sub New(parentTable As DOVEView.DOVETable)
            MyBase.New(parentTable)
        End Sub
#End Region

#Region " Clone "

        ''' <summary>
        ''' Returns the InitClone result for a fresh DOVEST08Table, so the copy keeps this type.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return Me.InitClone(New DOVEST08View.DOVEST08Table())
        End Function
		
#End Region

#Region " CreateView & NewRow "
        ''' <summary>
        ''' Same dispatch as the other tables: Nothing gives a top-level view, DOVE and DOVEST08
        ''' parent types get their own constructors, and anything else goes to the base.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then Return New DOVEST08View(Me)
            If TypeOf (parentRow) Is DOVEView.DOVERowView Then Return New DOVEST08View( CType(parentRow, DOVEView.DOVERowView), parentRelation)
            If TypeOf (parentRow) Is DOVEView.DOVETable.DOVERow Then Return New DOVEST08View( CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
            If TypeOf (parentRow) Is DOVEST08View.DOVEST08RowView Then Return New DOVEST08View( CType(parentRow, DOVEST08View.DOVEST08RowView), parentRelation)
            If TypeOf (parentRow) Is DOVEST08View.DOVEST08Table.DOVEST08Row Then Return New DOVEST08View( CType(parentRow, DOVEST08View.DOVEST08Table.DOVEST08Row), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
		
        ''' <summary>
        ''' Builds a DOVEST08Row for this table and passes it through InitRow; a non-ModelRow result
        ''' fails the DirectCast.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return DirectCast(MyBase.InitRow(New DOVEST08View.DOVEST08Table.DOVEST08Row(Me)), ModelRow)
        End Function
		
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DOVEST08View.DOVEST08Table.DOVEST08Row)
            End Get
        End Property
		
#End Region

#Region " Rowclass "

        Public Class DOVEST08Row
            Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST08View.DOVEST08Table.DOVEST08Row

#Region "Construction/Destruction"

            ''' <summary>
            ''' Only forwards its owning table to the base row constructor.
            ''' </summary>
            Public Sub New(table As DOVEST08View.DOVEST08Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class
#End Region
#Region " RowView "

    ''' <summary>
    ''' Row view created by DOVEST08View.NewRow(innerRow) to wrap a DOVEST08Row.
    ''' </summary>
    Public Class DOVEST08RowView
        Inherits  PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEST08View.DOVEST08RowView

#Region "Construction/Destruction"

        Public Sub New(container As DOVEST08View, innerRow As DOVEST08View.DOVEST08Table.DOVEST08Row)
            MyBase.New(container, innerRow)

        End Sub

#End Region

    End Class

#End Region

End Class

End Namespace
