' Defines four view classes for record sets under the AKTE table. Each has a nested table class, a
' typed table row and a typed row view, built on same-named classes in the BaseTypes namespace. A
' table's CreateView picks a view constructor from the runtime type of the parent row it receives.
' The view then wraps each inner table row in its own row view through NewRow. Tables build typed
' rows through NewRow and InitRow, and Clone hands a new empty table to InitClone. The four
' classes follow one pattern and differ in their type names and in which child tables, if any,
' they construct.
Imports ObroFen.Data


Namespace P6.AKTE
''' <summary>
''' A view over a BV_RT_BAHWHWIDBERTable, covering either the whole table or the rows reached from
''' one parent row through a relation. All five constructors forward to the base view unchanged. The
''' parent may be an AKTE row, an AKTE row view, or a row or row view of this same type.
''' </summary>
Public Class BV_RT_BAHWHWIDBERView
    Inherits BaseTypes.P6.AKTE.BV_RT_BAHWHWIDBERView
    ''' <summary>
    ''' Builds an unfiltered view over the given table; CreateView takes this path when it is called
    ''' without a parent row.
    ''' </summary>
    Public Sub New(mt As BV_RT_BAHWHWIDBERTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Accepts a row view of this same type as parent, so this view can be opened beneath one of
    ''' its own rows.
    ''' </summary>
    Public Sub New(parentRow As BV_RT_BAHWHWIDBERRowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Returns true unconditionally, so every instance of this view reports itself as usable by a
    ''' user interface.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Wraps an inner table row in this view's typed row view. DirectCast throws
    ''' InvalidCastException when innerRow is not a BV_RT_BAHWHWIDBERRow, so only rows of the
    ''' matching table may arrive here. A Nothing inner row passes the cast and reaches the row view
    ''' constructor as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New BV_RT_BAHWHWIDBERRowView(Me, DirectCast(innerRow, BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow))
    End Function

    ''' <summary>
    ''' Names the type that NewRow(innerRow) creates, so the two must change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(BV_RT_BAHWHWIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' The table behind the view. It creates its child tables, builds views for a given parent row,
    ''' and produces typed rows.
    ''' </summary>
    Public Class BV_RT_BAHWHWIDBERTable
        Inherits BaseTypes.P6.AKTE.BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable

        ''' <summary>
        ''' Parameterless and protected so that Clone can create an empty instance without a parent
        ''' AKTE table before handing it to InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Takes the AKTE table as parent and forwards it to the base constructor.
        ''' </summary>
        Public Sub New(parentTable As AKTEView.AKTETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Constructs the derived type itself, so the copy keeps this class's overrides; whatever
        ''' InitClone returns for that empty instance is returned unchanged.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return MyBase.InitClone(New BV_RT_BAHWHWIDBERTable())
        End Function

        ''' <summary>
        ''' Constructs the two child tables in statement order, RT_BAHWHWIDBER first and then
        ''' RT_BAHWHWVALUEBER, each receiving this table as its constructor argument.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim rtBahwhwidberTable As New BaseTypes.P6.AKTE.BV_RT_BAHWHWIDBERView.RT_BAHWHWIDBERTable(Me)
            Dim rtBahwhwvalueberTable As New BaseTypes.P6.AKTE.BV_RT_BAHWHWIDBERView.RT_BAHWHWVALUEBERTable(Me)
        End Sub


        ''' <summary>
        ''' Chooses the view constructor from the runtime type of parentRow. Nothing gives a
        ''' whole-table view and ignores parentRelation. Otherwise it tests AKTE row view, AKTE row,
        ''' own row view and own row in that order, and the first match wins. Any other type goes to
        ''' the base CreateView. For example, an AKTERow with a relation returns a view built by the
        ''' AKTERow constructor.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New BV_RT_BAHWHWIDBERView(Me)
            End If
            If TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New BV_RT_BAHWHWIDBERView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
            End If
            If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New BV_RT_BAHWHWIDBERView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            End If
            If TypeOf parentRow Is BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERRowView Then
                Return New BV_RT_BAHWHWIDBERView(CType(parentRow, BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERRowView), parentRelation)
            End If
            If TypeOf parentRow Is BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow Then
                Return New BV_RT_BAHWHWIDBERView(CType(parentRow, BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Creates a row bound to this table and returns it after InitRow, so callers receive a
        ''' BV_RT_BAHWHWIDBERRow rather than a plain base row.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_RT_BAHWHWIDBERRow(Me))
        End Function

        ''' <summary>
        ''' Must match NewRow, the only place in this class that constructs this row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_RT_BAHWHWIDBERRow)
            End Get
        End Property


        ''' <summary>
        ''' Adds nothing to its base. NewRow creates it, and the view's NewRow(innerRow) casts inner
        ''' rows to it.
        ''' </summary>
        Public Class BV_RT_BAHWHWIDBERRow
            Inherits BaseTypes.P6.AKTE.BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow

            Public Sub New(table As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Pairs a view with one inner table row; the constructor passes both to the base unchanged.
    ''' </summary>
    Public Class BV_RT_BAHWHWIDBERRowView
        Inherits BaseTypes.P6.AKTE.BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERRowView

        Public Sub New(container As BV_RT_BAHWHWIDBERView, innerRow As BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable.BV_RT_BAHWHWIDBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

''' <summary>
''' Same structure as BV_RT_BAHWHWIDBERView, over a BV_RT_FABASMANBERTable, whose table constructs
''' twelve child tables instead of two.
''' </summary>
Public Class BV_RT_FABASMANBERView
    Inherits BaseTypes.P6.AKTE.BV_RT_FABASMANBERView
    Public Sub New(mt As BV_RT_FABASMANBERTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Lets the view be opened beneath a row view of its own type, mirroring the row-based
    ''' constructor below.
    ''' </summary>
    Public Sub New(parentRow As BV_RT_FABASMANBERRowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' The cast ties this view to BV_RT_FABASMANBERTable rows; an inner row of any other table
    ''' raises InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New BV_RT_FABASMANBERRowView(Me, DirectCast(innerRow, BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(BV_RT_FABASMANBERRowView)
        End Get
    End Property

    Public Class BV_RT_FABASMANBERTable
        Inherits BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable

        ''' <summary>
        ''' Protected, and used only by Clone to obtain an empty instance with no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(parentTable As AKTEView.AKTETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Clone returns the result of InitClone applied to a fresh BV_RT_FABASMANBERTable, so the
        ''' copy has this derived type.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return MyBase.InitClone(New BV_RT_FABASMANBERTable())
        End Function

        ''' <summary>
        ''' Builds twelve child tables in statement order, from RT_FABASMANBER to RT_ZHLUEBERIDBER,
        ''' each receiving this table as its constructor argument.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim rtFabasmanberTable As New BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_FABASMANBERTable(Me)
            Dim rtFabasstgberTable As New BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_FABASSTGBERTable(Me)
            Dim rtFabasdatberTable As New BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_FABASDATBERTable(Me)
            Dim rtLzbasmanberTable As New BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZBASMANBERTable(Me)
            Dim rtLzbasstgberTable As New BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZBASSTGBERTable(Me)
            Dim rtLzbasdatberTable As New BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZBASDATBERTable(Me)
            Dim rtLzendmanberTable As New BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZENDMANBERTable(Me)
            Dim rtLzztdifberTable As New BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZZTDIFBERTable(Me)
            Dim rtLzzteinberTable As New BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZZTEINBERTable(Me)
            Dim rtLzendeberTable As New BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZENDEBERTable(Me)
            Dim rtZhlueberberTable As New BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_ZHLUEBERBERTable(Me)
            Dim rtZhlueberidberTable As New BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_ZHLUEBERIDBERTable(Me)
        End Sub


        ''' <summary>
        ''' Uses the same dispatch as the other tables. A null parent gives the full-table view;
        ''' otherwise the first matching type among AKTE row view, AKTE row, own row view and own
        ''' row decides, and unmatched types go to the base.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New BV_RT_FABASMANBERView(Me)
            End If
            If TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New BV_RT_FABASMANBERView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
            End If
            If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New BV_RT_FABASMANBERView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            End If
            If TypeOf parentRow Is BV_RT_FABASMANBERView.BV_RT_FABASMANBERRowView Then
                Return New BV_RT_FABASMANBERView(CType(parentRow, BV_RT_FABASMANBERView.BV_RT_FABASMANBERRowView), parentRelation)
            End If
            If TypeOf parentRow Is BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow Then
                Return New BV_RT_FABASMANBERView(CType(parentRow, BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Goes through InitRow, so a row created here and one created by the base follow the same
        ''' initialisation before use.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_RT_FABASMANBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_RT_FABASMANBERRow)
            End Get
        End Property


        Public Class BV_RT_FABASMANBERRow
            Inherits BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow

            Public Sub New(table As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' The row view that NewRow(innerRow) in the enclosing view creates for each
    ''' BV_RT_FABASMANBERRow.
    ''' </summary>
    Public Class BV_RT_FABASMANBERRowView
        Inherits BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.BV_RT_FABASMANBERRowView

        Public Sub New(container As BV_RT_FABASMANBERView, innerRow As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

''' <summary>
''' Same structure as the two views above, over a BV_RT_TAXLITYPBERTable with seven child tables.
''' </summary>
Public Class BV_RT_TAXLITYPBERView
    Inherits BaseTypes.P6.AKTE.BV_RT_TAXLITYPBERView
    Public Sub New(mt As BV_RT_TAXLITYPBERTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As BV_RT_TAXLITYPBERRowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' DirectCast fails with InvalidCastException for rows of any other table, and lets Nothing
    ''' through as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New BV_RT_TAXLITYPBERRowView(Me, DirectCast(innerRow, BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(BV_RT_TAXLITYPBERRowView)
        End Get
    End Property

    Public Class BV_RT_TAXLITYPBERTable
        Inherits BaseTypes.P6.AKTE.BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable

        ''' <summary>
        ''' Protected so that only this class and derived classes can create an empty, parentless
        ''' instance, as Clone does.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(parentTable As AKTEView.AKTETable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return MyBase.InitClone(New BV_RT_TAXLITYPBERTable())
        End Function

        ''' <summary>
        ''' Constructs seven child tables in statement order. One type name contains the letter Ä,
        ''' which Visual Basic accepts in identifiers, so the source file's encoding has to preserve
        ''' that character.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim rtTaxlitypberTable As New BaseTypes.P6.AKTE.BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable(Me)
            Dim rtTaxlistaberTable As New BaseTypes.P6.AKTE.BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable(Me)
            Dim rtTaxlianlberTable As New BaseTypes.P6.AKTE.BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable(Me)
            Dim rtTaxlifällberTable As New BaseTypes.P6.AKTE.BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable(Me)
            Dim rtTaxlistuberTable As New BaseTypes.P6.AKTE.BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable(Me)
            Dim rtTaxlibeastberTable As New BaseTypes.P6.AKTE.BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable(Me)
            Dim rtTaxlisudberTable As New BaseTypes.P6.AKTE.BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable(Me)
        End Sub


        ''' <summary>
        ''' A null parent yields the whole-table view. Otherwise the four typed checks run in order
        ''' and the first match decides; parentRelation is handed to the chosen constructor, and
        ''' anything else falls through to the base.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New BV_RT_TAXLITYPBERView(Me)
            End If
            If TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New BV_RT_TAXLITYPBERView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
            End If
            If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New BV_RT_TAXLITYPBERView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            End If
            If TypeOf parentRow Is BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView Then
                Return New BV_RT_TAXLITYPBERView(CType(parentRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView), parentRelation)
            End If
            If TypeOf parentRow Is BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow Then
                Return New BV_RT_TAXLITYPBERView(CType(parentRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Creates the typed row for this table; RowType below reports the same class.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_RT_TAXLITYPBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_RT_TAXLITYPBERRow)
            End Get
        End Property


        Public Class BV_RT_TAXLITYPBERRow
            Inherits BaseTypes.P6.AKTE.BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow

            Public Sub New(table As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Wraps a BV_RT_TAXLITYPBERRow for the enclosing view; the constructor only forwards to the
    ''' base.
    ''' </summary>
    Public Class BV_RT_TAXLITYPBERRowView
        Inherits BaseTypes.P6.AKTE.BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView

        Public Sub New(container As BV_RT_TAXLITYPBERView, innerRow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

''' <summary>
''' Follows the same view pattern for a C01TEXTEIDBERTable.
''' </summary>
Public Class C01TEXTEIDBERView
    Inherits BaseTypes.P6.AKTE.C01TEXTEIDBERView
    Public Sub New(mt As C01TEXTEIDBERTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As C01TEXTEIDBERRowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As C01TEXTEIDBERTable.C01TEXTEIDBERRow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Converts an inner row to C01TEXTEIDBERRow before wrapping it; any other row type raises
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New C01TEXTEIDBERRowView(Me, DirectCast(innerRow, C01TEXTEIDBERTable.C01TEXTEIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(C01TEXTEIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Unlike the other three tables, this class constructs no child tables of its own; it
    ''' overrides only Clone, CreateView, NewRow and RowType.
    ''' </summary>
    Public Class C01TEXTEIDBERTable
        Inherits BaseTypes.P6.AKTE.C01TEXTEIDBERView.C01TEXTEIDBERTable

        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(parentTable As AKTEView.AKTETable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return MyBase.InitClone(New C01TEXTEIDBERTable())
        End Function


        ''' <summary>
        ''' Tested in order: null parent for the whole table, then AKTE row view, AKTE row, own row
        ''' view and own row. The first match builds the view with parentRelation, and other types
        ''' go to the base.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New C01TEXTEIDBERView(Me)
            End If
            If TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New C01TEXTEIDBERView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
            End If
            If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New C01TEXTEIDBERView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            End If
            If TypeOf parentRow Is C01TEXTEIDBERView.C01TEXTEIDBERRowView Then
                Return New C01TEXTEIDBERView(CType(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERRowView), parentRelation)
            End If
            If TypeOf parentRow Is C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow Then
                Return New C01TEXTEIDBERView(CType(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Each new row is bound to this table and goes through InitRow before it is returned.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New C01TEXTEIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(C01TEXTEIDBERRow)
            End Get
        End Property


        ''' <summary>
        ''' The concrete row type that NewRow creates and that C01TEXTEIDBERView casts inner rows
        ''' to.
        ''' </summary>
        Public Class C01TEXTEIDBERRow
            Inherits BaseTypes.P6.AKTE.C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow

            Public Sub New(table As C01TEXTEIDBERView.C01TEXTEIDBERTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Holds one C01TEXTEIDBERRow for a C01TEXTEIDBERView, passing both to the base constructor.
    ''' </summary>
    Public Class C01TEXTEIDBERRowView
        Inherits BaseTypes.P6.AKTE.C01TEXTEIDBERView.C01TEXTEIDBERRowView

        Public Sub New(container As C01TEXTEIDBERView, innerRow As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

End Namespace
