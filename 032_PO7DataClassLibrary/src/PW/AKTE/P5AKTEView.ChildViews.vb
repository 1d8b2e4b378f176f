' Specialises four view families (BV_BDMERKIDBERView, BV_BENLNDBERView, BV_BETRAGIDBERView and
' BV_CMERKIDBERView) so that the model framework builds these derived view, table, row and
' row-view types instead of the BaseTypes ones. A table's CreateView picks a view constructor by
' the runtime type of the parent row. The view's NewRow then wraps each table row in the matching
' row view. Clone builds an unparented copy of a table through a parameterless constructor and
' carries over its expressions and extended properties. CreateChildTables attaches a fixed set of
' child tables to each table. All four families follow the same pattern and differ only in which
' child tables they create.
Imports ObroFen.Data

'Ergänzende Funktionen für die View-Klasse
Namespace PW.AKTE
    ''' <summary>
    ''' View whose table, row and row-view nested types override their BaseTypes counterparts, so
    ''' each object created from it has the types declared here.
    ''' </summary>
    Public Class BV_BDMERKIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_BDMERKIDBERView


#Region "Constructor"

        '-----------------------------------
        'constructor
        '-----------------------------------
        Public Sub New(ByVal mt As BV_BDMERKIDBERTable)
            ' Root view over the given table with no parent row; CreateView chooses this
            ' constructor when its parentRow argument is Nothing.
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Child view opened below a P5AKTE row view through the given relation; the base
        ''' constructor receives both unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as the row-view overload, but for a plain P5AKTE table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Accepts a row view of this same view type as parent, so this view can be nested beneath
        ''' one of its own rows through the relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BDMERKIDBERView.BV_BDMERKIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Plain-row counterpart of the self-nesting overload above.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region

        '-----------------------------------
        'Properties
        '-----------------------------------
#Region "Properties "

        ''' <summary>
        ''' Constant True: this view always reports itself as usable by the GUI, whatever its rows
        ''' contain.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps a table row in the row view of this family; the CType throws InvalidCastException
        ''' if innerRow is not a BV_BDMERKIDBERRow or a subclass of it.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_BDMERKIDBERRowView(Me, CType(innerRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow))
        End Function

        ''' <summary>
        ''' Must stay in step with NewRow above, which creates instances of exactly this type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_BDMERKIDBERRowView)
            End Get
        End Property

        '-----------------------------------
        'BV_BDMERKIDBERTable
        '-----------------------------------
        Public Class BV_BDMERKIDBERTable
            Inherits BaseTypes.PW.AKTE.BV_BDMERKIDBERView.BV_BDMERKIDBERTable

            ''' <summary>
            ''' Unparented constructor, which Clone in this table uses; it runs the base
            ''' parameterless constructor and sets no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub

#Region "Constructor"

            '-----------------------------------
            'constructor
            '-----------------------------------
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                ' Normal constructor: the table hangs below a P5AKTE table, which is passed on to
                ' the base.
                MyBase.New(parentTable)
            End Sub
#End Region

            '-----------------------------------------
            'clone table
            '-----------------------------------------
            Public Overrides Function Clone() As ModelTable
                ' The copy is built without a parent table. The method itself copies no rows, only
                ' the expressions and extended properties below.
                Dim dt As ModelTable = New BV_BDMERKIDBERTable()
                ' Expressions are copied into the new table's own collection, so the clone keeps
                ' the same expression entries as this table.
                Me.Expressions.CopyTo(dt.Expressions)
                ' The cast reaches ExtendedProperties as declared on ModelRowContainer; it throws
                ' InvalidCastException if the new table is not one.
                Me.ExtendedProperties.CopyTo(CType(dt, ModelRowContainer).ExtendedProperties)
                ' Returned typed as ModelTable. Callers needing the concrete table type must cast
                ' it back.
                Return dt
            End Function

            ''' <summary>
            ''' Builds the three child tables of this table, each constructed with Me as its parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' The child table types come from the BaseTypes view, not from subclasses here, so
                ' they keep their base behaviour.
                Dim tmp As BaseTypes.PW.AKTE.BV_BDMERKIDBERView.BDMERKIDBERTable = New BaseTypes.PW.AKTE.BV_BDMERKIDBERView.BDMERKIDBERTable(Me) 'ModelTable
                Dim tmp1 As BaseTypes.PW.AKTE.BV_BDMERKIDBERView.BDMERKDTIDBERTable = New BaseTypes.PW.AKTE.BV_BDMERKIDBERView.BDMERKDTIDBERTable(Me) 'ModelTable
                Dim tmp2 As BaseTypes.PW.AKTE.BV_BDMERKIDBERView.BDMERKPERSIDBERTable = New BaseTypes.PW.AKTE.BV_BDMERKIDBERView.BDMERKPERSIDBERTable(Me) 'ModelTable
            End Sub

            'CreateView
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Example: called with parentRow = Nothing, the method returns a root view over
                ' this table, and parentRelation is ignored.
                If parentRow Is Nothing Then
                    Return New BV_BDMERKIDBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    ' The branches test the runtime type in a fixed order, and the first match
                    ' wins. A P5AKTE row view gets the matching overload together with the
                    ' relation.
                    Return New BV_BDMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_BDMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_BDMERKIDBERView.BV_BDMERKIDBERRowView Then
                    ' A row of this same view family as parent yields a view nested under it,
                    ' which is the self-nesting case.
                    Return New BV_BDMERKIDBERView(CType(parentRow, BV_BDMERKIDBERView.BV_BDMERKIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow Then
                    Return New BV_BDMERKIDBERView(CType(parentRow, BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow), parentRelation)
                End If
                ' Any other parent row type, for example a row of another view, falls through to
                ' the base implementation unchanged.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function


            ''' <summary>
            ''' Creates a row of the derived type and passes it through InitRow before handing it
            ''' out, so callers get an initialised row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_BDMERKIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Kept consistent with NewRow, which always creates a BV_BDMERKIDBERRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_BDMERKIDBERRow)
                End Get
            End Property

            '-----------------------------------
            'BV_BDMERKIDBERRow
            '-----------------------------------
            Public Class BV_BDMERKIDBERRow
                Inherits BaseTypes.PW.AKTE.BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow

