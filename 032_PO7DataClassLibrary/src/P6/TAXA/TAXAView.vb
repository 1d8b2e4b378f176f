' Specialises the base types of the TAXA model so that every table, view and row these overrides
' create is the subclass declared here. A TAXADocument yields a TAXATable, and that table's
' CreateChildTables builds the dependent tables, passing itself to each; three of them are the BV_
' tables defined further down. A view wraps either a table or a parent row plus a ModelRelation,
' and its NewRow override wraps each inner table row in the matching row view. The BV_ child
' tables resolve CreateView by testing the runtime type of the parent row and calling the
' constructor overload for that type, falling back to the base implementation for anything else.
Imports ObroFen.Data
Imports PO7DataClassLibrary.P6.TAXA.BV_AKTIONDTIDBERView
Imports PO7DataClassLibrary.P6.TAXA.BV_BMERKMIDBERView
Imports PO7DataClassLibrary.P6.TAXA.BV_BTRCODEIDBERView

Namespace P6.TAXA

''' <summary>
''' View over the TAXA table; it declares no state of its own and only narrows the types its base
''' creates and reports.
''' </summary>
Public Class TAXAView 
    Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView

#Region "Construction and Initialization"

    ''' <summary>
    ''' Builds a fresh TAXATable for the document and chains to the table constructor, so each call
    ''' through this overload gets its own table instance.
    ''' </summary>
    Public Sub New(ByVal document As TAXADocument)
        Me.New(New TAXATable(document))
    End Sub

    ''' <summary>
    ''' Wraps an existing table directly; TAXATable.CreateView uses this form, passing the table
    ''' itself.
    ''' </summary>
    Public Sub New(ByVal mt As TAXATable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Child-view form, bound to a parent row view and the relation that leads to this table.
    ''' </summary>
    Public Sub New(ByVal parentRow As TAXARowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view overload but for a raw TAXARow, so a caller holding either form of the
    ''' parent can build the view without converting it.
    ''' </summary>
    Public Sub New(ByVal parentRow As TAXATable.TAXARow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "GUI and Validation Compatibility"

    ''' <summary>
    ''' Reported as True unconditionally; nothing about the instance is checked.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps an inner row of the table in a TAXARowView; the CType cast makes any inner row that is
    ''' not a TAXATable.TAXARow fail with InvalidCastException instead of producing a wrapper.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New TAXARowView(Me, CType(innerRow, TAXATable.TAXARow))
    End Function

    ''' <summary>
    ''' Names the same type that NewRow builds, so RowType and NewRow have to be changed together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(TAXARowView)
        End Get
    End Property

    ''' <summary>
    ''' Table class nested in the view; it overrides cloning, child-table creation, view creation
    ''' and row creation so each yields the concrete types of this namespace.
    ''' </summary>
    Public Class TAXATable
        Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXATable

#Region "Construction and Initialization"

        ''' <summary>
        ''' Protected and document-free, so outside code cannot make an unattached table; Clone uses
        ''' it to get an empty instance.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Normal entry point, reached from the TAXAView document constructor.
        ''' </summary>
        Public Sub New(ByVal document As TAXADocument)
            MyBase.New(document)
        End Sub

#End Region

#Region "Child Tables"

        ''' <summary>
        ''' Creates a TAXATable rather than a base table so the clone keeps these overrides, then
        ''' returns whatever InitClone gives back for it.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return InitClone(New TAXATable())
        End Function

        ''' <summary>
        ''' Constructs each dependent table of TAXA with Me as argument, in the listed order; adding
        ''' a child table means adding one more line here.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim childTable As Object
            childTable = New BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable(Me)
            childTable = New BV_BMERKMIDBERView.BV_BMERKMIDBERTable(Me)
            childTable = New BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable(Me)
            childTable = New BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable(Me)
            childTable = New FEGRUView.FEGRUTable(Me)
            childTable = New FLLIDBERView.FLLIDBERTable(Me)
            childTable = New RGSUMBTRIDBERView.RGSUMBTRIDBERTable(Me)
            childTable = New SONSTDTIDBERView.SONSTDTIDBERTable(Me)
            childTable = New SORTKYBERView.SORTKYBERTable(Me)
            ' From here on, every child table except TAXANLASSTable is a base type from BaseTypes
            ' rather than a subclass declared in this namespace.
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.AKTABRSTUFETable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.BEASTATUSTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.LZTAKTIONIDTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.LZTAKTIONUIDTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.LZTREAKTIONIDTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.LZTREAKTIONUIDTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.NAMEAGANIDTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.NEXTAKTIONIDTable(Me)
            childTable = New TAXANLASSView.TAXANLASSTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXLDSLTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXZHLÜBERPERSTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.USERDATAENIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.USERDATZUIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.UZTable(Me)
        End Sub

        ''' <summary>
        ''' Ignores both arguments and always returns a root view over this table, unlike the BV_
        ''' tables below, which branch on the parent row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            Return New TAXAView(Me)
        End Function

#End Region

#Region "Row Handling"

        ''' <summary>
        ''' Creates the concrete TAXARow and returns it after InitRow, so rows made through this
        ''' table are of the type RowType reports.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New TAXARow(Me))
        End Function

        ''' <summary>
        ''' Must stay in step with NewRow above, which builds this same class.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(TAXARow)
            End Get
        End Property

        ''' <summary>
        ''' Shadows the base row class so that TAXATable.TAXARow in this namespace names this
        ''' subclass; it adds only the typed constructor.
        ''' </summary>
        Public Shadows Class TAXARow
            Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXATable.TAXARow

            Public Sub New(ByVal table As TAXATable)
                MyBase.New(table)
            End Sub

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Row view produced by TAXAView.NewRow; it pairs the owning view with the inner table row it
    ''' presents.
    ''' </summary>
    Public Shadows Class TAXARowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXARowView

        Public Sub New(ByVal container As TAXAView, ByVal innerRow As TAXATable.TAXARow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

''' <summary>
''' View over the BV_AKTIONDTIDBER table, whose table is created under TAXATable; the view can be
''' rooted at the table itself, at a TAXA row in either form, or at a row of its own table in either
''' form.
''' </summary>
Public Class BV_AKTIONDTIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_AKTIONDTIDBERView

#Region "Construction and Initialization"

    ''' <summary>
    ''' Root form over a table alone; CreateView uses it when no parent row is given.
    ''' </summary>
    Public Sub New(ByVal mt As BV_AKTIONDTIDBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Parent is a TAXA row view, reached through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Self-parent form: a row of this same table acts as parent, which the matching CreateView
    ''' branch passes through with its relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_AKTIONDTIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "GUI and Validation Compatibility"

    ''' <summary>
    ''' Reported as True unconditionally, as for TAXAView.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Same wrapping pattern as TAXAView.NewRow, narrowed to this table's row type; any other inner
    ''' row type makes the cast throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_AKTIONDTIDBERRowView(Me, CType(innerRow, BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_AKTIONDTIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Table for BV_AKTIONDTIDBER; the public constructor requires the TAXA table as parent, while
    ''' the protected one serves Clone.
    ''' </summary>
    Public Class BV_AKTIONDTIDBERTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable

#Region "Construction and Initialization"

        Protected Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Called from TAXATable.CreateChildTables with that table as argument.
        ''' </summary>
        Public Sub New(ByVal parentTable As TAXAView.TAXATable)
            MyBase.New(parentTable)
        End Sub

#End Region

#Region "Child Tables"

        ''' <summary>
        ''' Uses the protected constructor so the clone keeps this subclass and its overrides.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return InitClone(New BV_AKTIONDTIDBERTable())
        End Function

        ''' <summary>
        ''' Two child tables hang under this one, both base types, each given this table.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim childTable As Object
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_AKTIONDTIDBERView.AKTIONDTIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_AKTIONDTIDBERView.AKTIONUIDIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow. For example, given
        ''' Nothing it returns a view over Me alone; given a TAXAView.TAXARowView it returns a child
        ''' view of that row through parentRelation; any other type goes to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' No parent row means a root view, and parentRelation is not used in this case.
            If parentRow Is Nothing Then
                Return New BV_AKTIONDTIDBERView(Me)
            ElseIf TypeOf (parentRow) Is TAXAView.TAXARowView Then
                ' The branches test for the subclasses declared in this file, so a row that is
                ' only a base-type row falls through to MyBase.CreateView.
                Return New BV_AKTIONDTIDBERView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
            ElseIf TypeOf (parentRow) Is TAXAView.TAXATable.TAXARow Then
                Return New BV_AKTIONDTIDBERView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
            ElseIf TypeOf (parentRow) Is BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERRowView Then
                ' A row view of this same table as parent selects the self-parent constructor
                ' overload.
                Return New BV_AKTIONDTIDBERView(CType(parentRow, BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow Then
                Return New BV_AKTIONDTIDBERView(CType(parentRow, BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow), parentRelation)
            Else
                ' Fallback for any other parent type; what it returns is decided by the base
                ' class.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

#End Region

#Region "Row Handling"

        ''' <summary>
        ''' Row creation narrowed like TAXATable.NewRow; RowType below must name the same class.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_AKTIONDTIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_AKTIONDTIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Shadows the base row class so the name resolves to this subclass inside the table.
        ''' </summary>
        Public Shadows Class BV_AKTIONDTIDBERRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow

            Public Sub New(ByVal table As BV_AKTIONDTIDBERTable)
                MyBase.New(table)
            End Sub

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Row view produced by NewRow of BV_AKTIONDTIDBERView.
    ''' </summary>
    Public Shadows Class BV_AKTIONDTIDBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERRowView

        Public Sub New(ByVal container As BV_AKTIONDTIDBERView, ByVal innerRow As BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

''' <summary>
''' Same structure as BV_AKTIONDTIDBERView, applied to the BV_BMERKMIDBER table created under
''' TAXATable.
''' </summary>
Public Class BV_BMERKMIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BMERKMIDBERView

#Region "Construction and Initialization"

    Public Sub New(ByVal mt As BV_BMERKMIDBERTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Self-parent form, selected by CreateView when the parent is a row view of this same table.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_BMERKMIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_BMERKMIDBERTable.BV_BMERKMIDBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "GUI and Validation Compatibility"

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps inner rows of BV_BMERKMIDBERTable; any other row type makes the cast throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_BMERKMIDBERRowView(Me, CType(innerRow, BV_BMERKMIDBERTable.BV_BMERKMIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_BMERKMIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Table for BV_BMERKMIDBER; the public constructor takes the TAXA table as parent, the
    ''' protected one serves Clone.
    ''' </summary>
    Public Class BV_BMERKMIDBERTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BMERKMIDBERView.BV_BMERKMIDBERTable

#Region "Construction and Initialization"

        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal parentTable As TAXAView.TAXATable)
            MyBase.New(parentTable)
        End Sub

#End Region

#Region "Child Tables"

        Public Overrides Function Clone() As ModelTable
            Return InitClone(New BV_BMERKMIDBERTable())
        End Function

        ''' <summary>
        ''' Three child tables hang under this one, all base types, each given this table.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim childTable As Object
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BMERKMIDBERView.BMERKMIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BMERKMIDBERView.BMERKMADRSIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BMERKMIDBERView.BMERKMMANBERTable(Me)
        End Sub

        ''' <summary>
        ''' Same dispatch as BV_AKTIONDTIDBERTable.CreateView: Nothing gives a root view, each of
        ''' the four known parent types selects its constructor overload, and anything else goes to
        ''' the base class.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New BV_BMERKMIDBERView(Me)
            ElseIf TypeOf (parentRow) Is TAXAView.TAXARowView Then
                Return New BV_BMERKMIDBERView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
            ElseIf TypeOf (parentRow) Is TAXAView.TAXATable.TAXARow Then
                Return New BV_BMERKMIDBERView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
            ElseIf TypeOf (parentRow) Is BV_BMERKMIDBERView.BV_BMERKMIDBERRowView Then
                Return New BV_BMERKMIDBERView(CType(parentRow, BV_BMERKMIDBERView.BV_BMERKMIDBERRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow Then
                Return New BV_BMERKMIDBERView(CType(parentRow, BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

#End Region

#Region "Row Handling"

        ''' <summary>
        ''' Returns the concrete row after InitRow; RowType below reports the same class.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_BMERKMIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_BMERKMIDBERRow)
            End Get
        End Property

        Public Shadows Class BV_BMERKMIDBERRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow

            Public Sub New(ByVal table As BV_BMERKMIDBERTable)
                MyBase.New(table)
            End Sub

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Row view produced by NewRow of BV_BMERKMIDBERView.
    ''' </summary>
    Public Shadows Class BV_BMERKMIDBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BMERKMIDBERView.BV_BMERKMIDBERRowView

        Public Sub New(ByVal container As BV_BMERKMIDBERView, ByVal innerRow As BV_BMERKMIDBERTable.BV_BMERKMIDBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

''' <summary>
''' Same structure again, for the BV_BTRCODEIDBER table created under TAXATable.
''' </summary>
Public Class BV_BTRCODEIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView

#Region "Construction and Initialization"

    Public Sub New(ByVal mt As BV_BTRCODEIDBERTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_BTRCODEIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "GUI and Validation Compatibility"

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps inner rows of BV_BTRCODEIDBERTable in the row view declared below.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_BTRCODEIDBERRowView(Me, CType(innerRow, BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_BTRCODEIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Table for BV_BTRCODEIDBER, with the same pair of constructors as the other BV_ tables.
    ''' </summary>
    Public Class BV_BTRCODEIDBERTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable

#Region "Construction and Initialization"

        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal parentTable As TAXAView.TAXATable)
            MyBase.New(parentTable)
        End Sub

#End Region

#Region "Child Tables"

        Public Overrides Function Clone() As ModelTable
            Return InitClone(New BV_BTRCODEIDBERTable())
        End Function

        ''' <summary>
        ''' Twelve child tables hang under this one, all base types, each constructed with this
        ''' table in the listed order.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim childTable As Object
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.BTRCODEIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.ABRCODEIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.FAKTORIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.FREMDWBTRIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.FREMDWSLIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.IDCODEIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.RGWBTRIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.UIDBEAIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.WFAKTORNACHEUROIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.WFAKTORVONEUROIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.WKURSNACHEUROIDBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.WKURSVONEUROIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Same type-based dispatch as the other BV_ tables; with a raw BV_BTRCODEIDBERRow as
        ''' parent, for example, the last typed branch picks the row overload and passes
        ''' parentRelation along.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New BV_BTRCODEIDBERView(Me)
            ElseIf TypeOf (parentRow) Is TAXAView.TAXARowView Then
                Return New BV_BTRCODEIDBERView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
            ElseIf TypeOf (parentRow) Is TAXAView.TAXATable.TAXARow Then
                Return New BV_BTRCODEIDBERView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
            ElseIf TypeOf (parentRow) Is BV_BTRCODEIDBERView.BV_BTRCODEIDBERRowView Then
                Return New BV_BTRCODEIDBERView(CType(parentRow, BV_BTRCODEIDBERView.BV_BTRCODEIDBERRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow Then
                Return New BV_BTRCODEIDBERView(CType(parentRow, BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

#End Region

#Region "Row Handling"

        ''' <summary>
        ''' Returns the concrete row after InitRow, keeping it in step with RowType.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_BTRCODEIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_BTRCODEIDBERRow)
            End Get
        End Property

        Public Shadows Class BV_BTRCODEIDBERRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow

            Public Sub New(ByVal table As BV_BTRCODEIDBERTable)
                MyBase.New(table)
            End Sub

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Row view produced by NewRow of BV_BTRCODEIDBERView, pairing that view with one inner row.
    ''' </summary>
    Public Shadows Class BV_BTRCODEIDBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_BTRCODEIDBERView.BV_BTRCODEIDBERRowView

        Public Sub New(ByVal container As BV_BTRCODEIDBERView, ByVal innerRow As BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class


End Namespace
