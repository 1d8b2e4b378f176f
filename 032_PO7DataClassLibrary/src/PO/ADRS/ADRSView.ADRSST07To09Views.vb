' Supplies the concrete view, table, row and row-view classes for the ADRS ST07, ST07 ST01, ST07
' ST02, ST08 and ST09 tables, each layered on a matching class under BaseTypes.PO.ADRS. A table's
' CreateView picks a view constructor from the runtime type of the parent row it is given. The
' view's NewRow then wraps each inner row of the table in this file's row-view type. The table's
' own NewRow builds its concrete row before handing it to InitRow, and Clone builds a bare table
' through a protected parameterless constructor for InitClone to fill. CreateChildTables builds
' the subordinate tables, so ST07 tables carry ST01 and ST02 tables beneath them while ST07, ST08
' and ST09 tables take an ADRSView.ADRSTable as parent.
Imports System
Imports ObroFen.Data

Namespace PO.ADRS


#Region "Table ADRS"

''' <summary>
''' View over ADRSST07Table rows, built either over the whole table or under one parent row plus the
''' relation that ties that parent to this table; ADRSST07Table.CreateView decides which overload
''' runs.
''' </summary>
Public Class ADRSST07View
  Inherits BaseTypes.PO.ADRS.ADRSST07View

#Region "Constructors"

    ''' <summary>
    ''' Table-wide view with no parent row and no relation, used by CreateView when the parent row
    ''' is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST07View.ADRSST07Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Parent is a row view from the ADRS view, and the relation is passed on so the base class can
    ''' place ST07 rows under that parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view overload but for a raw ADRS table row, so callers holding either form
    ''' of the parent can open this view.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a parent that is itself an ST07 row view, letting an ST07 view be opened
    ''' beneath an ST07 row through a relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST07View.ADRSST07RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw-row counterpart of the ST07 row-view overload above.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST07View.ADRSST07Table.ADRSST07Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "View specific Methods"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Constant for every instance, independent of the parent row, the relation or the rows
            ' the view holds.
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Turns each inner table row into this file's ADRSST07RowView, with this view as its
    ''' container.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' CType throws InvalidCastException when innerRow is another row type, while a Nothing
        ' innerRow passes through as Nothing to the row-view constructor.
        Return New ADRSST07View.ADRSST07RowView(Me, CType(innerRow, ADRSST07View.ADRSST07Table.ADRSST07Row))
    End Function

    ''' <summary>
    ''' Reports the row-view type that NewRow produces, unlike ADRSST07Table.RowType, which reports
    ''' the raw row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(ADRSST07View.ADRSST07RowView)
        End Get
    End Property

#End Region

#Region "Table  ADRS ST07"

    ''' <summary>
    ''' Table of ST07 rows hung under an ADRSView.ADRSTable; besides holding rows it serves as the
    ''' factory for its views, its rows, its clones and its child tables.
    ''' </summary>
    Public Class ADRSST07Table
        Inherits BaseTypes.PO.ADRS.ADRSST07View.ADRSST07Table

#Region "Constructors"

        Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' With no MyBase call the base parameterless constructor runs and no parent table is
        ''' passed; within this file only Clone calls it.
        ''' </summary>
        Protected Sub New()
            'This new is necessary for the clone method
        End Sub

#End Region

#Region "View specific Methods"


        Public Overrides Function Clone() As ModelTable
            ' Building the bare instance here lets InitClone fill an object whose runtime type is
            ' ADRSST07Table rather than the base table type.
            Return InitClone(New ADRSST07Table)
        End Function

#End Region

#Region "Children Methods"

        ''' <summary>
        ''' Builds the ST01 and ST02 tables of this file and the base KANWADRSID table, passing this
        ''' table as the parent of each, which is what makes them children of ST07.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim st01Table As New ADRSST07ST01View.ADRSST07ST01Table(Me)
            Dim st02Table As New ADRSST07ST02View.ADRSST07ST02Table(Me)
            Dim adrsIdTable As New BaseTypes.PO.ADRS.ADRSST07View.KANWADRSIDTable(Me)
        End Sub

#End Region

