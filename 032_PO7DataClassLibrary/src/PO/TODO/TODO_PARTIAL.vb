Imports ObroFen.Data

Imports modGlobalConst = PatConstants.Tools.Constants

Namespace PO.TODO
    ''' <summary>
    ''' Certain functions of the base class are overwritten here so that the IsGUICompatible property is returned as True
    ''' </summary>
    Public Class TODOST02View
        Inherits BaseTypes.PO.TODO.TODOST02View

        ''' <summary>
        ''' Builds a view over the whole table with no parent row. CreateView takes this path when
        ''' parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As TODOST02Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOST02ROWView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOST02Table.TODOST02row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Always True, whichever constructor built the view; it reads no state.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New TODOST02ROWView(Me, DirectCast(innerRow, TODOST02Table.TODOST02row))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow(innerRow) returns; if one changes, the other must
        ''' follow, or RowType reports a type the view never produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(TODOST02RowView)
            End Get
        End Property

#Region "Helperclasses"


        ' ''' <summary>
        ' ''' Table class, derived from base class, here all functions are created to be GUI compatible
        ' ''' </summary>
        Public Class TODOST02Table
            Inherits BaseTypes.PO.TODO.TODOST02view.TODOST02Table

            ''' <summary>
            ''' Protected and empty so Clone can create an instance that has no parent table before
            ''' handing it to InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As TODOView.TODOTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New TODOST02view.TODOST02Table())
            End Function

            ''' <summary>
            ''' Builds the AUFWUSER child with this table as its parent. The reference is not stored
            ''' here, so any link between the two rests on that constructor argument.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim userTable As New AUFWUSERTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Optimize here for simple views.
                If parentRow Is Nothing Then
                    Return New TODOST02view(Me)
                ElseIf TypeOf parentRow Is TODOView.TODORowView Then
                    Return New TODOST02view(DirectCast(parentRow, TODOView.TODORowView), parentRelation)
                ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
                    Return New TODOST02View(DirectCast(parentRow, TODOView.TODOTable.TODORow), parentRelation)
                ElseIf TypeOf parentRow Is TODOST02View.TODOST02RowView Then
                    Return New TODOST02View(DirectCast(parentRow, TODOST02view.TODOST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is TODOST02View.TODOST02Table.TODOST02Row Then
                    Return New TODOST02View(DirectCast(parentRow, TODOST02view.TODOST02Table.TODOST02Row), parentRelation)
                End If
                ' Reached for any non-null parent row of none of the four listed types; the base
                ' class decides which view it gets.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TODOST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(TODOST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Adds no members of its own; its only job is to be the concrete row type that NewRow,
            ''' RowType and the casts above expect.
            ''' </summary>
            Public Class TODOST02Row
                Inherits BaseTypes.PO.TODO.TODOST02view.TODOST02Table.TODOST02Row

                Public Sub New(ByVal table As TODOST02Table)
                    MyBase.New(table)
                End Sub

            End Class
        End Class


        ''' <summary>
        ''' RowView class, derived from Rowview class, here all functions are created to be GUI compatible
        ''' </summary>
        Public Class TODOST02RowView
            Inherits BaseTypes.PO.TODO.TODOST02view.TODOST02RowView

            Public Sub New(ByVal container As TODOST02View, ByVal innerRow As TODOST02Table.TODOST02row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

#End Region
    End Class

    ''' <summary>
    ''' Certain functions of the base class are overwritten here so that the IsGUICompatible property is returned as True
    ''' </summary>
    Public Class TODOST03View
        Inherits BaseTypes.PO.TODO.TODOST03View

        Public Sub New(ByVal mt As TODOST03Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOST03ROWView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOST03Table.TODOST03row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Always True, independent of how the view was built.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New TODOST03ROWView(Me, DirectCast(innerRow, TODOST03Table.TODOST03row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(TODOST03RowView)
            End Get
        End Property

#Region "Helperclasses"


        ' ''' <summary>
        ' ''' Table class, derived from base class, here all functions are created to be GUI compatible
        ' ''' </summary>
        Public Class TODOST03Table
            Inherits BaseTypes.PO.TODO.TODOST03view.TODOST03Table

            ''' <summary>
            ''' Used only by Clone below, which needs a parentless instance.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As TODOView.TODOTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Builds the copy without a parent table and lets InitClone finish it.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New TODOST03view.TODOST03Table())
            End Function

            ''' <summary>
            ''' Builds the TXTID child with this table passed as its parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim textIdTable As New TXTIDTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Optimize here for simple views.
                If parentRow Is Nothing Then
                    Return New TODOST03view(Me)
                ElseIf TypeOf parentRow Is TODOView.TODORowView Then
                    Return New TODOST03view(DirectCast(parentRow, TODOView.TODORowView), parentRelation)
                ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
                    Return New TODOST03View(DirectCast(parentRow, TODOView.TODOTable.TODORow), parentRelation)
                ElseIf TypeOf parentRow Is TODOST03View.TODOST03RowView Then
                    Return New TODOST03View(DirectCast(parentRow, TODOST03view.TODOST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is TODOST03View.TODOST03Table.TODOST03Row Then
                    Return New TODOST03View(DirectCast(parentRow, TODOST03view.TODOST03Table.TODOST03Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TODOST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(TODOST03Row)
                End Get
            End Property

            Public Class TODOST03Row
                Inherits BaseTypes.PO.TODO.TODOST03view.TODOST03Table.TODOST03Row

                Public Sub New(ByVal table As TODOST03Table)
                    MyBase.New(table)
                End Sub

            End Class
        End Class


        ''' <summary>
        ''' RowView class, derived from Rowview class, here all functions are created to be GUI compatible
        ''' </summary>
        Public Class TODOST03RowView
            Inherits BaseTypes.PO.TODO.TODOST03view.TODOST03RowView

            Public Sub New(ByVal container As TODOST03View, ByVal innerRow As TODOST03Table.TODOST03row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

#End Region
    End Class

    ''' <summary>
    ''' Certain functions of the base class are overwritten here so that the IsGUICompatible property is returned as True
    ''' </summary>
    Public Class TODOST04View
        Inherits BaseTypes.PO.TODO.TODOST04View

        Public Sub New(ByVal mt As TODOST04Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOST04ROWView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOST04Table.TODOST04row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New TODOST04ROWView(Me, DirectCast(innerRow, TODOST04Table.TODOST04row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(TODOST04RowView)
            End Get
        End Property

#Region "Helperclasses"


        ' ''' <summary>
        ' ''' Table class, derived from base class, here all functions are created to be GUI compatible
        ' ''' </summary>
        Public Class TODOST04Table
            Inherits BaseTypes.PO.TODO.TODOST04view.TODOST04Table

            ''' <summary>
            ''' Parameterless, so Clone can build an unattached copy.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As TODOView.TODOTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New TODOST04view.TODOST04Table())
            End Function

            ''' <summary>
            ''' Creates two children, each with this table as parent. The COMBOBOXDEF table's own
            ''' CreateChildTables then goes one level deeper and builds its value tables.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' COMBOBOXDEF-Table nach TODOST04 verschoben

                ' Start
                Dim defTable As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
                ' End

                Dim varFieldTable As New COMBOVARFIELDTable(Me)
            End Sub

            ''' <summary>
            ''' A null parent gives a table-wide view; otherwise the first matching type test wins,
            ''' and unmatched types go to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Optimize here for simple views.
                If parentRow Is Nothing Then
                    Return New TODOST04view(Me)
                ElseIf TypeOf parentRow Is TODOView.TODORowView Then
                    Return New TODOST04view(DirectCast(parentRow, TODOView.TODORowView), parentRelation)
                ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
                    Return New TODOST04View(DirectCast(parentRow, TODOView.TODOTable.TODORow), parentRelation)
                ElseIf TypeOf parentRow Is TODOST04View.TODOST04RowView Then
                    Return New TODOST04view(DirectCast(parentRow, TODOST04view.TODOST04RowView), parentRelation)
                ElseIf TypeOf parentRow Is TODOST04View.TODOST04Table.TODOST04Row Then
                    Return New TODOST04view(DirectCast(parentRow, TODOST04view.TODOST04Table.TODOST04Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TODOST04Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(TODOST04Row)
                End Get
            End Property

            Public Class TODOST04Row
                Inherits BaseTypes.PO.TODO.TODOST04view.TODOST04Table.TODOST04Row

                Public Sub New(ByVal table As TODOST04Table)
                    MyBase.New(table)
                End Sub

            End Class
        End Class


        ''' <summary>
        ''' RowView class, derived from Rowview class, here all functions are created to be GUI compatible
        ''' </summary>
        Public Class TODOST04RowView
            Inherits BaseTypes.PO.TODO.TODOST04view.TODOST04RowView

            Public Sub New(ByVal container As TODOST04View, ByVal innerRow As TODOST04Table.TODOST04row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

#End Region
    End Class

    Public Class COMBOBOXDEFView
        Inherits BaseTypes.PO.TODO.COMBOBOXDEFView

        ''' <summary>
        ''' Used when CreateView receives no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEFTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As TODOST04View.TODOST04RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOST04View.TODOST04Table.TODOST04Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFROWView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFrow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Always True for this view.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' innerRow must be a COMBOBOXDEFRow or a subclass, or DirectCast throws.
        ''' COMBOBOXDEFTable.NewRow supplies exactly that type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEFROWView(Me, DirectCast(innerRow, COMBOBOXDEFTable.COMBOBOXDEFrow))
        End Function

        ''' <summary>
        ''' Kept in step with the row-view class returned by NewRow(innerRow).
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEFRowView)
            End Get
        End Property

#Region "Helperclasses"


        ' ''' <summary>
        ' ''' Table class, derived from base class, here all functions are created to be GUI compatible
        ' ''' </summary>
        Public Class COMBOBOXDEFTable
            Inherits BaseTypes.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable

            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As TODOST04View.TODOST04Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Creates a parentless copy through the protected constructor and passes it to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New COMBOBOXDEFView.COMBOBOXDEFtable())
            End Function

            ''' <summary>
            ''' Creates three value-table children, each constructed with Me as parent table. Only
            ''' the first of these has its view classes defined further down.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim valuesTable00 As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                Dim valuesTable01 As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                Dim valuesTable02 As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Optimize here for simple views.
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEFView(Me)
                ElseIf TypeOf parentRow Is TODOST04View.TODOST04RowView Then
                    Return New COMBOBOXDEFView(DirectCast(parentRow, TODOST04View.TODOST04RowView), parentRelation)
                ElseIf TypeOf parentRow Is TODOST04View.TODOST04Table.TODOST04Row Then
                    Return New COMBOBOXDEFView(DirectCast(parentRow, TODOST04View.TODOST04Table.TODOST04Row), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFROWView Then
                    Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFROWView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFrow Then
                    Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFrow), parentRelation)
                End If
                ' Any other parent type is resolved by the base class.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Returns the GUI row subclass after InitRow, matching the cast in
            ''' COMBOBOXDEFView.NewRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEFRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(COMBOBOXDEFRow)
                End Get
            End Property

            ''' <summary>
            ''' Adds no members; it provides the concrete row type used by this table's NewRow and
            ''' RowType.
            ''' </summary>
            Public Class COMBOBOXDEFRow
                Inherits BaseTypes.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow

                Public Sub New(ByVal table As COMBOBOXDEFTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class


        ''' <summary>
        ''' RowView class, derived from Rowview class, here all functions are created to be GUI compatible
        ''' </summary>
        Public Class COMBOBOXDEFRowView
            Inherits BaseTypes.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFRowView

            ''' <summary>
            ''' Created by COMBOBOXDEFView.NewRow.
            ''' </summary>
            Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFTable.COMBOBOXDEFrow)
                MyBase.New(container, innerRow)
            End Sub
        End Class

#End Region
    End Class

    ''' <summary>
    ''' View over the first value table under COMBOBOXDEF. Its parent-row constructors take
    ''' COMBOBOXDEF rows or row views.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST00View
        Inherits BaseTypes.PO.TODO.COMBOBOXDEF_VALUEST00View

        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Scopes the view to one COMBOBOXDEF row supplied as a row view. CreateView picks this
        ''' constructor when that is the parent's runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFROWView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00ROWView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Always True, whichever constructor built the view.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast requires a COMBOBOXDEF_VALUEST00Row. Passing a row from another table throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST00ROWView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00row))
        End Function

        ''' <summary>
        ''' Must match the class that NewRow(innerRow) returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00RowView)
            End Get
        End Property

#Region "Helperclasses"


        ' ''' <summary>
        ' ''' Table class, derived from base class, here all functions are created to be GUI compatible
        ' ''' </summary>
        Public Class COMBOBOXDEF_VALUEST00Table
            Inherits BaseTypes.PO.TODO.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table

            ''' <summary>
            ''' Parameterless so Clone can create an instance that is not attached to a
            ''' COMBOBOXDEFTable.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Attaches this table under a COMBOBOXDEFTable. COMBOBOXDEFTable.CreateChildTables
            ''' calls this constructor with Me.
            ''' </summary>
            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Clone starts from the parentless constructor and lets InitClone complete the copy.
            ''' Unlike the tables above, this table does not override CreateChildTables.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00table())
            End Function

            ''' <summary>
            ''' Example: a COMBOBOXDEFTable.COMBOBOXDEFRow parent fails the null and row-view tests,
            ''' matches the third branch, and gives a view built by the constructor that takes that
            ''' row.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Optimize here for simple views.
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEF_VALUEST00View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
                    ' COMBOBOXDEF_VALUEST00view is this same class, because Visual Basic names
                    ' ignore case.
                    Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00view.COMBOBOXDEF_VALUEST00RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                    Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00view.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
                End If
                ' Reached only by non-null parents of unlisted types; the base class decides what
                ' they get.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' InitRow receives the GUI row subclass that COMBOBOXDEF_VALUEST00View.NewRow casts
            ''' to.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST00Row)
                End Get
            End Property

            Public Class COMBOBOXDEF_VALUEST00Row
                Inherits BaseTypes.PO.TODO.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row

                ''' <summary>
                ''' Passes this table to the base row as its owner.
                ''' </summary>
                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
                    MyBase.New(table)
                End Sub

            End Class
        End Class


        ''' <summary>
        ''' RowView class, derived from Rowview class, here all functions are created to be GUI compatible
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST00RowView
            Inherits BaseTypes.PO.TODO.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView

            ''' <summary>
            ''' Instances come from COMBOBOXDEF_VALUEST00View.NewRow, with that view as container.
            ''' </summary>
            Public Sub New(ByVal container As COMBOBOXDEF_VALUEST00View, ByVal innerRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

#End Region
    End Class

End Namespace