#Region "Constructor"

                '-----------------------------------
                'constructor
                '-----------------------------------
                Public Sub New(ByVal table As BV_BDMERKIDBERTable)
                    ' The row only forwards its owning table to the base; it adds no fields or
                    ' behaviour.
                    MyBase.New(table)
                End Sub
#End Region

            End Class      'BV_BDMERKIDBERRow
        End Class      'BV_BDMERKIDBERTable

        '-----------------------------------
        'BV_BDMERKIDBERRowView
        '-----------------------------------
        Public Class BV_BDMERKIDBERRowView
            Inherits BaseTypes.PW.AKTE.BV_BDMERKIDBERView.BV_BDMERKIDBERRowView

#Region "Constructor"

            '-----------------------------------
            'constructor
            '-----------------------------------
            Public Sub New(ByVal container As BV_BDMERKIDBERView, ByVal innerRow As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                ' Pairs the owning view with the table row it presents. The view's NewRow is the
                ' caller that supplies both.
                MyBase.New(container, innerRow)
            End Sub
#End Region

        End Class      'BV_BDMERKIDBERRowView
    End Class      'BV_BDMERKIDBERView


    ''' <summary>
    ''' Second family, built the same way as the one above, for BENLNDBER data; its table creates
    ''' four child tables.
    ''' </summary>
    Public Class BV_BENLNDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_BENLNDBERView

#Region "Constructor"

        '-----------------------------------
        'constructor
        '-----------------------------------
        Public Sub New(ByVal mt As BV_BENLNDBERTable)
            ' Root view with no parent row, used by CreateView when parentRow is Nothing.
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Child view below a P5AKTE row view via the relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Child view below a plain P5AKTE table row via the relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Self-nesting: the parent is a row view of this same family.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BENLNDBERView.BV_BENLNDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Self-nesting with a plain row of this family as parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region

        '-----------------------------------
        'Properties
        '-----------------------------------
#Region "Properties "

        ''' <summary>
        ''' Always True, as for the other families in this namespace.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Turns a BV_BENLNDBERRow into its row view; any other row type fails the CType cast.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_BENLNDBERRowView(Me, CType(innerRow, BV_BENLNDBERTable.BV_BENLNDBERRow))
        End Function

        ''' <summary>
        ''' Must match the row view type that NewRow produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_BENLNDBERRowView)
            End Get
        End Property

        '-----------------------------------
        'BV_BENLNDBERTable
        '-----------------------------------
        Public Class BV_BENLNDBERTable
            Inherits BaseTypes.PW.AKTE.BV_BENLNDBERView.BV_BENLNDBERTable

            ''' <summary>
            ''' Parameterless constructor for Clone; the resulting table has no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub

#Region "Constructor"

            '-----------------------------------
            'constructor
            '-----------------------------------
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                ' Passes the owning P5AKTE table to the base.
                MyBase.New(parentTable)
            End Sub