#Region "View creator methods"

        ''' <summary>
        ''' Tests parentRow in this order: Nothing, ADRS row view, ADRS row, ST07 row view, ST07
        ''' row. For example, a parentRow that is an ADRSView.ADRSRowView fails the Nothing test,
        ''' matches the second test and yields an ADRSST07View under that row with parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ModelView
            ' With no parent row the table-wide view is returned, and parentRelation is not used.
            If parentRow Is Nothing Then
                Return New ADRSST07View(Me)
            ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                Return New ADRSST07View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                Return New ADRSST07View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST07RowView Then
                Return New ADRSST07View(CType(parentRow, ADRSST07RowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST07Table.ADRSST07Row Then
                Return New ADRSST07View(CType(parentRow, ADRSST07Table.ADRSST07Row), parentRelation)
            End If

            ' Any parent row whose type matches none of the tests above is left to the base
            ' implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

#End Region

#Region "Row creator methods"

        Public Overrides Function NewRow() As ModelRowBase
            ' Creates the concrete row bound to this table and sends it through InitRow, so rows
            ' made here have the derived type that ADRSST07View.NewRow casts to.
            Return InitRow(New ADRSST07Table.ADRSST07Row(Me))
        End Function

        '''<summary>
        '''ModelRow Type-Property
        '''</summary>
        '''<value>Type</value>
        '''<returns>Returns the type of the row objects of this table</returns>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Fully qualified so it names this library's row class and not the BaseTypes row
                ' of the same nested name that it inherits from.
                Return GetType(PO7DataClassLibrary.PO.ADRS.ADRSST07View.ADRSST07Table.ADRSST07Row)
            End Get
        End Property

#End Region

#Region "Table Row"

        ''' <summary>
        ''' Concrete row type that adds no members to its base but gives the table and view a type
        ''' of their own to test and cast against.
        ''' </summary>
        Public Class ADRSST07Row
            Inherits BaseTypes.PO.ADRS.ADRSST07View.ADRSST07Table.ADRSST07Row

#Region "Constructors"

            '''<summary>
            '''Constructor for the ADRS_ADRS_ST07Row Class
            '''</summary>
            '''<param name="table">The row type object to use</param>
            Public Sub New(ByVal table As ADRSST07Table)
                ' The table is passed straight to the base row, which keeps the binding between
                ' row and table.
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region "RowView ADRSST07RowView"

    ''' <summary>
    ''' Row wrapper produced by ADRSST07View.NewRow, pairing the containing view with one
    ''' ADRSST07Row.
    ''' </summary>
    Public Class ADRSST07RowView
        Inherits BaseTypes.PO.ADRS.ADRSST07View.ADRSST07RowView

#Region "Constructor"

        ''' <summary>
        ''' Takes an already typed row, so the cast from ModelRowBase happens in the view's NewRow
        ''' and not here.
        ''' </summary>
        Public Sub New(ByVal container As ADRSST07View, ByVal innerRow As ADRSST07Table.ADRSST07Row)
            MyBase.New(container, innerRow)
        End Sub

#End Region
    End Class

#End Region


End Class

#End Region

#Region "Table ST02 View"

''' <summary>
''' View over ADRSST07ST02Table rows. Its parent rows come from ST07, as row view or raw row, or
''' from ST02 itself, and it has no overload for an ADRS parent because this table sits one level
''' below ST07.
''' </summary>
Public Class ADRSST07ST02View
    Inherits BaseTypes.PO.ADRS.ADRSST07ST02View

#Region "Constructors"

    ''' <summary>
    ''' Table-wide view, chosen by CreateView when there is no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST07ST02View.ADRSST07ST02Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Parent is an ST07 row view, and the relation is forwarded so the base class can select the
    ''' ST02 rows belonging to it.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST07View.ADRSST07RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw ST07 row form of the overload above.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST07View.ADRSST07Table.ADRSST07Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a parent that is itself an ST02 row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST07ST02View.ADRSST07ST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw ST02 row form of the overload above.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST07ST02View.ADRSST07ST02Table.ADRSST07ST02Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "View specific Methods"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Constant regardless of parent or content, as in the other views of this file.
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Wraps the inner row in ADRSST07ST02RowView; a row of any other type makes CType throw
        ' InvalidCastException.
        Return New ADRSST07ST02View.ADRSST07ST02RowView(Me, CType(innerRow, ADRSST07ST02View.ADRSST07ST02Table.ADRSST07ST02Row))
    End Function

    ''' <summary>
    ''' Reports the row-view type, while the table's RowType reports the raw ST02 row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(ADRSST07ST02View.ADRSST07ST02RowView)
        End Get
    End Property

#End Region

    #Region "Table  ADRS ST07 ST02"

    ''' <summary>
    ''' Child table of ADRSST07Table, which creates it in CreateChildTables with itself as the
    ''' parent table.
    ''' </summary>
    Public Class ADRSST07ST02Table
        Inherits BaseTypes.PO.ADRS.ADRSST07ST02View.ADRSST07ST02Table

#Region "Constructors"

        Public Sub New(ByVal parentTable As ADRSST07View.ADRSST07Table)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Lets Clone make an empty instance without a parent table; the base parameterless
        ''' constructor runs implicitly.
        ''' </summary>
        Protected Sub New()
            'This new is necessary for the clone method
        End Sub

#End Region

#Region "View specific Methods"


        Public Overrides Function Clone() As ModelTable
            ' Keeps the clone's runtime type as ADRSST07ST02Table and leaves the filling to
            ' InitClone.
            Return InitClone(New ADRSST07ST02Table)
        End Function

#End Region

#Region "Children Methods"

        Protected Overrides Sub CreateChildTables()
            ' Builds the base KANWVGART table as the only child of this table, with this table as
            ' its parent.
            Dim vgArtTable As New BaseTypes.PO.ADRS.ADRSST07ST02View.KANWVGARTTable(Me)
        End Sub

#End Region

#Region "View creator methods"

        ''' <summary>
        ''' Same dispatch as the ST07 table one level down. For example, a parentRow that is an
        ''' ADRSST07View.ADRSST07Table.ADRSST07Row passes the first two tests and matches the third,
        ''' giving a view of the ST02 rows under that ST07 row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New ADRSST07ST02View(Me)
            ElseIf TypeOf parentRow Is ADRSST07View.ADRSST07RowView Then
                Return New ADRSST07ST02View(CType(parentRow, ADRSST07View.ADRSST07RowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST07View.ADRSST07Table.ADRSST07Row Then
                Return New ADRSST07ST02View(CType(parentRow, ADRSST07View.ADRSST07Table.ADRSST07Row), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST07ST02RowView Then
                Return New ADRSST07ST02View(CType(parentRow, ADRSST07ST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST07ST02Table.ADRSST07ST02Row Then
                Return New ADRSST07ST02View(CType(parentRow, ADRSST07ST02Table.ADRSST07ST02Row), parentRelation)
            End If

            ' Parent row types not tested above, including ADRS rows, go to the base
            ' implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

#End Region

#Region "Row creator methods"

        Public Overrides Function NewRow() As ModelRowBase
            ' Builds the concrete ST02 row for this table and runs it through InitRow, matching
            ' the cast in ADRSST07ST02View.NewRow.
            Return InitRow(New ADRSST07ST02Table.ADRSST07ST02Row(Me))
        End Function

        '''<summary>
        '''ModelRow Type-Property
        '''</summary>
        '''<value>Type</value>
        '''<returns>Returns the type of the row objects of this table</returns>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Fully qualified so it names this library's row class, not the inherited
                ' BaseTypes row with the same nested name.
                Return GetType(PO7DataClassLibrary.PO.ADRS.ADRSST07ST02View.ADRSST07ST02Table.ADRSST07ST02Row)
            End Get
        End Property
#End Region

#Region "Table Row"

        ''' <summary>
        ''' Concrete ST02 row with no members of its own; it exists so views and tables can test and
        ''' cast to it.
        ''' </summary>
        Public Class ADRSST07ST02Row
            Inherits BaseTypes.PO.ADRS.ADRSST07ST02View.ADRSST07ST02Table.ADRSST07ST02Row

#Region "Constructors"

            '''<summary>
            '''Constructor for the ADRS_ST07_ST02Row Class
            '''</summary>
            '''<param name="table">The row type object to use</param>
            Public Sub New(ByVal table As ADRSST07ST02Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class
#End Region

    End Class

#End Region

#Region "RowView ADRSST07ST02RowView"

    ''' <summary>
    ''' Row wrapper that ADRSST07ST02View.NewRow creates for each inner row.
    ''' </summary>
    Public Class ADRSST07ST02RowView
        Inherits BaseTypes.PO.ADRS.ADRSST07ST02View.ADRSST07ST02RowView

#Region "Constructor"

        ''' <summary>
        ''' The container is the ST02 view, and the row arrives already cast by that view's NewRow.
        ''' </summary>
        Public Sub New(ByVal container As ADRSST07ST02View, ByVal innerRow As ADRSST07ST02Table.ADRSST07ST02Row)
            MyBase.New(container, innerRow)
        End Sub

#End Region
    End Class

#End Region

End Class

#End Region

#Region "Table ST01 View"

''' <summary>
''' View over ADRSST07ST01Table rows. Like the ST02 view, it accepts parents from ST07 or from ST01
''' itself, but none from ADRS.
''' </summary>
Public Class ADRSST07ST01View
    Inherits BaseTypes.PO.ADRS.ADRSST07ST01View

#Region "Constructors"

    ''' <summary>
    ''' Table-wide view, used when CreateView gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST07ST01View.ADRSST07ST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Parent is an ST07 row view, and the relation is forwarded to the base class.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST07View.ADRSST07RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw ST07 row form of the overload above.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST07View.ADRSST07Table.ADRSST07Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a parent that is itself an ST01 row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST07ST01View.ADRSST07ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw ST01 row form of the overload above.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST07ST01View.ADRSST07ST01Table.ADRSST07ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "View specific Methods"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Constant for every instance of this view.
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Casts the inner row to the ST01 row type, throwing InvalidCastException on any other row
        ' type, and wraps it with this view as container.
        Return New ADRSST07ST01View.ADRSST07ST01RowView(Me, CType(innerRow, ADRSST07ST01View.ADRSST07ST01Table.ADRSST07ST01Row))
    End Function

    ''' <summary>
    ''' Reports the row-view type rather than the raw row type that the table reports.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(ADRSST07ST01View.ADRSST07ST01RowView)
        End Get
    End Property

#End Region

#Region "Table  ADRS ST07 ST01"

    ''' <summary>
    ''' Child table of ADRSST07Table, created there with that table as parent.
    ''' </summary>
    Public Class ADRSST07ST01Table
        Inherits BaseTypes.PO.ADRS.ADRSST07ST01View.ADRSST07ST01Table

#Region "Constructors"

        Public Sub New(ByVal parentTable As ADRSST07View.ADRSST07Table)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Parameterless path used by Clone; the base parameterless constructor runs and no parent
        ''' table is set here.
        ''' </summary>
        Protected Sub New()
            'This new is necessary for the clone method
        End Sub

#End Region

#Region "View specific Methods"


        Public Overrides Function Clone() As ModelTable
            ' Preserves the concrete ADRSST07ST01Table type in the clone, with InitClone doing the
            ' filling.
            Return InitClone(New ADRSST07ST01Table)
        End Function

#End Region

#Region "Children Methods"

        Protected Overrides Sub CreateChildTables()
            ' Builds the base KANWLAND table as the only child, passing this table as its parent.
            Dim landTable As New BaseTypes.PO.ADRS.ADRSST07ST01View.KANWLANDTable(Me)
        End Sub

#End Region

#Region "View creator methods"

        ''' <summary>
        ''' Tests parentRow for Nothing, then ST07 row view, ST07 row, ST01 row view and ST01 row,
        ''' in that order. For example, an ADRSST07ST01RowView parent fails the first three tests
        ''' and matches the fourth.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New ADRSST07ST01View(Me)
            ElseIf TypeOf parentRow Is ADRSST07View.ADRSST07RowView Then
                Return New ADRSST07ST01View(CType(parentRow, ADRSST07View.ADRSST07RowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST07View.ADRSST07Table.ADRSST07Row Then
                Return New ADRSST07ST01View(CType(parentRow, ADRSST07View.ADRSST07Table.ADRSST07Row), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST07ST01RowView Then
                Return New ADRSST07ST01View(CType(parentRow, ADRSST07ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST07ST01Table.ADRSST07ST01Row Then
                Return New ADRSST07ST01View(CType(parentRow, ADRSST07ST01Table.ADRSST07ST01Row), parentRelation)
            End If

            ' Unmatched parent row types fall back to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

#End Region

#Region "Row creator methods"

        Public Overrides Function NewRow() As ModelRowBase
            ' Creates the concrete ST01 row for this table and passes it through InitRow, so it
            ' matches the cast in the view's NewRow.
            Return InitRow(New ADRSST07ST01Table.ADRSST07ST01Row(Me))
        End Function

        '''<summary>
        '''ModelRow Type-Property
        '''</summary>
        '''<value>Type</value>
        '''<returns>Returns the type of the row objects of this table</returns>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Fully qualified to pick this library's row class over the inherited BaseTypes
                ' class of the same nested name.
                Return GetType(PO7DataClassLibrary.PO.ADRS.ADRSST07ST01View.ADRSST07ST01Table.ADRSST07ST01Row)
            End Get
        End Property
#End Region

#Region "Table Row"

        ''' <summary>
        ''' Concrete ST01 row with no added members, giving the table and view a distinct type to
        ''' test and cast against.
        ''' </summary>
        Public Class ADRSST07ST01Row
            Inherits BaseTypes.PO.ADRS.ADRSST07ST01View.ADRSST07ST01Table.ADRSST07ST01Row

#Region "Constructors"

            '''<summary>
            '''Constructor for the ADRS_ST07_ST01Row Class
            '''</summary>
            '''<param name="table">The row type object to use</param>
            Public Sub New(ByVal table As ADRSST07ST01Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class
#End Region

    End Class

#End Region

#Region "RowView ADRSST07ST01RowView"

    ''' <summary>
    ''' Row wrapper that ADRSST07ST01View.NewRow creates for each inner row.
    ''' </summary>
    Public Class ADRSST07ST01RowView
        Inherits BaseTypes.PO.ADRS.ADRSST07ST01View.ADRSST07ST01RowView

#Region "Constructor"

        ''' <summary>
        ''' Receives a row already cast by the view, together with the ST01 view that contains it.
        ''' </summary>
        Public Sub New(ByVal container As ADRSST07ST01View, ByVal innerRow As ADRSST07ST01Table.ADRSST07ST01Row)
            MyBase.New(container, innerRow)
        End Sub

#End Region
    End Class

#End Region

End Class

#End Region

#Region "Table ADRS_ADRS_ST08"

''' <summary>
''' Class for the ModelView ADRS_ADRS_ST08View
''' </summary>
Public Class ADRSST08View
    Inherits BaseTypes.PO.ADRS.ADRSST08View

#Region "Constructors"

    ''' <summary>
    ''' Table-wide ST08 view, chosen by CreateView when no parent row is given.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST08View.ADRSST08Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Parent is a row view from the ADRS view, and the relation is forwarded to the base class.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw ADRS row form of the overload above.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a parent that is itself an ST08 row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST08View.ADRSST08RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw ST08 row form of the overload above.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST08View.ADRSST08Table.ADRSST08Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "View specific Methods"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Constant for every instance of this view.
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Wraps the inner row, cast to ADRSST08Row, in an ADRSST08RowView; a row of any other type
        ' makes CType throw InvalidCastException.
        Return New ADRSST08View.ADRSST08RowView(Me, CType(innerRow, ADRSST08View.ADRSST08Table.ADRSST08Row))
    End Function

    ''' <summary>
    ''' Reports the row-view type, while ADRSST08Table.RowType reports the raw row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(ADRSST08View.ADRSST08RowView)
        End Get
    End Property

#End Region

#Region "Table  ADRS_ADRS_ST08"

    ''' <summary>
    ''' Table of ST08 rows hung under an ADRSView.ADRSTable. Unlike ST07, all of its children come
    ''' from BaseTypes rather than from classes in this file.
    ''' </summary>
    Public Class ADRSST08Table
        Inherits BaseTypes.PO.ADRS.ADRSST08View.ADRSST08Table

#Region "Constructors"

        Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Used by Clone to make an instance with no parent table; the base parameterless
        ''' constructor runs implicitly.
        ''' </summary>
        Protected Sub New()
            'This new is necessary for the clone method
        End Sub

#End Region

#Region "View specific Methods"


        Public Overrides Function Clone() As ModelTable
            ' Keeps the clone's runtime type as ADRSST08Table, leaving InitClone to copy state
            ' into it.
            Return InitClone(New ADRSST08Table)
        End Function

#End Region

#Region "Children Methods"

        ''' <summary>
        ''' Builds four child tables from BaseTypes, INTBEAABANRED, ANSPFREMD, BEABANRED and
        ''' BEABABRED, each with this table as parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim intBeaAbAnredTable As New BaseTypes.PO.ADRS.ADRSST08View.INTBEAABANREDTable(Me)
            Dim anspFremdTable As New BaseTypes.PO.ADRS.ADRSST08View.ANSPFREMDTable(Me)
            Dim beaAbAnredTable As New BaseTypes.PO.ADRS.ADRSST08View.BEABANREDTable(Me)
            Dim beaAbabRedTable As New BaseTypes.PO.ADRS.ADRSST08View.BEABABREDTable(Me)
        End Sub

#End Region

#Region "View creator methods"

        ''' <summary>
        ''' Same order of tests as the ST07 table: Nothing, ADRS row view, ADRS row, ST08 row view,
        ''' ST08 row. For example, an ADRSView.ADRSTable.ADRSRow parent matches the third test and
        ''' yields an ST08 view under that ADRS row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New ADRSST08View(Me)
            ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                Return New ADRSST08View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                Return New ADRSST08View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST08RowView Then
                Return New ADRSST08View(CType(parentRow, ADRSST08RowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST08Table.ADRSST08Row Then
                Return New ADRSST08View(CType(parentRow, ADRSST08Table.ADRSST08Row), parentRelation)
            End If

            ' Parent types not matched above are handled by the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

#End Region

#Region "Row creator methods"

        Public Overrides Function NewRow() As ModelRowBase
            ' Creates the concrete ST08 row bound to this table and runs it through InitRow before
            ' returning it.
            Return InitRow(New ADRSST08Table.ADRSST08Row(Me))
        End Function

        '''<summary>
        '''ModelRow Type-Property
        '''</summary>
        '''<value>Type</value>
        '''<returns>Returns the type of the row objects of this table</returns>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Fully qualified so the library's own row class is named, not the inherited
                ' BaseTypes row of the same nested name.
                Return GetType(PO7DataClassLibrary.PO.ADRS.ADRSST08View.ADRSST08Table.ADRSST08Row)
            End Get
        End Property
#End Region

#Region "Table Row"

        ''' <summary>
        ''' Concrete ST08 row with no added members; it supplies the type used by RowType and by the
        ''' view's cast.
        ''' </summary>
        Public Class ADRSST08Row
            Inherits BaseTypes.PO.ADRS.ADRSST08View.ADRSST08Table.ADRSST08Row

#Region "Constructors"

            '''<summary>
            '''Constructor for the ADRS_ADRS_ST08Row Class
            '''</summary>
            '''<param name="table">The row type object to use</param>
            Public Sub New(ByVal table As ADRSST08Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region "RowView ADRSST08RowView"

    ''' <summary>
    ''' Row wrapper that ADRSST08View.NewRow creates for each inner row.
    ''' </summary>
    Public Class ADRSST08RowView
        Inherits BaseTypes.PO.ADRS.ADRSST08View.ADRSST08RowView

#Region "Constructor"

        ''' <summary>
        ''' Takes the ST08 view as container and a row already cast by that view's NewRow.
        ''' </summary>
        Public Sub New(ByVal container As ADRSST08View, ByVal innerRow As ADRSST08Table.ADRSST08Row)
            MyBase.New(container, innerRow)
        End Sub

#End Region
    End Class

#End Region


End Class

#End Region

#Region "Table ADRS_ADRS_ST09"

''' <summary>
''' Class for the ModelView ADRS_ADRS_ST09View
''' </summary>
Public Class ADRSST09View
    Inherits BaseTypes.PO.ADRS.ADRSST09View

#Region "Constructors"

    ''' <summary>
    ''' Table-wide ST09 view, used when CreateView gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST09View.ADRSST09Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Parent is a row view from the ADRS view, and the relation is forwarded to the base class.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw ADRS row form of the overload above.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a parent that is itself an ST09 row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST09View.ADRSST09RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw ST09 row form of the overload above.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST09View.ADRSST09Table.ADRSST09Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "View specific Methods"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Constant for every instance of this view.
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Casts the inner row to ADRSST09Row, throwing InvalidCastException on any other type, and
        ' wraps it with this view as container.
        Return New ADRSST09View.ADRSST09RowView(Me, CType(innerRow, ADRSST09View.ADRSST09Table.ADRSST09Row))
    End Function

    ''' <summary>
    ''' Reports the row-view type produced by NewRow, not the raw row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(ADRSST09View.ADRSST09RowView)
        End Get
    End Property

#End Region

#Region "Table  ADRS_ADRS_ST09"

    ''' <summary>
    ''' Table of ST09 rows under an ADRSView.ADRSTable. Its children are the ST09 ST01 and ST09 ST02
    ''' tables, not BaseTypes tables.
    ''' </summary>
    Public Class ADRSST09Table
        Inherits BaseTypes.PO.ADRS.ADRSST09View.ADRSST09Table

#Region "Constructors"

        Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Parameterless path for Clone; no parent table is passed, and the base parameterless
        ''' constructor runs.
        ''' </summary>
        Protected Sub New()
            'This new is necessary for the clone method
        End Sub

#End Region

#Region "View specific Methods"


        Public Overrides Function Clone() As ModelTable
            ' Gives InitClone a bare ADRSST09Table so the clone keeps this concrete type.
            Return InitClone(New ADRSST09Table)
        End Function

#End Region

#Region "Children Methods"

        Protected Overrides Sub CreateChildTables()
            ' Builds the ST09 ST01 and ST09 ST02 tables with this table as their parent, as
            ' ADRSST07Table does for its own ST01 and ST02 tables.
            Dim st01Table As New ADRSST09ST01View.ADRSST09ST01Table(Me)
            Dim st02Table As New ADRSST09ST02View.ADRSST09ST02Table(Me)
        End Sub

#End Region

#Region "View creator methods"

        ''' <summary>
        ''' Tests parentRow for Nothing, then ADRS row view, ADRS row, ST09 row view and ST09 row.
        ''' For example, an ADRSST09RowView parent fails the first three tests and matches the
        ''' fourth, giving an ST09 view under that ST09 row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New ADRSST09View(Me)
            ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                Return New ADRSST09View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                Return New ADRSST09View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST09RowView Then
                Return New ADRSST09View(CType(parentRow, ADRSST09RowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST09Table.ADRSST09Row Then
                Return New ADRSST09View(CType(parentRow, ADRSST09Table.ADRSST09Row), parentRelation)
            End If

            ' Any unmatched parent row type is handed to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

#End Region

#Region "Row creator methods"

        Public Overrides Function NewRow() As ModelRowBase
            ' Creates the concrete ST09 row for this table and passes it through InitRow, so it
            ' matches the cast in ADRSST09View.NewRow.
            Return InitRow(New ADRSST09Table.ADRSST09Row(Me))
        End Function

        '''<summary>
        '''ModelRow Type-Property
        '''</summary>
        '''<value>Type</value>
        '''<returns>Returns the type of the row objects of this table</returns>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Fully qualified to name this library's row class instead of the inherited
                ' BaseTypes class with the same nested name.
                Return GetType(PO7DataClassLibrary.PO.ADRS.ADRSST09View.ADRSST09Table.ADRSST09Row)
            End Get
        End Property
#End Region

#Region "Table Row"

        ''' <summary>
        ''' Concrete ST09 row with no added members, giving the table and view a distinct type to
        ''' test and cast against.
        ''' </summary>
        Public Class ADRSST09Row
            Inherits BaseTypes.PO.ADRS.ADRSST09View.ADRSST09Table.ADRSST09Row

#Region "Constructors"

            '''<summary>
            '''Constructor for the ADRS_ADRS_ST09Row Class
            '''</summary>
            '''<param name="table">The row type object to use</param>
            Public Sub New(ByVal table As ADRSST09Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region "RowView ADRSST09RowView"

    ''' <summary>
    ''' Row wrapper that ADRSST09View.NewRow creates for each inner row.
    ''' </summary>
    Public Class ADRSST09RowView
        Inherits BaseTypes.PO.ADRS.ADRSST09View.ADRSST09RowView

#Region "Constructor"

        ''' <summary>
        ''' Takes the ST09 view as container and a row already cast by that view.
        ''' </summary>
        Public Sub New(ByVal container As ADRSST09View, ByVal innerRow As ADRSST09Table.ADRSST09Row)
            MyBase.New(container, innerRow)
        End Sub

#End Region
    End Class

#End Region


End Class

#End Region

End Namespace
