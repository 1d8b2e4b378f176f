' Specializes the base EFAB model types into an EFAB document model made of a root view plus four
' child views: BV_MANUELL, BV_UMSATZ, BV_VERGUETUNG and CHECKPOINTIDBER. Each view class owns a
' nested table class and a row-view class, and each table owns a nested row class. A table creates
' typed rows through NewRow and InitRow, and builds views through CreateView. A view wraps every
' inner row in its own row view through NewRow, so the row type a table produces must match the
' cast its view performs. The root table builds its child tables in CreateChildTables, passing
' itself as the parent, and the BV_ tables do the same for their own children.
#Region " U niversal I mports "

Option Strict On
Option Explicit On

Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports PatConstants

Imports PO7DataClassLibrary.BaseTypes.P6

#End Region

Namespace P6.EFAB
''' <summary>
''' Root view of the EFAB document. It reports itself as GUI compatible and presents each row as an
''' EFABRowView.
''' </summary>
Public Class EFABView
    Inherits BaseTypes.P6.EFAB.EFABView

#Region " F actories /  C ostructors"

    ''' <summary>
    ''' Builds a new EFABTable over the document on every call and then chains to the table
    ''' constructor, so two views made from the same document do not share a table instance.
    ''' </summary>
    Public Sub New(ByVal document As EFABDocument)

        Me.New(New EFABTable(document))

    End Sub

    ''' <summary>
    ''' Wraps an existing table, so several views can share one table.
    ''' </summary>
    Public Sub New(ByVal mt As EFABTable)

        MyBase.New(Mt)

    End Sub

    ''' <summary>
    ''' Builds a view limited to the rows that the relation links to this parent row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As EFABRowView, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    ''' <summary>
    ''' Same as the row-view overload, but takes a raw table row as the parent; CreateView in the
    ''' child tables picks between the two by runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As EFABTable.EFABRow, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

#End Region

#Region " P roperties "

    ''' <summary>
    ''' Every view class in this file returns True here.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

#Region " M ethods "

    ''' <summary>
    ''' Called by the base view for each inner row. DirectCast throws InvalidCastException unless
    ''' the row is an EFABTable.EFABRow, which EFABTable.NewRow guarantees.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

        Return New EFABRowView(Me, DirectCast(innerRow, EFABTable.EFABRow))

    End Function

    ''' <summary>
    ''' Must name the same type that NewRow constructs, EFABRowView, or type-driven consumers of the
    ''' view will disagree with the rows it actually holds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(EFABRowView)
        End Get
    End Property

#End Region

#Region " C lasses "

    ''' <summary>
    ''' Table behind EFABView. It produces EFABRow instances and creates the child tables of the
    ''' EFAB document.
    ''' </summary>
    Public Class EFABTable
        Inherits BaseTypes.P6.EFAB.EFABView.EFABTable

#Region "Factories / Constructors"

        ''' <summary>
        ''' Parameterless and protected; it is used only by Clone to get a blank instance of the
        ''' exact derived type.
        ''' </summary>
        Protected Sub New()

        End Sub

        Public Sub New(ByVal document As EFABDocument)

            MyBase.New(document)

        End Sub

#End Region