#End Region

            '-----------------------------------------
            'clone table
            '-----------------------------------------
            Public Overrides Function Clone() As ModelTable
                ' Fresh unparented table; the expressions and extended properties are filled in
                ' next, and no rows are copied.
                Dim dt As ModelTable = New BV_BENLNDBERTable()
                ' Copies the expression entries into the clone.
                Me.Expressions.CopyTo(dt.Expressions)
                ' Extended properties are reached through the ModelRowContainer cast on the clone.
                Me.ExtendedProperties.CopyTo(CType(dt, ModelRowContainer).ExtendedProperties)
                Return dt
            End Function

            ''' <summary>
            ''' Four child tables, each given this table as parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tmp As BaseTypes.PW.AKTE.BV_BENLNDBERView.BENLNDBERTable = New BaseTypes.PW.AKTE.BV_BENLNDBERView.BENLNDBERTable(Me) 'ModelTable
                Dim tmp1 As BaseTypes.PW.AKTE.BV_BENLNDBERView.BENABKOMMBERTable = New BaseTypes.PW.AKTE.BV_BENLNDBERView.BENABKOMMBERTable(Me) 'ModelTable
                Dim tmp2 As BaseTypes.PW.AKTE.BV_BENLNDBERView.BENSTATBERTable = New BaseTypes.PW.AKTE.BV_BENLNDBERView.BENSTATBERTable(Me) 'ModelTable
                ' This family alone also creates a BEMBERTable child.
                Dim tmp3 As BaseTypes.PW.AKTE.BV_BENLNDBERView.BEMBERTable = New BaseTypes.PW.AKTE.BV_BENLNDBERView.BEMBERTable(Me) 'ModelTable
            End Sub

            'CreateView
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Nothing means a root view over this table.
                If parentRow Is Nothing Then
                    Return New BV_BENLNDBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    ' Parent is a P5AKTE row view: the view is bound to it through parentRelation.
                    Return New BV_BENLNDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_BENLNDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_BENLNDBERView.BV_BENLNDBERRowView Then
                    ' Parent is one of this family's own row views, which nests the view under it.
                    Return New BV_BENLNDBERView(CType(parentRow, BV_BENLNDBERView.BV_BENLNDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow Then
                    Return New BV_BENLNDBERView(CType(parentRow, BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow), parentRelation)
                End If
                ' Unrecognised parent row types are left to the base CreateView.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' New rows always go through InitRow before being returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_BENLNDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the row class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_BENLNDBERRow)
                End Get
            End Property

            '-----------------------------------
            'BV_BENLNDBERRow
            '-----------------------------------
            Public Class BV_BENLNDBERRow
                Inherits BaseTypes.PW.AKTE.BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow

#Region "Constructor"

                '-----------------------------------
                'constructor
                '-----------------------------------
                Public Sub New(ByVal table As BV_BENLNDBERTable)
                    ' Forwards the owning table; no extra state.
                    MyBase.New(table)
                End Sub
#End Region

            End Class      'BV_BENLNDBERRow
        End Class      'BV_BENLNDBERTable

        '-----------------------------------
        'BV_BENLNDBERRowView
        '-----------------------------------
        Public Class BV_BENLNDBERRowView
            Inherits BaseTypes.PW.AKTE.BV_BENLNDBERView.BV_BENLNDBERRowView

#Region "Constructor"

            '-----------------------------------
            'constructor
            '-----------------------------------
            Public Sub New(ByVal container As BV_BENLNDBERView, ByVal innerRow As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow)
                ' Links the row view to its view and the underlying table row.
                MyBase.New(container, innerRow)
            End Sub
#End Region

        End Class      'BV_BENLNDBERRowView
    End Class      'BV_BENLNDBERView


    ''' <summary>
    ''' Third family, for BETRAGIDBER data, with the same structure as the two above and three child
    ''' tables.
    ''' </summary>
    Public Class BV_BETRAGIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_BETRAGIDBERView

#Region "Constructor"

        '-----------------------------------
        'constructor
        '-----------------------------------
        Public Sub New(ByVal mt As BV_BETRAGIDBERTable)
            ' Root view constructor; CreateView uses it when there is no parent row.
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Child of a P5AKTE row view through the relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Child of a plain P5AKTE table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Nested under a row view of the same family.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BETRAGIDBERView.BV_BETRAGIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Nested under a plain row of the same family.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region

        '-----------------------------------
        'Properties
        '-----------------------------------
#Region "Properties "

        ''' <summary>
        ''' Constant True: GUI compatible regardless of content.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps a BV_BETRAGIDBERRow in its row view, and the CType throws for any other row type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_BETRAGIDBERRowView(Me, CType(innerRow, BV_BETRAGIDBERTable.BV_BETRAGIDBERRow))
        End Function

        ''' <summary>
        ''' Keep equal to the type created in NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_BETRAGIDBERRowView)
            End Get
        End Property

        '-----------------------------------
        'BV_BETRAGIDBERTable
        '-----------------------------------
        Public Class BV_BETRAGIDBERTable
            Inherits BaseTypes.PW.AKTE.BV_BETRAGIDBERView.BV_BETRAGIDBERTable

            ''' <summary>
            ''' Used by Clone to obtain an unparented table.
            ''' </summary>
            Protected Sub New()
            End Sub

#Region "Constructor"

            '-----------------------------------
            'constructor
            '-----------------------------------
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                ' Standard constructor below a P5AKTE table.
                MyBase.New(parentTable)
            End Sub
#End Region

            '-----------------------------------------
            'clone table
            '-----------------------------------------
            Public Overrides Function Clone() As ModelTable
                ' Clone starts from an empty unparented table.
                Dim dt As ModelTable = New BV_BETRAGIDBERTable()
                ' Expression entries carried over to the clone.
                Me.Expressions.CopyTo(dt.Expressions)
                ' Extended properties carried over via the ModelRowContainer view of the clone.
                Me.ExtendedProperties.CopyTo(CType(dt, ModelRowContainer).ExtendedProperties)
                Return dt
            End Function

            ''' <summary>
            ''' Creates the three child tables with this table as their parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tmp As BaseTypes.PW.AKTE.BV_BETRAGIDBERView.BETRAGIDBERTable = New BaseTypes.PW.AKTE.BV_BETRAGIDBERView.BETRAGIDBERTable(Me) 'ModelTable
                Dim tmp1 As BaseTypes.PW.AKTE.BV_BETRAGIDBERView.BETRAGWSLIDBERTable = New BaseTypes.PW.AKTE.BV_BETRAGIDBERView.BETRAGWSLIDBERTable(Me) 'ModelTable
                Dim tmp2 As BaseTypes.PW.AKTE.BV_BETRAGIDBERView.BETRAGDATIDBERTable = New BaseTypes.PW.AKTE.BV_BETRAGIDBERView.BETRAGDATIDBERTable(Me) 'ModelTable
            End Sub

            'CreateView
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' No parent row: a root view.
                If parentRow Is Nothing Then
                    Return New BV_BETRAGIDBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    ' Bound to a P5AKTE row view via the relation.
                    Return New BV_BETRAGIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_BETRAGIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_BETRAGIDBERView.BV_BETRAGIDBERRowView Then
                    ' Self-nesting under a row view of this family.
                    Return New BV_BETRAGIDBERView(CType(parentRow, BV_BETRAGIDBERView.BV_BETRAGIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow Then
                    Return New BV_BETRAGIDBERView(CType(parentRow, BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow), parentRelation)
                End If
                ' Everything else goes to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates the derived row and runs it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_BETRAGIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Row class produced by NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_BETRAGIDBERRow)
                End Get
            End Property

            '-----------------------------------
            'BV_BETRAGIDBERRow
            '-----------------------------------
            Public Class BV_BETRAGIDBERRow
                Inherits BaseTypes.PW.AKTE.BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow

#Region "Constructor"

                '-----------------------------------
                'constructor
                '-----------------------------------
                Public Sub New(ByVal table As BV_BETRAGIDBERTable)
                    ' Passes the table to the base row; nothing added.
                    MyBase.New(table)
                End Sub
#End Region

            End Class      'BV_BETRAGIDBERRow
        End Class      'BV_BETRAGIDBERTable

        '-----------------------------------
        'BV_BETRAGIDBERRowView
        '-----------------------------------
        Public Class BV_BETRAGIDBERRowView
            Inherits BaseTypes.PW.AKTE.BV_BETRAGIDBERView.BV_BETRAGIDBERRowView

#Region "Constructor"

            '-----------------------------------
            'constructor
            '-----------------------------------
            Public Sub New(ByVal container As BV_BETRAGIDBERView, ByVal innerRow As BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)
                ' Connects the row view with its view and inner row.
                MyBase.New(container, innerRow)
            End Sub
#End Region

        End Class      'BV_BETRAGIDBERRowView
    End Class      'BV_BETRAGIDBERView


    ''' <summary>
    ''' Fourth family, for CMERKIDBER data; its table has the fewest child tables here, two.
    ''' </summary>
    Public Class BV_CMERKIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_CMERKIDBERView

