' Supplies four concrete view classes over the data model, each deriving from its base class in
' BaseTypes and filling in the typed parts that base leaves open. Each view nests a table class
' and a row-view class, and each table nests its own row class. A table creates rows of its nested
' row type, constructs child tables in CreateChildTables, and in CreateView picks the view
' constructor that matches the runtime type of the parent row. The view then wraps table rows in
' its row-view class through NewRow(innerRow). Both RowType properties report the classes that
' these factory methods produce.
Imports PO7DataClassLibrary.PW
Imports ObroFen.Data
Imports ObroFen

Namespace PW.AKTEFHGIIS
    ''' <summary>
    ''' View for BV_SENIOAZBER data. Its constructors let it be built over the whole table, below a
    ''' P5AKTE row, or below one of its own rows.
    ''' </summary>
    Public Class BV_SENIOAZBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_SENIOAZBERView


        ''' <summary>
        ''' Builds a view over the whole table with no parent row. CreateView uses this constructor
        ''' when it is given Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_SENIOAZBERTable)
            MyBase.new(mt)
        End Sub

        ''' <summary>
        ''' The parent-row constructors pair a row with the relation that links it to this view's
        ''' data. Both the row-view form and the raw-row form are accepted, so CreateView can pass a
        ''' typed row on without converting it first.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        ''' <summary>
        ''' These two own-row constructors let a view of this type sit beneath a row of the same
        ''' type.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_SENIOAZBERRowView, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_SENIOAZBERTable.BV_SENIOAZBERRow, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Returns True unconditionally to any code that checks this flag.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in this view's row-view class. CType throws InvalidCastException if
        ''' innerRow is not a BV_SENIOAZBERRow, so the table must produce only that row type, which
        ''' its NewRow does.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_SENIOAZBERRowView(Me, CType(innerRow, BV_SENIOAZBERTable.BV_SENIOAZBERRow))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow(innerRow) creates, so callers that inspect row
        ''' types see the wrapper rather than the inner table row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_SENIOAZBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Typed table behind the view. It fixes the row class, the set of child tables and the
        ''' view factory.
        ''' </summary>
        Public Class BV_SENIOAZBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_SENIOAZBERView.BV_SENIOAZBERTable


            ''' <summary>
            ''' Parameterless constructor used by Clone. It takes no P5AKTETable and implicitly
            ''' calls the base parameterless constructor.
            ''' </summary>
            Protected Sub New()
            End Sub


            ''' <summary>
            ''' Passes the caller's P5AKTETable to the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.new(parentTable)
            End Sub

            ''' <summary>
            ''' Copies definition-level state only. The new table gets this table's Expressions and
            ''' ExtendedProperties, but no rows are copied here, and because it is built with the
            ''' parameterless constructor it receives no P5AKTETable.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim cln As ModelTable = New BV_SENIOAZBERTable
                Me.Expressions.CopyTo(cln.Expressions)
                ' On the clone, ExtendedProperties is reached through its ModelRowContainer type,
                ' while Me reaches it directly.
                Me.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
                Return cln
            End Function


            ''' <summary>
            ''' Constructs eight child table objects and passes this table to each constructor.
            ''' Anything these tables contribute to this table comes from those constructor calls.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim senioAzberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_SENIOAZBERView.SENIOAZBERTable(Me)
                Dim senioDtberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_SENIOAZBERView.SENIODTBERTable(Me)
                Dim senioLdberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_SENIOAZBERView.SENIOLDBERTable(Me)
                Dim senioTeilberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_SENIOAZBERView.SENIOTEILBERTable(Me)
                Dim senioAuswoberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_SENIOAZBERView.SENIOAUSWOBERTable(Me)
                Dim senioAnmdtberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_SENIOAZBERView.SENIOANMDTBERTable(Me)
                Dim senioAnmazberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_SENIOAZBERView.SENIOANMAZBERTable(Me)
                Dim senioPridtberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_SENIOAZBERView.SENIOPRIDTBERTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses a view constructor from the runtime type of parentRow. For example, a
            ''' P5AKTERow argument fails the row-view test, matches the second test and yields New
            ''' BV_SENIOAZBERView(row, parentRelation). Any type not listed falls through to the
            ''' base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Without this check, Nothing would fail every TypeOf test below and reach
                ' MyBase.CreateView instead of producing the whole-table view.
                If parentRow Is Nothing Then
                    Return New BV_SENIOAZBERView(Me)
                End If

                If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New BV_SENIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_SENIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                End If
                If TypeOf parentRow Is BV_SENIOAZBERRowView Then
                    Return New BV_SENIOAZBERView(DirectCast(parentRow, BV_SENIOAZBERView.BV_SENIOAZBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow Then
                    Return New BV_SENIOAZBERView(DirectCast(parentRow, BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates a row of the nested row class and has the base InitRow prepare it before
            ''' returning. RowType below must stay in step with this class.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_SENIOAZBERTable.BV_SENIOAZBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_SENIOAZBERTable.BV_SENIOAZBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Row class produced by NewRow. It only forwards its owning table to the base row.
            ''' </summary>
            Public Class BV_SENIOAZBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow

                Public Sub New(ByVal table As BV_SENIOAZBERTable)
                    MyBase.new(table)
                End Sub

            End Class
        End Class
        ''' <summary>
        ''' Row wrapper that the view hands out. The base constructor receives both the containing
        ''' view and the inner table row.
        ''' </summary>
        Public Class BV_SENIOAZBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_SENIOAZBERView.BV_SENIOAZBERRowView

            Public Sub New(ByVal container As BV_SENIOAZBERView, ByVal innerRow As BV_SENIOAZBERTable.BV_SENIOAZBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Same structure as BV_SENIOAZBERView, here for BV_VARFLDIDBER data. Only the set of child
    ''' tables differs.
    ''' </summary>
    Public Class BV_VARFLDIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_VARFLDIDBERView

        ''' <summary>
        ''' Whole-table view, chosen by CreateView when the parent row is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_VARFLDIDBERTable)
            MyBase.new(mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors match, one for one, the four row types that CreateView
        ''' tests for.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_VARFLDIDBERRowView, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_VARFLDIDBERTable.BV_VARFLDIDBERRow, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType fails with InvalidCastException unless innerRow is a BV_VARFLDIDBERRow, which is
        ''' the only type this table's NewRow creates.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_VARFLDIDBERRowView(Me, CType(innerRow, BV_VARFLDIDBERTable.BV_VARFLDIDBERRow))
        End Function

        ''' <summary>
        ''' Must agree with the wrapper class created by NewRow(innerRow).
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_VARFLDIDBERRowView)
            End Get
        End Property


        Public Class BV_VARFLDIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_VARFLDIDBERView.BV_VARFLDIDBERTable

            ''' <summary>
            ''' Used only by Clone, so no P5AKTETable reaches the base constructor.
            ''' </summary>
            Protected Sub New()
            End Sub


            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.new(parentTable)
            End Sub

            ''' <summary>
            ''' The clone starts empty and receives only the Expressions and ExtendedProperties of
            ''' this table.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim cln As ModelTable = New BV_VARFLDIDBERTable
                Me.Expressions.CopyTo(cln.Expressions)
                Me.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
                Return cln
            End Function


            ''' <summary>
            ''' Constructs a single child table, VARFLDIDBERTable, with this table as its
            ''' constructor argument.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim varfldidberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_VARFLDIDBERView.VARFLDIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Tests run in a fixed order: Nothing, P5AKTE row view, P5AKTE row, own row view, own
            ''' row, then the base method. An unlisted type is left to MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BV_VARFLDIDBERView(Me)
                End If

                If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New BV_VARFLDIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_VARFLDIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                End If
                If TypeOf parentRow Is BV_VARFLDIDBERRowView Then
                    Return New BV_VARFLDIDBERView(DirectCast(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow Then
                    Return New BV_VARFLDIDBERView(DirectCast(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' InitRow prepares the new BV_VARFLDIDBERRow before it is returned, so callers get a
            ''' row already prepared by the base table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_VARFLDIDBERTable.BV_VARFLDIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
                End Get
            End Property

            Public Class BV_VARFLDIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow

                Public Sub New(ByVal table As BV_VARFLDIDBERTable)
                    MyBase.new(table)
                End Sub

            End Class
        End Class
        ''' <summary>
        ''' Row-view wrapper whose class is reported by the view's RowType.
        ''' </summary>
        Public Class BV_VARFLDIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_VARFLDIDBERView.BV_VARFLDIDBERRowView

            Public Sub New(ByVal container As BV_VARFLDIDBERView, ByVal innerRow As BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Same pattern again, for BV_VERWEIIDBER data, with three child tables.
    ''' </summary>
    Public Class BV_VERWEIIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_VERWEIIDBERView

        ''' <summary>
        ''' Whole-table constructor, used when CreateView receives no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As BV_VERWEIIDBERTable)
            MyBase.new(mt)
        End Sub

        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets this view be nested under a row view of its own kind.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_VERWEIIDBERRowView, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_VERWEIIDBERTable.BV_VERWEIIDBERRow, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Requires innerRow to be a BV_VERWEIIDBERRow. Any other type makes CType throw.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_VERWEIIDBERRowView(Me, CType(innerRow, BV_VERWEIIDBERTable.BV_VERWEIIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_VERWEIIDBERRowView)
            End Get
        End Property


        Public Class BV_VERWEIIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_VERWEIIDBERView.BV_VERWEIIDBERTable

            Protected Sub New()
            End Sub


            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.new(parentTable)
            End Sub

            ''' <summary>
            ''' Copies Expressions and ExtendedProperties into a table built with the parameterless
            ''' constructor. Rows and the P5AKTE link are not carried over by this code.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim cln As ModelTable = New BV_VERWEIIDBERTable
                Me.Expressions.CopyTo(cln.Expressions)
                Me.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
                Return cln
            End Function


            ''' <summary>
            ''' Constructs three child tables, each given this table as its constructor argument.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim verweiidberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_VERWEIIDBERView.VERWEIIDBERTable(Me)
                Dim verweibemidberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_VERWEIIDBERView.VERWEIBEMIDBERTable(Me)
                Dim verweiipcidberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_VERWEIIDBERView.VERWEIIPCIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' For example, a BV_VERWEIIDBERRowView parent fails both P5AKTE tests and matches the
            ''' third, so the new view is built beneath a row of its own kind together with
            ''' parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BV_VERWEIIDBERView(Me)
                End If

                If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New BV_VERWEIIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_VERWEIIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                End If
                If TypeOf parentRow Is BV_VERWEIIDBERRowView Then
                    Return New BV_VERWEIIDBERView(DirectCast(parentRow, BV_VERWEIIDBERView.BV_VERWEIIDBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow Then
                    Return New BV_VERWEIIDBERView(DirectCast(parentRow, BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' RowType must report the same class that this method creates.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_VERWEIIDBERTable.BV_VERWEIIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Typed row for this table. It only forwards the owning table to its base.
            ''' </summary>
            Public Class BV_VERWEIIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow

                Public Sub New(ByVal table As BV_VERWEIIDBERTable)
                    MyBase.new(table)
                End Sub

            End Class
        End Class
        ''' <summary>
        ''' Wrapper that pairs the view with one inner BV_VERWEIIDBERRow.
        ''' </summary>
        Public Class BV_VERWEIIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_VERWEIIDBERView.BV_VERWEIIDBERRowView

            Public Sub New(ByVal container As BV_VERWEIIDBERView, ByVal innerRow As BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
    ''' <summary>
    ''' Same pattern for C01TEXTEIDBER data. Unlike the other three tables, this one does not
    ''' override CreateChildTables, so child-table creation is left to the base table.
    ''' </summary>
    Public Class C01TEXTEIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.C01TEXTEIDBERView

        ''' <summary>
        ''' Whole-table constructor, used by CreateView when it is given Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As C01TEXTEIDBERTable)
            MyBase.new(mt)
        End Sub

        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As C01TEXTEIDBERRowView, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a raw row of this view's own table, so CreateView does not need to find a row
        ''' view first.
        ''' </summary>
        Public Sub New(ByVal parentRow As C01TEXTEIDBERTable.C01TEXTEIDBERRow, ByVal relation As ModelRelation)
            MyBase.new(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Casts innerRow to C01TEXTEIDBERRow. A row of any other type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New C01TEXTEIDBERRowView(Me, CType(innerRow, C01TEXTEIDBERTable.C01TEXTEIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(C01TEXTEIDBERRowView)
            End Get
        End Property


        ''' <summary>
        ''' Typed table for the C01TEXTEIDBER view. It fixes the row class and the view factory.
        ''' </summary>
        Public Class C01TEXTEIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.C01TEXTEIDBERView.C01TEXTEIDBERTable

            ''' <summary>
            ''' Parameterless constructor that exists so Clone can create an unattached copy.
            ''' </summary>
            Protected Sub New()
            End Sub


            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.new(parentTable)
            End Sub

            ''' <summary>
            ''' Only Expressions and ExtendedProperties are copied. The clone holds no rows from
            ''' this table.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim cln As ModelTable = New C01TEXTEIDBERTable
                Me.Expressions.CopyTo(cln.Expressions)
                Me.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
                Return cln
            End Function


            ''' <summary>
            ''' Uses the same dispatch order as the other three CreateView methods. Nothing gives
            ''' the whole-table view, and unrecognised types go to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New C01TEXTEIDBERView(Me)
                End If

                If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New C01TEXTEIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New C01TEXTEIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                End If
                If TypeOf parentRow Is C01TEXTEIDBERRowView Then
                    Return New C01TEXTEIDBERView(DirectCast(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow Then
                    Return New C01TEXTEIDBERView(DirectCast(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' InitRow prepares the new C01TEXTEIDBERRow. It is the only row type that
            ''' NewRow(innerRow) on the view accepts.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New C01TEXTEIDBERTable.C01TEXTEIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(C01TEXTEIDBERTable.C01TEXTEIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Row class created by NewRow. It forwards its table to the base row.
            ''' </summary>
            Public Class C01TEXTEIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow

                Public Sub New(ByVal table As C01TEXTEIDBERTable)
                    MyBase.new(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Row wrapper that the view returns for each inner C01TEXTEIDBERRow.
        ''' </summary>
        Public Class C01TEXTEIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.C01TEXTEIDBERView.C01TEXTEIDBERRowView

            Public Sub New(ByVal container As C01TEXTEIDBERView, ByVal innerRow As C01TEXTEIDBERTable.C01TEXTEIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
