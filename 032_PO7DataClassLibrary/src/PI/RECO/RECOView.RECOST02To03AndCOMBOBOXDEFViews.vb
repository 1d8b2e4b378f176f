' Declares the concrete view, table, row and row-view classes for five nodes of one data model,
' each thinly overriding a matching base in BaseTypes.PI.RECO. The table classes build the tree:
' RECOST02Table and RECOST03Table take a RECOView.RECOTable as parent, RECOST03Table creates
' COMBOBOXDEFTable, and COMBOBOXDEFTable creates the three COMBOBOXDEF_VALUES tables. Each table's
' CreateView checks the runtime type of the parent row and picks the matching view constructor.
' Each view's NewRow wraps the table's own row type in its own row-view type, so the RowType
' properties must stay in step with the NewRow overrides.
Imports ObroFen
Imports ObroFen.Data
Imports PatConstants


Namespace PI.RECO


    ''' <summary>
    ''' View over RECOST02Table; it can cover the whole table or hang under a RECO row or under a
    ''' row of its own kind, depending on which constructor CreateView picks.
    ''' </summary>
    Public Class RECOST02View
        Inherits BaseTypes.PI.RECO.RECOST02View


        ''' <summary>
        ''' Used by CreateView when no parent row is given, so the view is tied only to the table
        ''' and has no relation.
        ''' </summary>
        Public Sub New(ByVal mt As RECOST02View.RECOST02Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Builds the view under a RECO row view; relation is the ModelRelation that CreateView
        ''' received for that parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As RECOView.RECORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view overload, but for a plain RECOTable.RECORow, so callers holding
        ''' either form of the parent get a view.
        ''' </summary>
        Public Sub New(ByVal parentRow As RECOView.RECOTable.RECORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Lets a RECOST02 row act as parent of another RECOST02View, so a relation from this table
        ''' to itself can produce a view.
        ''' </summary>
        Public Sub New(ByVal parentRow As RECOST02View.RECOST02RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RECOST02View.RECOST02Table.RECOST02Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Returns True unconditionally; each of the five view classes in this file does the same.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a RECOST02RowView with this view as container; CType throws
        ''' InvalidCastException if innerRow is not a RECOST02Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New RECOST02View.RECOST02RowView(Me, CType(innerRow, RECOST02View.RECOST02Table.RECOST02Row))
        End Function

        ''' <summary>
        ''' Must name the type that NewRow(innerRow) returns, RECOST02RowView; changing one without
        ''' the other makes them disagree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(RECOST02View.RECOST02RowView)
            End Get
        End Property


        ''' <summary>
        ''' Table for RECOST02 data, a child of the RECO table; it supplies views, rows and its own
        ''' child table.
        ''' </summary>
        Public Class RECOST02Table
            Inherits BaseTypes.PI.RECO.RECOST02View.RECOST02Table

            ''' <summary>
            ''' Parameterless and protected so that Clone can build an empty instance with no parent
            ''' table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As RECOView.RECOTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Builds a bare instance through the protected constructor and returns it through
            ''' InitClone, so the result is a RECOST02Table rather than the base type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New RECOST02View.RECOST02Table())
            End Function

            ''' <summary>
            ''' Creates one child table, a TXTIDTable taken directly from the base namespace,
            ''' passing this table as its parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tx As New BaseTypes.PI.RECO.RECOST02View.TXTIDTable(Me)
            End Sub

            ''' <summary>
            ''' Maps the runtime type of parentRow to a view constructor; for example a
            ''' RECOTable.RECORow matches the second ElseIf and gives a RECOST02View bound to that
            ''' row and parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' No parent row means a view over the whole table, and parentRelation is not
                ' passed on.
                If (parentRow Is Nothing) Then
                    Return New RECOST02View(Me)
                ElseIf TypeOf parentRow Is RECOView.RECORowView Then
                    Return New RECOST02View(CType(parentRow, RECOView.RECORowView), parentRelation)
                ElseIf TypeOf parentRow Is RECOView.RECOTable.RECORow Then
                    Return New RECOST02View(CType(parentRow, RECOView.RECOTable.RECORow), parentRelation)
                ElseIf TypeOf parentRow Is RECOST02View.RECOST02RowView Then
                    Return New RECOST02View(CType(parentRow, RECOST02View.RECOST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is RECOST02View.RECOST02Table.RECOST02Row Then
                    Return New RECOST02View(CType(parentRow, RECOST02View.RECOST02Table.RECOST02Row), parentRelation)
                Else
                    ' Any parent row type not listed above is left to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a RECOST02Row owned by this table and passes it through InitRow before
            ''' returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RECOST02View.RECOST02Table.RECOST02Row(Me))
            End Function

            ''' <summary>
            ''' Names the row type that NewRow creates, which differs from the view's RowType (the
            ''' row-view type).
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RECOST02View.RECOST02Table.RECOST02Row)
                End Get
            End Property


            ''' <summary>
            ''' Concrete row type for RECOST02Table; it only forwards its table to the base row
            ''' constructor.
            ''' </summary>
            Public Class RECOST02Row
                Inherits BaseTypes.PI.RECO.RECOST02View.RECOST02Table.RECOST02Row

                Public Sub New(ByVal table As RECOST02View.RECOST02Table)
                    MyBase.New(table)
                End Sub

            End Class


        End Class

        ''' <summary>
        ''' Row view produced by RECOST02View.NewRow, pairing the container view with one
        ''' RECOST02Row.
        ''' </summary>
        Public Class RECOST02RowView
            Inherits BaseTypes.PI.RECO.RECOST02View.RECOST02RowView

            Public Sub New(ByVal container As RECOST02View, ByVal innerRow As RECOST02View.RECOST02Table.RECOST02Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class


    ''' <summary>
    ''' View over RECOST03Table, built the same way as RECOST02View, with parent rows from RECO or
    ''' from RECOST03 itself.
    ''' </summary>
    Public Class RECOST03View
        Inherits BaseTypes.PI.RECO.RECOST03View


        Public Sub New(ByVal mt As RECOST03View.RECOST03Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As RECOView.RECORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RECOView.RECOTable.RECORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Self-referencing overloads: a RECOST03 row view or plain row can parent a RECOST03View.
        ''' </summary>
        Public Sub New(ByVal parentRow As RECOST03View.RECOST03RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RECOST03View.RECOST03Table.RECOST03Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException unless innerRow is a RECOST03Row; the result is a
        ''' RECOST03RowView owned by this view.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New RECOST03View.RECOST03RowView(Me, CType(innerRow, RECOST03View.RECOST03Table.RECOST03Row))
        End Function

        ''' <summary>
        ''' Kept equal to the type NewRow(innerRow) returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(RECOST03View.RECOST03RowView)
            End Get
        End Property


        ''' <summary>
        ''' Table for RECOST03 data under the RECO table; unlike RECOST02Table it has two child
        ''' tables, one of them defined in this file.
        ''' </summary>
        Public Class RECOST03Table
            Inherits BaseTypes.PI.RECO.RECOST03View.RECOST03Table

            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As RECOView.RECOTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' InitClone receives a fresh RECOST03Table made by the protected constructor, so a
            ''' clone keeps this concrete type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New RECOST03View.RECOST03Table())
            End Function

            ''' <summary>
            ''' Builds the two child tables with this table as parent; COMBOBOXDEFTable is the
            ''' concrete class below, while COMBOVARFIELDTable comes straight from the base
            ''' namespace.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' Uses the constructor overload that takes a RECOST03Table, which is what makes
                ' COMBOBOXDEFTable a child of this table.
                Dim tx As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
                Dim tx4 As New BaseTypes.PI.RECO.RECOST03View.COMBOVARFIELDTable(Me)
            End Sub

            ''' <summary>
            ''' Same dispatch as RECOST02Table.CreateView, with the two self-referencing branches
            ''' checked against RECOST03 types.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' No parent row gives a view over the whole table via the single-argument
                ' constructor.
                If (parentRow Is Nothing) Then
                    Return New RECOST03View(Me)
                ElseIf TypeOf parentRow Is RECOView.RECORowView Then
                    Return New RECOST03View(CType(parentRow, RECOView.RECORowView), parentRelation)
                ElseIf TypeOf parentRow Is RECOView.RECOTable.RECORow Then
                    Return New RECOST03View(CType(parentRow, RECOView.RECOTable.RECORow), parentRelation)
                ElseIf TypeOf parentRow Is RECOST03View.RECOST03RowView Then
                    Return New RECOST03View(CType(parentRow, RECOST03View.RECOST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is RECOST03View.RECOST03Table.RECOST03Row Then
                    Return New RECOST03View(CType(parentRow, RECOST03View.RECOST03Table.RECOST03Row), parentRelation)
                Else
                    ' Parent rows of any unlisted type go to the base CreateView.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Rows are always created with this table as owner and then passed through
                ' InitRow.
                Return InitRow(New RECOST03View.RECOST03Table.RECOST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RECOST03View.RECOST03Table.RECOST03Row)
                End Get
            End Property


            ''' <summary>
            ''' Concrete row type for RECOST03Table that only forwards to the base constructor.
            ''' </summary>
            Public Class RECOST03Row
                Inherits BaseTypes.PI.RECO.RECOST03View.RECOST03Table.RECOST03Row

                Public Sub New(ByVal table As RECOST03View.RECOST03Table)
                    MyBase.New(table)
                End Sub

            End Class


        End Class

        ''' <summary>
        ''' Row view that RECOST03View.NewRow builds around a RECOST03Row.
        ''' </summary>
        Public Class RECOST03RowView
            Inherits BaseTypes.PI.RECO.RECOST03View.RECOST03RowView

            Public Sub New(ByVal container As RECOST03View, ByVal innerRow As RECOST03View.RECOST03Table.RECOST03Row)

                MyBase.New(container, innerRow)

            End Sub


        End Class

    End Class


    ''' <summary>
    ''' View over COMBOBOXDEFTable, whose parent rows come from RECOST03 instead of RECO; it is the
    ''' middle level between RECOST03 and the three VALUES tables.
    ''' </summary>
    Public Class COMBOBOXDEFView
        Inherits BaseTypes.PI.RECO.COMBOBOXDEFView

        Public Sub New(ByVal mt As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent row view from RECOST03, matching the table's constructor that takes a
        ''' RECOST03Table as parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As RECOST03View.RECOST03RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RECOST03View.RECOST03Table.RECOST03Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Self-referencing overloads for a COMBOBOXDEF row view or plain row acting as parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a COMBOBOXDEFRow in a COMBOBOXDEFRowView; any other inner row type makes CType
        ''' throw.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEFView.COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow))
        End Function

        ''' <summary>
        ''' Must match the row-view type that NewRow(innerRow) creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMBOBOXDEFView.COMBOBOXDEFRowView)
            End Get
        End Property


        ''' <summary>
        ''' Table for COMBOBOXDEF data; its parent is RECOST03Table and it creates the three VALUES
        ''' tables.
        ''' </summary>
        Public Class COMBOBOXDEFTable
            Inherits BaseTypes.PI.RECO.COMBOBOXDEFView.COMBOBOXDEFTable

            Protected Sub New()
            End Sub
            ''' <summary>
            ''' Public constructor that ties this table to a RECOST03Table parent; the protected one
            ''' above serves Clone.
            ''' </summary>
            Public Sub New(ByVal parentTable As RECOST03View.RECOST03Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Clones through InitClone using a parentless instance of this concrete class.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New COMBOBOXDEFView.COMBOBOXDEFTable())
            End Function

            ''' <summary>
            ''' Creates the VALUEST00, VALUEST01 and VALUEST02 child tables, each receiving this
            ''' table as parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tx As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                Dim tx2 As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                Dim tx5 As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
            End Sub

            ''' <summary>
            ''' Dispatch order: none, RECOST03 row view, RECOST03 row, then the two COMBOBOXDEF
            ''' types; for example a COMBOBOXDEFRowView falls to the fourth check and gives a
            ''' self-parented view.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If (parentRow Is Nothing) Then
                    Return New COMBOBOXDEFView(Me)
                ElseIf TypeOf parentRow Is RECOST03View.RECOST03RowView Then
                    Return New COMBOBOXDEFView(CType(parentRow, RECOST03View.RECOST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is RECOST03View.RECOST03Table.RECOST03Row Then
                    Return New COMBOBOXDEFView(CType(parentRow, RECOST03View.RECOST03Table.RECOST03Row), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                Else
                    ' Unrecognized parent row types fall back to the base CreateView.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Builds a COMBOBOXDEFRow owned by this table and runs it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                End Get
            End Property


            ''' <summary>
            ''' Concrete row type for COMBOBOXDEFTable; it only forwards to the base constructor.
            ''' </summary>
            Public Class COMBOBOXDEFRow
                Inherits BaseTypes.PI.RECO.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow

                Public Sub New(ByVal table As COMBOBOXDEFView.COMBOBOXDEFTable)
                    MyBase.New(table)
                End Sub


            End Class


        End Class

        ''' <summary>
        ''' Row view that COMBOBOXDEFView.NewRow builds around a COMBOBOXDEFRow.
        ''' </summary>
        Public Class COMBOBOXDEFRowView
            Inherits BaseTypes.PI.RECO.COMBOBOXDEFView.COMBOBOXDEFRowView

            Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)

                MyBase.New(container, innerRow)

            End Sub

        End Class

    End Class


    ''' <summary>
    ''' View over COMBOBOXDEF_VALUEST00Table, whose parent rows come from COMBOBOXDEF or from
    ''' VALUEST00 itself.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST00View
        Inherits BaseTypes.PI.RECO.COMBOBOXDEF_VALUEST00View


        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent is a COMBOBOXDEF row view; relation comes from CreateView's parentRelation.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Self-referencing overloads for a VALUEST00 row view or plain row as parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Casts innerRow to COMBOBOXDEF_VALUEST00Row, which throws for any other type, and wraps
        ''' it in the matching row view.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView)
            End Get
        End Property


        ''' <summary>
        ''' Child table of COMBOBOXDEFTable; it has no CreateChildTables override, so the base
        ''' behaviour for child tables applies.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST00Table
            Inherits BaseTypes.PI.RECO.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table

            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                ' Returns a clone that keeps the concrete VALUEST00 table type, built through the
                ' protected constructor and InitClone.
                Return InitClone(New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table())
            End Function

            ''' <summary>
            ''' Same type-based dispatch as the parent tables; for example a plain COMBOBOXDEFRow
            ''' matches the third check and yields a VALUEST00 view bound to that row and
            ''' parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If (parentRow Is Nothing) Then
                    Return New COMBOBOXDEF_VALUEST00View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
                Else
                    ' Other parent row types are handled by the base CreateView.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' New rows are owned by this table and go through InitRow before they are returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
                End Get
            End Property


            ''' <summary>
            ''' Concrete row type for VALUEST00; it only forwards to the base constructor.
            ''' </summary>
            Public Class COMBOBOXDEF_VALUEST00Row
                Inherits BaseTypes.PI.RECO.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row

                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
                    MyBase.New(table)
                End Sub

            End Class


        End Class

        ''' <summary>
        ''' Row view that COMBOBOXDEF_VALUEST00View.NewRow builds around a VALUEST00 row.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST00RowView
            Inherits BaseTypes.PI.RECO.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView

            Public Sub New(ByVal container As COMBOBOXDEF_VALUEST00View, ByVal innerRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)

                MyBase.New(container, innerRow)

            End Sub

        End Class

    End Class


    ''' <summary>
    ''' View over COMBOBOXDEF_VALUEST01Table, laid out exactly like the VALUEST00 view but bound to
    ''' VALUEST01 types.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST01View
        Inherits BaseTypes.PI.RECO.COMBOBOXDEF_VALUEST01View


        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Self-referencing overloads that let a VALUEST01 row parent another VALUEST01 view.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a COMBOBOXDEF_VALUEST01Row in its row view; CType throws InvalidCastException for
        ''' rows of other tables.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView)
            End Get
        End Property


        ''' <summary>
        ''' Second child table of COMBOBOXDEFTable; like VALUEST00 it does not override
        ''' CreateChildTables.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST01Table
            Inherits BaseTypes.PI.RECO.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table

            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                ' Clone builds a parentless VALUEST01 instance and passes it to InitClone.
                Return InitClone(New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table())
            End Function

            ''' <summary>
            ''' Picks the view constructor by the runtime type of parentRow, or a whole-table view
            ''' when it is Nothing.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If (parentRow Is Nothing) Then
                    Return New COMBOBOXDEF_VALUEST01View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
                    Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
                    Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
                Else
                    ' Unrecognized parent row types go to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a VALUEST01 row owned by this table and returns it after InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
                End Get
            End Property


            ''' <summary>
            ''' Concrete row type for VALUEST01; it only forwards to the base constructor.
            ''' </summary>
            Public Class COMBOBOXDEF_VALUEST01Row
                Inherits BaseTypes.PI.RECO.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row

                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)
                    MyBase.New(table)
                End Sub

            End Class


        End Class

        ''' <summary>
        ''' Row view that COMBOBOXDEF_VALUEST01View.NewRow builds around a VALUEST01 row.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST01RowView
            Inherits BaseTypes.PI.RECO.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView

            Public Sub New(ByVal container As COMBOBOXDEF_VALUEST01View, ByVal innerRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)

                MyBase.New(container, innerRow)

            End Sub

        End Class

    End Class


End Namespace