#Region "Methods"
#Region "Clone"
        ''' <summary>Create a clone of this Table</summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Passing a blank EFABTable to InitClone keeps the clone typed as this class instead
            ' of the base table, so its NewRow, CreateView and child-table overrides still apply.
            Return Me.InitClone(New EFABTable)
        End Function
#End Region

        ''' <summary>
        ''' Constructs eleven child tables, each receiving this table as its parent. The locals are
        ''' never read afterward, so constructing them is the whole effect. The first six use table
        ''' classes nested in view classes; the last five are base types used as they are, so this
        ''' file gives them no specialized view.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()

            Dim manuellTable As New BV_MANUELLView.BV_MANUELLTable(Me)

            Dim umsatzTable As New BV_UMSATZView.BV_UMSATZTable(Me)

            Dim verguetungTable As New BV_VERGUETUNGView.BV_VERGUETUNGTable(Me)

            Dim checkpointTable As New CHECKPOINTIDBERView.CHECKPOINTIDBERTable(Me)

            Dim fegruTable As New FEGRUView.FEGRUTable(Me)

            Dim flatrateTable As New FLATRATEIDBERView.FLATRATEIDBERTable(Me)

            Dim kostenstelleTable As New BaseTypes.P6.EFAB.EFABView.KOSTENSTELLETable(Me)

            Dim userDatAenTable As New BaseTypes.P6.EFAB.EFABView.USERDATAENIDBERTable(Me)

            Dim userDatZuTable As New BaseTypes.P6.EFAB.EFABView.USERDATZUIDBERTable(Me)

            Dim uzKomplexTable As New BaseTypes.P6.EFAB.EFABView.UZKOMPLEXTable(Me)

            Dim uzSrPosTable As New BaseTypes.P6.EFAB.EFABView.UZSRPOSTable(Me)

        End Sub

        ''' <summary>
        ''' Ignores both parentRelation and parentRow and always returns a view over the whole
        ''' table, unlike the child tables below, which dispatch on the parent's type.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            Return New EFABView(Me)

        End Function

        ''' <summary>
        ''' Creates rows as EFABRow so that EFABView.NewRow's DirectCast succeeds. InitRow runs on
        ''' each new row before it is returned.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New EFABRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(EFABRow)
            End Get
        End Property

#End Region