#Region "Constructor"

        '-----------------------------------
        'constructor
        '-----------------------------------
        Public Sub New(ByVal mt As BV_CMERKIDBERTable)
            ' Root view over the table; CreateView selects it when parentRow is Nothing.
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Child of a P5AKTE row view through the relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Child of a plain P5AKTE table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Nested under a row view of this same family.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_CMERKIDBERView.BV_CMERKIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Nested under a plain row of this same family.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region

        '-----------------------------------
        'Properties
        '-----------------------------------
#Region "Properties "

        ''' <summary>
        ''' Always True.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Row view for a BV_CMERKIDBERRow; other row types make the CType throw.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_CMERKIDBERRowView(Me, CType(innerRow, BV_CMERKIDBERTable.BV_CMERKIDBERRow))
        End Function

        ''' <summary>
        ''' Row view type, matching NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_CMERKIDBERRowView)
            End Get
        End Property

        '-----------------------------------
        'BV_CMERKIDBERTable
        '-----------------------------------
        Public Class BV_CMERKIDBERTable
            Inherits BaseTypes.PW.AKTE.BV_CMERKIDBERView.BV_CMERKIDBERTable

            ''' <summary>
            ''' Parameterless constructor, reached only through Clone in this table.
            ''' </summary>
            Protected Sub New()
            End Sub

#Region "Constructor"

            '-----------------------------------
            'constructor
            '-----------------------------------
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                ' Owning P5AKTE table goes to the base.
                MyBase.New(parentTable)
            End Sub
#End Region

            '-----------------------------------------
            'clone table
            '-----------------------------------------
            Public Overrides Function Clone() As ModelTable
                ' Empty clone without a parent table; no rows are copied.
                Dim dt As ModelTable = New BV_CMERKIDBERTable()
                ' Copies the expressions.
                Me.Expressions.CopyTo(dt.Expressions)
                ' Copies the extended properties through the ModelRowContainer cast.
                Me.ExtendedProperties.CopyTo(CType(dt, ModelRowContainer).ExtendedProperties)
                Return dt
            End Function

            ''' <summary>
            ''' Two child tables, both parented to this table.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tmp As BaseTypes.PW.AKTE.BV_CMERKIDBERView.CMERKIDBERTable = New BaseTypes.PW.AKTE.BV_CMERKIDBERView.CMERKIDBERTable(Me) 'ModelTable
                Dim tmp1 As BaseTypes.PW.AKTE.BV_CMERKIDBERView.CMERKDTIDBERTable = New BaseTypes.PW.AKTE.BV_CMERKIDBERView.CMERKDTIDBERTable(Me) 'ModelTable
            End Sub

            'CreateView
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Root view when there is no parent row.
                If parentRow Is Nothing Then
                    Return New BV_CMERKIDBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    ' Bound to a P5AKTE row view.
                    Return New BV_CMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_CMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_CMERKIDBERView.BV_CMERKIDBERRowView Then
                    ' Self-nesting under a row view of this family.
                    Return New BV_CMERKIDBERView(CType(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow Then
                    Return New BV_CMERKIDBERView(CType(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow), parentRelation)
                End If
                ' Other parent row types are handled by the base.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function


            ''' <summary>
            ''' Creates the derived row, initialised by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_CMERKIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Row class created by NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_CMERKIDBERRow)
                End Get
            End Property

            '-----------------------------------
            'BV_CMERKIDBERRow
            '-----------------------------------
            Public Class BV_CMERKIDBERRow
                Inherits BaseTypes.PW.AKTE.BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow

#Region "Constructor"

                '-----------------------------------
                'constructor
                '-----------------------------------
                Public Sub New(ByVal table As BV_CMERKIDBERTable)
                    ' Only forwards the table.
                    MyBase.New(table)
                End Sub
#End Region

            End Class      'BV_CMERKIDBERRow
        End Class      'BV_CMERKIDBERTable

        '-----------------------------------
        'BV_CMERKIDBERRowView
        '-----------------------------------
        Public Class BV_CMERKIDBERRowView
            Inherits BaseTypes.PW.AKTE.BV_CMERKIDBERView.BV_CMERKIDBERRowView

#Region "Constructor"

            '-----------------------------------
            'constructor
            '-----------------------------------
            Public Sub New(ByVal container As BV_CMERKIDBERView, ByVal innerRow As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                ' Links the row view to its view and inner row, as in the other families.
                MyBase.New(container, innerRow)
            End Sub
#End Region

        End Class      'BV_CMERKIDBERRowView
    End Class      'BV_CMERKIDBERView
End Namespace
