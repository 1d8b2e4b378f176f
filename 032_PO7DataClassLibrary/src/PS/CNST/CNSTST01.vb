' Binds the CNSTST01 level of the model to concrete view, table, row and row-view classes, along
' with its child levels CNSTST01ST01, INCLPROFILEBER and EXCLPROFILEBER, each deriving from its
' counterpart in BaseTypes. For every level, the table's CreateView picks a view constructor by
' the runtime type of the parent row. The view's NewRow wraps each inner table row in the matching
' row view, so both sides keep to the types that RowType reports. CNSTST01Table.CreateChildTables
' passes itself to the constructors of the three child tables, and these are the only calls to
' those constructors in this code. CNSTST01RowView adds five lazily built detail views over the
' CNSTST01_CNSTST01ST01 relation, each filtered by the prefix of CNSTST01ST01_CNSTOBJECT and
' cached per row view.
Namespace PS.CNST
    ''' <summary>
    ''' View over CNSTST01Table, either unparented over the whole table or built against a parent
    ''' row and a relation through one of the four parent-row constructors.
    ''' </summary>
    Public Class CNSTST01View
        Inherits BaseTypes.PS.CNST.CNSTST01View

        ''' <summary>
        ''' Builds the unparented view; CNSTST01Table.CreateView uses this when it gets no parent
        ''' row.
        ''' </summary>
        Public Sub New(ByVal mt As CNSTST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads accept a CNST row view, a raw CNST row, a CNSTST01 row
        ''' view or a raw CNSTST01 row, and each passes the row and relation on unchanged; they
        ''' match, one for one, the type cases in CNSTST01Table.CreateView, so a new parent type
        ''' needs both an overload here and a case there.
        ''' </summary>
        Public Sub New(ByVal parentRow As CNSTView.CNSTRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CNSTView.CNSTTable.CNSTRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CNSTST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CNSTST01Table.CNSTST01Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Every view and the document in this code answer True here.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner row in a CNSTST01RowView bound to this view; DirectCast throws
        ''' InvalidCastException if the inner row is not a CNSTST01Row, so the table must hand out
        ''' only rows of that type, which its NewRow does.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New CNSTST01RowView(Me, DirectCast(innerRow, CNSTST01Table.CNSTST01Row))
        End Function

        ''' <summary>
        ''' Names the row-view type that NewRow above constructs; the two must be changed together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(CNSTST01RowView)
            End Get
        End Property

        'BEGIN TABLE CNSTST01
        Public Class CNSTST01Table
            Inherits BaseTypes.PS.CNST.CNSTST01View.CNSTST01Table

            ''' <summary>
            ''' Blank instance with no parent table, used only by Clone below.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Attaches the new table to the given CNSTTable as its parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As CNSTView.CNSTTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Gives InitClone an instance of this class to fill, not one of the base type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CNSTST01Table())
            End Function

            ''' <summary>
            ''' The work is done by the constructor calls, each given Me as its parent table; adding
            ''' a child level means adding one more such construction here.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                'creates the tables for the first level child relations
                Dim CNSTST01ST01Table = New CNSTST01ST01View.CNSTST01ST01Table(Me)
                Dim INCLPROFILEBERTable = New INCLPROFILEBERView.INCLPROFILEBERTable(Me)
                Dim EXCLPROFILEBERTable = New EXCLPROFILEBERView.EXCLPROFILEBERTable(Me)
            End Sub

            ''' <summary>
            ''' Dispatches on the runtime type of parentRow. Nothing gives an unparented view over
            ''' this table, each of the four known row types gets its matching overload with
            ''' parentRelation, and anything else goes to the base implementation. Row views and raw
            ''' rows are tested separately because they are distinct classes: a CNSTST01RowView goes
            ''' to the overload taking CNSTST01RowView, while the CNSTST01Row it wraps would go to
            ''' the one after it.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New CNSTST01View(Me)
                ElseIf TypeOf parentRow Is CNSTView.CNSTRowView Then
                    Return New CNSTST01View(DirectCast(parentRow, CNSTView.CNSTRowView), parentRelation)
                ElseIf TypeOf parentRow Is CNSTView.CNSTTable.CNSTRow Then
                    Return New CNSTST01View(DirectCast(parentRow, CNSTView.CNSTTable.CNSTRow), parentRelation)
                ElseIf TypeOf parentRow Is CNSTST01RowView Then
                    Return New CNSTST01View(DirectCast(parentRow, CNSTST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is CNSTST01Table.CNSTST01Row Then
                    Return New CNSTST01View(DirectCast(parentRow, CNSTST01Table.CNSTST01Row), parentRelation)
                End If
                ' Reached only for a non-null parent row of none of the four types.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates a CNSTST01Row owned by this table and returns it after InitRow; the view's
            ''' NewRow casts to exactly this type.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New CNSTST01Row(Me))
            End Function

            ''' <summary>
            ''' Names the raw row type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(CNSTST01Row)
                End Get
            End Property

            'END TABLE CNSTST01
            Public Class CNSTST01Row
                Inherits BaseTypes.PS.CNST.CNSTST01View.CNSTST01Table.CNSTST01Row

                ''' <summary>
                ''' Only forwards the owning table to the base row.
                ''' </summary>
                Public Sub New(ByVal table As CNSTST01Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        'BEGIN DataRowView CNSTST01
        Public Class CNSTST01RowView
            Inherits BaseTypes.PS.CNST.CNSTST01View.CNSTST01RowView

            ''' <summary>
            ''' Pairs the owning view with the raw row it presents; CNSTST01View.NewRow is the
            ''' caller in this code.
            ''' </summary>
            Public Sub New(ByVal container As CNSTST01View, ByVal innerRow As CNSTST01View.CNSTST01Table.CNSTST01Row)
                MyBase.New(container, innerRow)
            End Sub

            ''' <summary>
            ''' Relation to the CNSTST01ST01 level, looked up on first need and shared by all five
            ''' detail views of this row view.
            ''' </summary>
            Private _cnstST01_CNSTST01ST01Relation As ObroFen.Data.ModelRelation
            ''' <summary>
            ''' Builds a fresh CNSTST01ST01View under this row view and sets its Extended row filter
            ''' to rowFilter. The relation comes from the base detail view named
            ''' CNSTST01_CNSTST01ST01, and the ?. operator turns a missing detail view into Nothing
            ''' instead of an exception. When no relation is found, the method returns Nothing and
            ''' the field stays empty, so the lookup runs again on the next call.
            ''' </summary>
            Private Function CreateDetailView(ByVal rowFilter As String) As CNSTST01ST01View
                If _cnstST01_CNSTST01ST01Relation Is Nothing Then
                    _cnstST01_CNSTST01ST01Relation = MyBase.DetailView("CNSTST01_CNSTST01ST01")?.Relation
                End If

                If _cnstST01_CNSTST01ST01Relation Is Nothing Then Return Nothing
                ' Each call creates a separate view object; the properties below keep one per
                ' filter, so repeated reads share it.
                Dim newView = New CNSTST01ST01View(Me, _cnstST01_CNSTST01ST01Relation)
                ' The filters use LIKE patterns ending in %, which match values of
                ' CNSTST01ST01_CNSTOBJECT that begin with the text before the %.
                newView.RowFilter(ObroFen.Common.Enums.enumRowFilterVersion.Extended) = rowFilter
                Return newView
            End Function

            ''' <summary>
            ''' Cache for SetDetailView; stays Nothing until a read that finds the relation.
            ''' </summary>
            Private _setDetailView As CNSTST01ST01View = Nothing
            ''' <summary>
            ''' Keeps every item whose object does not start with LFLD:, FILT:, FNCO: or EXEC:.
            ''' To keep a new prefix out of this view, add it to this list.
            ''' </summary>
            Public ReadOnly Property SetDetailView As CNSTST01ST01View
                Get
                    ' Built on first read and then returned as is; if CreateDetailView gives
                    ' Nothing, nothing is cached and the next read tries again. A value such as
                    ' 'FNCO:x' fails the third NOT clause and is left out.
                    If _setDetailView Is Nothing Then
                        ' The four excluded prefixes match the patterns of LfldDetailView,
                        ' FiltDetailView, FncoDetailView and ActionsDetailView, so a value with
                        ' any listed prefix appears in exactly one of the five views, and a value
                        ' with none appears only here.
                        _setDetailView = Me.CreateDetailView("NOT (CNSTST01ST01_CNSTOBJECT LIKE 'LFLD:%') AND NOT (CNSTST01ST01_CNSTOBJECT LIKE 'FILT:%') AND NOT (CNSTST01ST01_CNSTOBJECT LIKE 'FNCO:%') AND NOT (CNSTST01ST01_CNSTOBJECT LIKE 'EXEC:%')")
                    End If
                    Return _setDetailView
                End Get
            End Property

            ''' <summary>
            ''' Cache for LfldDetailView, filled on the first read that finds the relation.
            ''' </summary>
            Private _lfldDetailView As CNSTST01ST01View = Nothing
            Public ReadOnly Property LfldDetailView As CNSTST01ST01View
                Get
                    ' Keeps only values starting with LFLD:; for example 'LFLD:A' appears here and
                    ' is excluded from SetDetailView.
                    If _lfldDetailView Is Nothing Then
                        _lfldDetailView = Me.CreateDetailView("CNSTST01ST01_CNSTOBJECT LIKE 'LFLD:%'")
                    End If
                    Return _lfldDetailView
                End Get
            End Property

            ''' <summary>
            ''' Cache for FiltDetailView, filled the same way as the others.
            ''' </summary>
            Private _filtDetailView As CNSTST01ST01View = Nothing
            Public ReadOnly Property FiltDetailView As CNSTST01ST01View
                Get
                    ' For example 'FILT:A' appears only in this view among the five.
                    If _filtDetailView Is Nothing Then
                        _filtDetailView = Me.CreateDetailView("CNSTST01ST01_CNSTOBJECT LIKE 'FILT:%'")
                    End If
                    Return _filtDetailView
                End Get
            End Property

            ''' <summary>
            ''' Cache for FncoDetailView.
            ''' </summary>
            Private _fncoDetailView As CNSTST01ST01View = Nothing
            Public ReadOnly Property FncoDetailView As CNSTST01ST01View
                Get
                    ' For example 'FNCO:A' is listed here and in no other detail view of this row
                    ' view.
                    If _fncoDetailView Is Nothing Then
                        _fncoDetailView = Me.CreateDetailView("CNSTST01ST01_CNSTOBJECT LIKE 'FNCO:%'")
                    End If
                    Return _fncoDetailView
                End Get
            End Property

            ''' <summary>
            ''' Cache for ActionsDetailView.
            ''' </summary>
            Private _actionsDetailView As CNSTST01ST01View = Nothing
            Public ReadOnly Property ActionsDetailView As CNSTST01ST01View
                Get
                    ' The property is named for actions but selects by the EXEC: prefix; for
                    ' example 'EXEC:A' is listed only here.
                    If _actionsDetailView Is Nothing Then
                        _actionsDetailView = Me.CreateDetailView("CNSTST01ST01_CNSTOBJECT LIKE 'EXEC:%'")
                    End If
                    Return _actionsDetailView
                End Get
            End Property

            'BEGIN Link to CNSTST01ST01 (CNSTST01ST01)
            'END Link to CNSTST01ST01
            'BEGIN Outgoing Link to INCLPROFILEBER (@INCLPROFILEBER)       
            'END Outgoing Link to INCLPROFILEBER
            'BEGIN Outgoing Link to EXCLPROFILEBER (@EXCLPROFILEBER)       
            'END Outgoing Link to EXCLPROFILEBER
        End Class
        'END DataRowView CNSTST01

    End Class

    ''' <summary>
    ''' View for the CNSTST01ST01 level, from which CNSTST01RowView builds its detail views; it
    ''' follows the same pattern as CNSTST01View, with parent-row overloads for CNSTST01 rows and
    ''' for its own rows.
    ''' </summary>
    Public Class CNSTST01ST01View
        Inherits BaseTypes.PS.CNST.CNSTST01ST01View

        ''' <summary>
        ''' Unparented view, chosen by CreateView when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As CNSTST01ST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Overload used by CNSTST01RowView.CreateDetailView, which passes the row view itself and
        ''' the relation it looked up.
        ''' </summary>
        Public Sub New(ByVal parentRow As CNSTST01View.CNSTST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CNSTST01View.CNSTST01Table.CNSTST01Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CNSTST01ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CNSTST01ST01Table.CNSTST01ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException for any inner row that is not a CNSTST01ST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New CNSTST01ST01RowView(Me, DirectCast(innerRow, CNSTST01ST01Table.CNSTST01ST01Row))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow above constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(CNSTST01ST01RowView)
            End Get
        End Property

        'BEGIN TABLE CNSTST01ST01
        Public Class CNSTST01ST01Table
            Inherits BaseTypes.PS.CNST.CNSTST01ST01View.CNSTST01ST01Table

            ''' <summary>
            ''' Blank instance used only by Clone.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Called from CNSTST01Table.CreateChildTables with that table as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As CNSTST01View.CNSTST01Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Gives InitClone an instance of this class rather than of the base type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CNSTST01ST01Table())
            End Function

            ''' <summary>
            ''' Same dispatch as CNSTST01Table.CreateView, but the parent types are CNSTST01 rows
            ''' and this level's own rows; any other non-null row goes to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New CNSTST01ST01View(Me)
                ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01RowView Then
                    Return New CNSTST01ST01View(DirectCast(parentRow, CNSTST01View.CNSTST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01Table.CNSTST01Row Then
                    Return New CNSTST01ST01View(DirectCast(parentRow, CNSTST01View.CNSTST01Table.CNSTST01Row), parentRelation)
                ElseIf TypeOf parentRow Is CNSTST01ST01RowView Then
                    Return New CNSTST01ST01View(DirectCast(parentRow, CNSTST01ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is CNSTST01ST01Table.CNSTST01ST01Row Then
                    Return New CNSTST01ST01View(DirectCast(parentRow, CNSTST01ST01Table.CNSTST01ST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates a row owned by this table and passes it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New CNSTST01ST01Row(Me))
            End Function

            ''' <summary>
            ''' Raw row type that NewRow creates and the view's NewRow casts to.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(CNSTST01ST01Row)
                End Get
            End Property

            'END TABLE CNSTST01ST01
            Public Class CNSTST01ST01Row
                Inherits BaseTypes.PS.CNST.CNSTST01ST01View.CNSTST01ST01Table.CNSTST01ST01Row

                ''' <summary>
                ''' Only forwards the owning table to the base row.
                ''' </summary>
                Public Sub New(ByVal table As CNSTST01ST01Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        'BEGIN DataRowView CNSTST01ST01
        Public Class CNSTST01ST01RowView
            Inherits BaseTypes.PS.CNST.CNSTST01ST01View.CNSTST01ST01RowView

            ''' <summary>
            ''' Called from CNSTST01ST01View.NewRow to pair the view with its raw row.
            ''' </summary>
            Public Sub New(ByVal container As CNSTST01ST01View, ByVal innerRow As CNSTST01ST01View.CNSTST01ST01Table.CNSTST01ST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
        'END DataRowView CNSTST01ST01

    End Class

    ''' <summary>
    ''' View for the INCLPROFILEBER level under CNSTST01, with the same constructor set, dispatch
    ''' and row wrapping as CNSTST01ST01View and no detail views of its own.
    ''' </summary>
    Public Class INCLPROFILEBERView
        Inherits BaseTypes.PS.CNST.INCLPROFILEBERView

        Public Sub New(ByVal mt As INCLPROFILEBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As CNSTST01View.CNSTST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CNSTST01View.CNSTST01Table.CNSTST01Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As INCLPROFILEBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As INCLPROFILEBERTable.INCLPROFILEBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException for any inner row that is not an
        ''' INCLPROFILEBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New INCLPROFILEBERRowView(Me, DirectCast(innerRow, INCLPROFILEBERTable.INCLPROFILEBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(INCLPROFILEBERRowView)
            End Get
        End Property

        'BEGIN TABLE INCLPROFILEBER
        Public Class INCLPROFILEBERTable
            Inherits BaseTypes.PS.CNST.INCLPROFILEBERView.INCLPROFILEBERTable

            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Called from CNSTST01Table.CreateChildTables with that table as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As CNSTST01View.CNSTST01Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Blank instance from the protected constructor, filled by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New INCLPROFILEBERTable())
            End Function

            ''' <summary>
            ''' Nothing gives an unparented view; CNSTST01 rows and this level's own rows get their
            ''' overloads; any other type goes to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New INCLPROFILEBERView(Me)
                ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01RowView Then
                    Return New INCLPROFILEBERView(DirectCast(parentRow, CNSTST01View.CNSTST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01Table.CNSTST01Row Then
                    Return New INCLPROFILEBERView(DirectCast(parentRow, CNSTST01View.CNSTST01Table.CNSTST01Row), parentRelation)
                ElseIf TypeOf parentRow Is INCLPROFILEBERRowView Then
                    Return New INCLPROFILEBERView(DirectCast(parentRow, INCLPROFILEBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is INCLPROFILEBERTable.INCLPROFILEBERRow Then
                    Return New INCLPROFILEBERView(DirectCast(parentRow, INCLPROFILEBERTable.INCLPROFILEBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Creates a row owned by this table through InitRow; the view's NewRow casts to
                ' this type.
                Return Me.InitRow(New INCLPROFILEBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(INCLPROFILEBERRow)
                End Get
            End Property

            'END TABLE INCLPROFILEBER
            Public Class INCLPROFILEBERRow
                Inherits BaseTypes.PS.CNST.INCLPROFILEBERView.INCLPROFILEBERTable.INCLPROFILEBERRow

                Public Sub New(ByVal table As INCLPROFILEBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        'BEGIN DataRowView INCLPROFILEBER
        Public Class INCLPROFILEBERRowView
            Inherits BaseTypes.PS.CNST.INCLPROFILEBERView.INCLPROFILEBERRowView

            Public Sub New(ByVal container As INCLPROFILEBERView, ByVal innerRow As INCLPROFILEBERView.INCLPROFILEBERTable.INCLPROFILEBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
        'END DataRowView INCLPROFILEBER

    End Class

    ''' <summary>
    ''' EXCLPROFILEBER counterpart of INCLPROFILEBERView, with the same parent types and the same
    ''' structure.
    ''' </summary>
    Public Class EXCLPROFILEBERView
        Inherits BaseTypes.PS.CNST.EXCLPROFILEBERView

        Public Sub New(ByVal mt As EXCLPROFILEBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As CNSTST01View.CNSTST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CNSTST01View.CNSTST01Table.CNSTST01Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As EXCLPROFILEBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As EXCLPROFILEBERTable.EXCLPROFILEBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException for any inner row that is not an
        ''' EXCLPROFILEBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New EXCLPROFILEBERRowView(Me, DirectCast(innerRow, EXCLPROFILEBERTable.EXCLPROFILEBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(EXCLPROFILEBERRowView)
            End Get
        End Property

        'BEGIN TABLE EXCLPROFILEBER
        Public Class EXCLPROFILEBERTable
            Inherits BaseTypes.PS.CNST.EXCLPROFILEBERView.EXCLPROFILEBERTable

            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Called from CNSTST01Table.CreateChildTables with that table as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As CNSTST01View.CNSTST01Table)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New EXCLPROFILEBERTable())
            End Function

            ''' <summary>
            ''' Same four-way dispatch as INCLPROFILEBERTable.CreateView, with unknown non-null
            ''' parents going to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New EXCLPROFILEBERView(Me)
                ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01RowView Then
                    Return New EXCLPROFILEBERView(DirectCast(parentRow, CNSTST01View.CNSTST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01Table.CNSTST01Row Then
                    Return New EXCLPROFILEBERView(DirectCast(parentRow, CNSTST01View.CNSTST01Table.CNSTST01Row), parentRelation)
                ElseIf TypeOf parentRow Is EXCLPROFILEBERRowView Then
                    Return New EXCLPROFILEBERView(DirectCast(parentRow, EXCLPROFILEBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is EXCLPROFILEBERTable.EXCLPROFILEBERRow Then
                    Return New EXCLPROFILEBERView(DirectCast(parentRow, EXCLPROFILEBERTable.EXCLPROFILEBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Creates a row owned by this table through InitRow.
                Return Me.InitRow(New EXCLPROFILEBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(EXCLPROFILEBERRow)
                End Get
            End Property

            'END TABLE EXCLPROFILEBER
            Public Class EXCLPROFILEBERRow
                Inherits BaseTypes.PS.CNST.EXCLPROFILEBERView.EXCLPROFILEBERTable.EXCLPROFILEBERRow

                Public Sub New(ByVal table As EXCLPROFILEBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        'BEGIN DataRowView EXCLPROFILEBER
        Public Class EXCLPROFILEBERRowView
            Inherits BaseTypes.PS.CNST.EXCLPROFILEBERView.EXCLPROFILEBERRowView

            Public Sub New(ByVal container As EXCLPROFILEBERView, ByVal innerRow As EXCLPROFILEBERView.EXCLPROFILEBERTable.EXCLPROFILEBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
        'END DataRowView EXCLPROFILEBER

    End Class

End Namespace