#Region "Classes"

        ''' <summary>
        ''' Adds no members; the type exists so the runtime type checks in the child tables'
        ''' CreateView and the DirectCast in EFABView.NewRow can recognize EFAB rows.
        ''' </summary>
        Public Class EFABRow
            Inherits BaseTypes.P6.EFAB.EFABView.EFABTable.EFABRow

            Public Sub New(ByVal table As EFABTable)
                MyBase.New(table)
            End Sub

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Row wrapper that EFABView.NewRow creates for each EFABRow.
    ''' </summary>
    Public Class EFABRowView
        Inherits BaseTypes.P6.EFAB.EFABView.EFABRowView

        Public Sub New(ByVal container As EFABView, ByVal innerRow As EFABTable.EFABRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

#End Region

End Class

#Region " C hildViews "

''' <summary>
''' View over the BV_MANUELL child table. Its constructors accept either a parent EFAB row or a
''' parent BV_MANUELL row, each in row-view or raw-row form.
''' </summary>
Public Class BV_MANUELLView
    Inherits BaseTypes.P6.EFAB.BV_MANUELLView

    ''' <summary>
    ''' Unfiltered view over a whole BV_MANUELL table; CreateView uses it when no parent row is
    ''' given.
    ''' </summary>
    Public Sub New(ByVal mt As BV_MANUELLTable)

        MyBase.New(Mt)

    End Sub

    ''' <summary>
    ''' Rows of this view are those the relation links to the given EFAB row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As EFABView.EFABRowView, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As EFABView.EFABTable.EFABRow, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    ''' <summary>
    ''' Overload for a BV_MANUELL row acting as the parent of further BV_MANUELL rows through the
    ''' relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_MANUELLRowView, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As BV_MANUELLTable.BV_MANUELLRow, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The cast requires rows from BV_MANUELLTable.NewRow; any other inner row type throws
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_MANUELLRowView(Me, DirectCast(innerRow, BV_MANUELLTable.BV_MANUELLRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_MANUELLRowView)
        End Get
    End Property

    ''' <summary>
    ''' Table nested under EFABTable; its public constructor accepts only an EFABTable as parent.
    ''' </summary>
    Public Class BV_MANUELLTable
        Inherits BaseTypes.P6.EFAB.BV_MANUELLView.BV_MANUELLTable

#Region "Factories / Constructors"

        ''' <summary>
        ''' Used only by Clone to create a blank instance.
        ''' </summary>
        Protected Sub New()

        End Sub

        ''' <summary>
        ''' EFABTable.CreateChildTables calls this with itself as parentTable.
        ''' </summary>
        Public Sub New(ByVal parentTable As EFABView.EFABTable)

            MyBase.New(ParentTable)

        End Sub

#End Region

#Region "Methods"
#Region "Clone"
        ''' <summary>Create a clone of this Table</summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' A blank BV_MANUELLTable handed to InitClone keeps the clone's overrides intact.
            Return Me.InitClone(New BV_MANUELLTable)
        End Function
#End Region

        ''' <summary>
        ''' Constructs three child tables with this table as parent; the locals are discarded, so
        ''' only the construction matters.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()

            Dim manuIdTable As New BaseTypes.P6.EFAB.BV_MANUELLView.MANUIDBERTable(Me)

            Dim manuBetragTable As New BaseTypes.P6.EFAB.BV_MANUELLView.MANUBETRAGBERTable(Me)

            Dim manuBezTable As New BaseTypes.P6.EFAB.BV_MANUELLView.MANUBEZBERTable(Me)

        End Sub

        ''' <summary>
        ''' Chooses the view constructor by the parent's runtime type, tested in this order:
        ''' Nothing, EFAB row view, EFAB row, BV_MANUELL row view, BV_MANUELL row. For example, a
        ''' parentRow that is an EFABView.EFABRowView takes the second branch and yields a view
        ''' filtered by parentRelation under that row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            If parentRow Is Nothing Then
                ' With no parent row, the result is an unfiltered view over the whole table, and
                ' parentRelation is not used.
                Return New BV_MANUELLView(Me)
            ElseIf TypeOf parentRow Is EFABView.EFABRowView Then
                Return New BV_MANUELLView(CType(parentRow, EFABView.EFABRowView), parentRelation)
            ElseIf TypeOf parentRow Is EFABView.EFABTable.EFABRow Then
                Return New BV_MANUELLView(CType(parentRow, EFABView.EFABTable.EFABRow), parentRelation)
            ElseIf TypeOf parentRow Is BV_MANUELLRowView Then
                Return New BV_MANUELLView(CType(parentRow, BV_MANUELLRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_MANUELLTable.BV_MANUELLRow Then
                Return New BV_MANUELLView(CType(parentRow, BV_MANUELLTable.BV_MANUELLRow), parentRelation)
            Else
                ' Any parent of another type is left to the base implementation.
                Return MyBase.CreateView(ParentRelation, ParentRow)
            End If

        End Function

        ''' <summary>
        ''' Rows are created as BV_MANUELLRow to match the cast in BV_MANUELLView.NewRow, then
        ''' passed through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New BV_MANUELLRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_MANUELLRow)
            End Get
        End Property

#End Region

#Region "Classes"

        ''' <summary>
        ''' Marker subclass with no members, needed by the type tests in CreateView and the cast in
        ''' the view's NewRow.
        ''' </summary>
        Public Class BV_MANUELLRow
            Inherits BaseTypes.P6.EFAB.BV_MANUELLView.BV_MANUELLTable.BV_MANUELLRow

            Public Sub New(ByVal table As BV_MANUELLTable)
                MyBase.New(table)
            End Sub

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Wrapper created by BV_MANUELLView.NewRow for each BV_MANUELLRow.
    ''' </summary>
    Public Class BV_MANUELLRowView
        Inherits BaseTypes.P6.EFAB.BV_MANUELLView.BV_MANUELLRowView

        Public Sub New(ByVal container As BV_MANUELLView, ByVal innerRow As BV_MANUELLTable.BV_MANUELLRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

''' <summary>
''' View over the BV_UMSATZ child table, built the same way as BV_MANUELLView with the same four
''' parent-row constructor forms.
''' </summary>
Public Class BV_UMSATZView
    Inherits BaseTypes.P6.EFAB.BV_UMSATZView

    Public Sub New(ByVal mt As BV_UMSATZTable)

        MyBase.New(Mt)

    End Sub

    Public Sub New(ByVal parentRow As EFABView.EFABRowView, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As EFABView.EFABTable.EFABRow, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As BV_UMSATZRowView, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As BV_UMSATZTable.BV_UMSATZRow, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' DirectCast throws unless the inner row was created by BV_UMSATZTable.NewRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_UMSATZRowView(Me, DirectCast(innerRow, BV_UMSATZTable.BV_UMSATZRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_UMSATZRowView)
        End Get
    End Property

    ''' <summary>
    ''' Table nested under EFABTable; it is constructed by EFABTable.CreateChildTables.
    ''' </summary>
    Public Class BV_UMSATZTable
        Inherits BaseTypes.P6.EFAB.BV_UMSATZView.BV_UMSATZTable

#Region "Factories / Constructors"

        Protected Sub New()

        End Sub

        Public Sub New(ByVal parentTable As EFABView.EFABTable)

            MyBase.New(ParentTable)

        End Sub

#End Region

#Region "Methods"
#Region "Clone"
        ''' <summary>Create a clone of this Table</summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone receives a blank BV_UMSATZTable so the clone keeps this class's overrides.
            Return Me.InitClone(New BV_UMSATZTable)
        End Function
#End Region

        ''' <summary>
        ''' Constructs five child tables with this table as parent, each a base type used without a
        ''' specialized view.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()

            Dim umsProdTable As New BaseTypes.P6.EFAB.BV_UMSATZView.UMSPRODBERTable(Me)

            Dim umsBetragTable As New BaseTypes.P6.EFAB.BV_UMSATZView.UMSBETRAGBERTable(Me)

            Dim umsProzTable As New BaseTypes.P6.EFAB.BV_UMSATZView.UMSPROZBERTable(Me)

            Dim umsEinzelBetragTable As New BaseTypes.P6.EFAB.BV_UMSATZView.UMSEINZELBETRAGBERTable(Me)

            Dim umsMengeTable As New BaseTypes.P6.EFAB.BV_UMSATZView.UMSMENGEBERTable(Me)

        End Sub

        ''' <summary>
        ''' Dispatches on the parent's runtime type in the same order as the other tables: Nothing
        ''' gives a whole-table view, the four known EFAB or BV_UMSATZ row forms give a filtered
        ''' view, and anything else goes to the base.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            If parentRow Is Nothing Then
                Return New BV_UMSATZView(Me)
            ElseIf TypeOf parentRow Is EFABView.EFABRowView Then
                Return New BV_UMSATZView(CType(parentRow, EFABView.EFABRowView), parentRelation)
            ElseIf TypeOf parentRow Is EFABView.EFABTable.EFABRow Then
                Return New BV_UMSATZView(CType(parentRow, EFABView.EFABTable.EFABRow), parentRelation)
            ElseIf TypeOf parentRow Is BV_UMSATZRowView Then
                Return New BV_UMSATZView(CType(parentRow, BV_UMSATZRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_UMSATZTable.BV_UMSATZRow Then
                Return New BV_UMSATZView(CType(parentRow, BV_UMSATZTable.BV_UMSATZRow), parentRelation)
            Else
                Return MyBase.CreateView(ParentRelation, ParentRow)
            End If

        End Function

        ''' <summary>
        ''' Produces BV_UMSATZRow so that BV_UMSATZView.NewRow's cast holds.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New BV_UMSATZRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_UMSATZRow)
            End Get
        End Property

#End Region

#Region "Classes"

        ''' <summary>
        ''' Adds no members; it gives the BV_UMSATZ rows their own type for the type tests and casts
        ''' above.
        ''' </summary>
        Public Class BV_UMSATZRow
            Inherits BaseTypes.P6.EFAB.BV_UMSATZView.BV_UMSATZTable.BV_UMSATZRow

            Public Sub New(ByVal table As BV_UMSATZTable)
                MyBase.New(table)
            End Sub

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Created only by BV_UMSATZView.NewRow in this code.
    ''' </summary>
    Public Class BV_UMSATZRowView
        Inherits BaseTypes.P6.EFAB.BV_UMSATZView.BV_UMSATZRowView

        Public Sub New(ByVal container As BV_UMSATZView, ByVal innerRow As BV_UMSATZTable.BV_UMSATZRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

''' <summary>
''' View over the BV_VERGUETUNG child table, structured like the other BV_ views.
''' </summary>
Public Class BV_VERGUETUNGView
    Inherits BaseTypes.P6.EFAB.BV_VERGUETUNGView

    Public Sub New(ByVal mt As BV_VERGUETUNGTable)

        MyBase.New(Mt)

    End Sub

    Public Sub New(ByVal parentRow As EFABView.EFABRowView, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As EFABView.EFABTable.EFABRow, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As BV_VERGUETUNGRowView, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As BV_VERGUETUNGTable.BV_VERGUETUNGRow, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The inner row must come from BV_VERGUETUNGTable.NewRow, or the cast throws.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_VERGUETUNGRowView(Me, DirectCast(innerRow, BV_VERGUETUNGTable.BV_VERGUETUNGRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_VERGUETUNGRowView)
        End Get
    End Property

    ''' <summary>
    ''' Table nested under EFABTable, which constructs it in CreateChildTables.
    ''' </summary>
    Public Class BV_VERGUETUNGTable
        Inherits BaseTypes.P6.EFAB.BV_VERGUETUNGView.BV_VERGUETUNGTable

#Region "Factories / Constructors"

        Protected Sub New()

        End Sub

        Public Sub New(ByVal parentTable As EFABView.EFABTable)

            MyBase.New(ParentTable)

        End Sub

#End Region

#Region "Methods"
#Region "Clone"
        ''' <summary>Create a clone of this Table</summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Keeps the clone typed as BV_VERGUETUNGTable by giving InitClone a blank instance.
            Return Me.InitClone(New BV_VERGUETUNGTable)
        End Function
#End Region

        ''' <summary>
        ''' Constructs six child tables with this table as parent; the discarded locals mean only
        ''' their construction counts.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()

            Dim vergErfTable As New BaseTypes.P6.EFAB.BV_VERGUETUNGView.VERGERFBERTable(Me)

            Dim vergArtTable As New BaseTypes.P6.EFAB.BV_VERGUETUNGView.VERGARTBERTable(Me)

            Dim vergBeteilnTable As New BaseTypes.P6.EFAB.BV_VERGUETUNGView.VERGBETEILNBERTable(Me)

            Dim vergAnteilATable As New BaseTypes.P6.EFAB.BV_VERGUETUNGView.VERGANTEILABERTable(Me)

            Dim vergGezahltTable As New BaseTypes.P6.EFAB.BV_VERGUETUNGView.VERGGEZAHLTBERTable(Me)

            Dim vergZahlBetrTable As New BaseTypes.P6.EFAB.BV_VERGUETUNGView.VERGZAHLBETRBERTable(Me)

        End Sub

        ''' <summary>
        ''' The same ordered type dispatch as the other tables. A BV_VERGUETUNGRow parent, for
        ''' instance, fails the first four tests and takes the fifth branch.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            If parentRow Is Nothing Then
                Return New BV_VERGUETUNGView(Me)
            ElseIf TypeOf parentRow Is EFABView.EFABRowView Then
                Return New BV_VERGUETUNGView(CType(parentRow, EFABView.EFABRowView), parentRelation)
            ElseIf TypeOf parentRow Is EFABView.EFABTable.EFABRow Then
                Return New BV_VERGUETUNGView(CType(parentRow, EFABView.EFABTable.EFABRow), parentRelation)
            ElseIf TypeOf parentRow Is BV_VERGUETUNGRowView Then
                Return New BV_VERGUETUNGView(CType(parentRow, BV_VERGUETUNGRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_VERGUETUNGTable.BV_VERGUETUNGRow Then
                Return New BV_VERGUETUNGView(CType(parentRow, BV_VERGUETUNGTable.BV_VERGUETUNGRow), parentRelation)
            Else
                Return MyBase.CreateView(ParentRelation, ParentRow)
            End If

        End Function

        ''' <summary>
        ''' Creates BV_VERGUETUNGRow instances, the type the view's NewRow casts to.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New BV_VERGUETUNGRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_VERGUETUNGRow)
            End Get
        End Property

#End Region

#Region "Classes"

        Public Class BV_VERGUETUNGRow
            Inherits BaseTypes.P6.EFAB.BV_VERGUETUNGView.BV_VERGUETUNGTable.BV_VERGUETUNGRow

            Public Sub New(ByVal table As BV_VERGUETUNGTable)
                MyBase.New(table)
            End Sub

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Wrapper created by BV_VERGUETUNGView.NewRow.
    ''' </summary>
    Public Class BV_VERGUETUNGRowView
        Inherits BaseTypes.P6.EFAB.BV_VERGUETUNGView.BV_VERGUETUNGRowView

        Public Sub New(ByVal container As BV_VERGUETUNGView, ByVal innerRow As BV_VERGUETUNGTable.BV_VERGUETUNGRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

''' <summary>
''' View over the CHECKPOINTIDBER child table, with the same constructor forms as the BV_ views.
''' </summary>
Public Class CHECKPOINTIDBERView
    Inherits BaseTypes.P6.EFAB.CHECKPOINTIDBERView

    Public Sub New(ByVal mt As CHECKPOINTIDBERTable)

        MyBase.New(Mt)

    End Sub

    Public Sub New(ByVal parentRow As EFABView.EFABRowView, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As EFABView.EFABTable.EFABRow, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As CHECKPOINTIDBERRowView, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As CHECKPOINTIDBERTable.CHECKPOINTIDBERRow, ByVal relation As ModelRelation)

        MyBase.New(ParentRow, relation)

    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Throws InvalidCastException for any inner row not created as CHECKPOINTIDBERRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New CHECKPOINTIDBERRowView(Me, DirectCast(innerRow, CHECKPOINTIDBERTable.CHECKPOINTIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(CHECKPOINTIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Unlike the BV_ tables, this table does not override CreateChildTables, so whatever the base
    ''' class does for children applies unchanged.
    ''' </summary>
    Public Class CHECKPOINTIDBERTable
        Inherits BaseTypes.P6.EFAB.CHECKPOINTIDBERView.CHECKPOINTIDBERTable

#Region "Factories / Constructors"

        Protected Sub New()

        End Sub

        Public Sub New(ByVal parentTable As EFABView.EFABTable)

            MyBase.New(ParentTable)

        End Sub

#End Region

#Region "Methods"
#Region "Clone"
        ''' <summary>Create a clone of this Table</summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' A blank CHECKPOINTIDBERTable passed to InitClone keeps the clone's overrides.
            Return Me.InitClone(New CHECKPOINTIDBERTable)
        End Function
#End Region

        ''' <summary>
        ''' Ordered dispatch on the parent row's type; a null parent gives a whole-table view, and
        ''' unrecognized types fall back to the base.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            If parentRow Is Nothing Then
                Return New CHECKPOINTIDBERView(Me)
            ElseIf TypeOf parentRow Is EFABView.EFABRowView Then
                Return New CHECKPOINTIDBERView(CType(parentRow, EFABView.EFABRowView), parentRelation)
            ElseIf TypeOf parentRow Is EFABView.EFABTable.EFABRow Then
                Return New CHECKPOINTIDBERView(CType(parentRow, EFABView.EFABTable.EFABRow), parentRelation)
            ElseIf TypeOf parentRow Is CHECKPOINTIDBERRowView Then
                Return New CHECKPOINTIDBERView(CType(parentRow, CHECKPOINTIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is CHECKPOINTIDBERTable.CHECKPOINTIDBERRow Then
                Return New CHECKPOINTIDBERView(CType(parentRow, CHECKPOINTIDBERTable.CHECKPOINTIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(ParentRelation, ParentRow)
            End If

        End Function

        ''' <summary>
        ''' The row type created here must stay in step with the cast in CHECKPOINTIDBERView.NewRow
        ''' and with RowType below.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New CHECKPOINTIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CHECKPOINTIDBERRow)
            End Get
        End Property

#End Region

#Region "Classes"

        ''' <summary>
        ''' Marker subclass with no members, used by the type tests and the cast.
        ''' </summary>
        Public Class CHECKPOINTIDBERRow
            Inherits BaseTypes.P6.EFAB.CHECKPOINTIDBERView.CHECKPOINTIDBERTable.CHECKPOINTIDBERRow

            Public Sub New(ByVal table As CHECKPOINTIDBERTable)
                MyBase.New(table)
            End Sub

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Wrapper created by CHECKPOINTIDBERView.NewRow for each CHECKPOINTIDBERRow.
    ''' </summary>
    Public Class CHECKPOINTIDBERRowView
        Inherits BaseTypes.P6.EFAB.CHECKPOINTIDBERView.CHECKPOINTIDBERRowView

        Public Sub New(ByVal container As CHECKPOINTIDBERView, ByVal innerRow As CHECKPOINTIDBERTable.CHECKPOINTIDBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

#End Region
End Namespace
