' Defines four view classes for the PW.AKTE namespace. Each one subclasses a generated base view
' from PO7DataClassLibrary.BaseTypes and nests its own table, row and row-view subclasses, so
' every factory override returns these derived types instead of the base ones. Control runs from
' the table: CreateView chooses a view constructor from the runtime type of the parent row, the
' table's NewRow builds and initialises a row, and the view's NewRow(innerRow) wraps that row in a
' row view bound to the view. Clone makes an empty table through the protected constructor and
' copies only expressions and extended properties. CreateChildTables builds the fixed child tables
' of each table, passing the table to each one.
Imports ObroFen.Data
Imports PO7DataClassLibrary.PW.AKTE

Namespace PW.AKTE
    ''' <summary>
    ''' Auto-generated subclass of BV_ERFBERView
    ''' </summary>
    Public Class BV_ERFBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERFBERView

        ''' <summary>
        ''' Builds a view straight over a table with no parent row. CreateView uses this constructor
        ''' when parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As BV_ERFBERView.BV_ERFBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' This and the next three overloads match, one for one, the four typed branches of the
        ''' table's CreateView. The parent may be a P5AKTE row view or table row, or a row of this
        ''' same view type, so BV_ERFBER views can nest under themselves.
        ''' </summary>
        Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As BV_ERFBERView.BV_ERFBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Always True for this view, whatever its rows hold.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in this view's row-view type, with Me as container. DirectCast throws
        ''' InvalidCastException if innerRow is anything other than a BV_ERFBERRow, so rows must
        ''' come from the matching table.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New BV_ERFBERView.BV_ERFBERRowView(Me, DirectCast(innerRow, BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow))
        End Function

        ''' <summary>
        ''' Reports the row-view type. The nested table's RowType reports the plain table-row type,
        ''' so the two must stay distinct.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_ERFBERView.BV_ERFBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the table-level factories that produce this file's derived view and row types.
        ''' </summary>
        Public Class BV_ERFBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERFBERView.BV_ERFBERTable

            ''' <summary>
            ''' Parameterless and protected. Clone calls it to get a blank table that has no parent
            ''' table.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Attaches the new table under a P5AKTE table.
            ''' </summary>
            Public Sub New(parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The copy is built with the protected constructor, so it has no parent table. This
            ''' method copies no rows. Only the Expressions collection and the extended properties
            ''' go across.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim d As ModelTable = New BV_ERFBERView.BV_ERFBERTable()
                MyBase.Expressions.CopyTo(d.Expressions)
                ' ExtendedProperties is read through the ModelRowContainer cast because that is
                ' the member being filled on the copy.
                MyBase.ExtendedProperties.CopyTo(DirectCast(d, ModelRowContainer).ExtendedProperties)
                Return d
            End Function

            ''' <summary>
            ''' Builds seven child tables, each given Me as its constructor argument. The locals are
            ''' never read again, so any link to this table comes from that argument. Deleting a
            ''' line here removes that child table from construction.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim erfberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERFBERView.ERFBERTable(Me)
                Dim erfvielzw1berTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERFBERView.ERFVIELZW1BERTable(Me)
                Dim erfvielzw2berTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERFBERView.ERFVIELZW2BERTable(Me)
                Dim antfak1berTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERFBERView.ANTFAK1BERTable(Me)
                Dim antfak2berTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERFBERView.ANTFAK2BERTable(Me)
                Dim antfak3berTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERFBERView.ANTFAK3BERTable(Me)
                Dim erfbeteilberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERFBERView.ERFBETEILBERTable(Me)
            End Sub

            ''' <summary>
            ''' Checks run from most specific use down. Nothing comes first, then the four typed
            ''' parents, and anything else goes to the base implementation. Example: a
            ''' BV_ERFBERRowView parent fails the Nothing check and both P5AKTE checks, then matches
            ''' the third typed branch and calls the row-view overload with parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim d As ModelView
                ' With no parent row, parentRelation is not passed on and the view is built over
                ' this table alone.
                If parentRow Is Nothing Then
                    d = New BV_ERFBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    d = New BV_ERFBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    d = New BV_ERFBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_ERFBERView.BV_ERFBERRowView Then
                    d = New BV_ERFBERView(DirectCast(parentRow, BV_ERFBERView.BV_ERFBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow Then
                    d = New BV_ERFBERView(DirectCast(parentRow, BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow), parentRelation)
                Else
                    ' An unrecognised parent type is not an error here. The base class decides
                    ' what view, if any, to build.
                    d = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return d
            End Function

            ''' <summary>
            ''' The fresh row is passed through InitRow before it is returned, so callers receive an
            ''' initialised row and not a bare constructed one.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same type that NewRow constructs and that the view's NewRow casts to.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Adds nothing beyond the base row. It exists so that rows created by this table have
            ''' this derived type.
            ''' </summary>
            Public Class BV_ERFBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow

                Public Sub New(table As BV_ERFBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Binds one BV_ERFBERRow to its containing BV_ERFBERView. Instances come from the view's
        ''' NewRow.
        ''' </summary>
        Public Class BV_ERFBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERFBERView.BV_ERFBERRowView

            Public Sub New(container As BV_ERFBERView, innerRow As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Auto-generated subclass of BV_ERGGERICHTBERView
    ''' </summary>
    Public Class BV_ERGGERICHTBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERGGERICHTBERView

        ''' <summary>
        ''' Same role as the other table constructors: a view with no parent row, used when
        ''' CreateView receives Nothing.
        ''' </summary>
        Public Sub New(mt As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' The self-typed parent overloads let a BV_ERGGERICHTBER view hang under a row of its own
        ''' kind, reached through the third and fourth CreateView branches.
        ''' </summary>
        Public Sub New(parentRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The cast fails with InvalidCastException for rows that come from a different table type.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView(Me, DirectCast(innerRow, BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView)
            End Get
        End Property

        Public Class BV_ERGGERICHTBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable

            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Parent must be a P5AKTE table. No other parent table type is accepted by the shown
            ''' constructors.
            ''' </summary>
            Public Sub New(parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Produces a detached, row-less copy. Only expressions and extended properties are
            ''' carried over.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim d As ModelTable = New BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable()
                MyBase.Expressions.CopyTo(d.Expressions)
                MyBase.ExtendedProperties.CopyTo(DirectCast(d, ModelRowContainer).ExtendedProperties)
                Return d
            End Function

            ''' <summary>
            ''' Builds eight child tables, more than the other three tables in this file. Each
            ''' receives Me, and the locals are not used afterwards.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim erggerichtberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERGGERICHTBERView.ERGGERICHTBERTable(Me)
                Dim ergverfartberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERGGERICHTBERView.ERGVERFARTBERTable(Me)
                Dim ergdateinrberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERGGERICHTBERView.ERGDATEINRBERTable(Me)
                Dim ergtxtberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERGGERICHTBERView.ERGTXTBERTable(Me)
                Dim ergznrberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERGGERICHTBERView.ERGZNRBERTable(Me)
                Dim ergaktzeiberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERGGERICHTBERView.ERGAKTZEIBERTable(Me)
                Dim ergdatverkberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERGGERICHTBERView.ERGDATVERKBERTable(Me)
                Dim ergdatzugberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERGGERICHTBERView.ERGDATZUGBERTable(Me)
            End Sub

            ''' <summary>
            ''' Example: a P5AKTETable.P5AKTERow parent is not Nothing and not a P5AKTERowView, so
            ''' it matches the second typed branch and the table-row overload is called.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim d As ModelView
                If parentRow Is Nothing Then
                    d = New BV_ERGGERICHTBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    d = New BV_ERGGERICHTBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    d = New BV_ERGGERICHTBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView Then
                    d = New BV_ERGGERICHTBERView(DirectCast(parentRow, BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow Then
                    d = New BV_ERGGERICHTBERView(DirectCast(parentRow, BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow), parentRelation)
                Else
                    d = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return d
            End Function

            ''' <summary>
            ''' InitRow runs on the new row before it is handed back.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Empty subclass so that the table's RowType and CreateView tests name this derived
            ''' row type.
            ''' </summary>
            Public Class BV_ERGGERICHTBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow

                Public Sub New(table As BV_ERGGERICHTBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class BV_ERGGERICHTBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView

            ''' <summary>
            ''' Pairs a BV_ERGGERICHTBERRow with its containing view.
            ''' </summary>
            Public Sub New(container As BV_ERGGERICHTBERView, innerRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Auto-generated subclass of BV_HISTIDBERView
    ''' </summary>
    Public Class BV_HISTIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_HISTIDBERView

        ''' <summary>
        ''' Used for parentless views built over this table.
        ''' </summary>
        Public Sub New(mt As BV_HISTIDBERView.BV_HISTIDBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Allows nesting under a BV_HISTIDBER row view or table row, matching CreateView's last
        ''' two typed branches.
        ''' </summary>
        Public Sub New(parentRow As BV_HISTIDBERView.BV_HISTIDBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' innerRow must be a BV_HISTIDBERRow, or DirectCast throws.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New BV_HISTIDBERView.BV_HISTIDBERRowView(Me, DirectCast(innerRow, BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow))
        End Function

        ''' <summary>
        ''' Differs from the nested table's RowType: this names the row view, not the table row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_HISTIDBERView.BV_HISTIDBERRowView)
            End Get
        End Property

        Public Class BV_HISTIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_HISTIDBERView.BV_HISTIDBERTable

            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Links the table to its P5AKTE parent table.
            ''' </summary>
            Public Sub New(parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The copy is made through the protected constructor and so has no parent table. Rows
            ''' are not copied here.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim d As ModelTable = New BV_HISTIDBERView.BV_HISTIDBERTable()
                MyBase.Expressions.CopyTo(d.Expressions)
                MyBase.ExtendedProperties.CopyTo(DirectCast(d, ModelRowContainer).ExtendedProperties)
                Return d
            End Function

            ''' <summary>
            ''' Builds four child tables, each constructed with Me.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim histidberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_HISTIDBERView.HISTIDBERTable(Me)
                Dim histdtberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_HISTIDBERView.HISTDTBERTable(Me)
                Dim histusidberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_HISTIDBERView.HISTUSIDBERTable(Me)
                Dim histinfoberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_HISTIDBERView.HISTINFOBERTable(Me)
            End Sub

            ''' <summary>
            ''' Order: the Nothing check first, then the P5AKTE row view, the P5AKTE table row, this
            ''' type's row view and this type's table row. Any other type defers to the base.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim d As ModelView
                If parentRow Is Nothing Then
                    d = New BV_HISTIDBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    d = New BV_HISTIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    d = New BV_HISTIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_HISTIDBERView.BV_HISTIDBERRowView Then
                    d = New BV_HISTIDBERView(DirectCast(parentRow, BV_HISTIDBERView.BV_HISTIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow Then
                    d = New BV_HISTIDBERView(DirectCast(parentRow, BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow), parentRelation)
                Else
                    d = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return d
            End Function

            ''' <summary>
            ''' Every row this table hands out has passed through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Derived row type created by NewRow and named by RowType.
            ''' </summary>
            Public Class BV_HISTIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow

                Public Sub New(table As BV_HISTIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class BV_HISTIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_HISTIDBERView.BV_HISTIDBERRowView

            ''' <summary>
            ''' Binds a BV_HISTIDBERRow to its view. The view's NewRow supplies both arguments.
            ''' </summary>
            Public Sub New(container As BV_HISTIDBERView, innerRow As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Auto-generated subclass of BV_KLASSMRBERView
    ''' </summary>
    Public Class BV_KLASSMRBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_KLASSMRBERView

        ''' <summary>
        ''' Parentless view over the given table, chosen when CreateView's parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As BV_KLASSMRBERView.BV_KLASSMRBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Self-typed parent overloads for nesting under BV_KLASSMRBER rows or row views.
        ''' </summary>
        Public Sub New(parentRow As BV_KLASSMRBERView.BV_KLASSMRBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' A row from any other table type makes DirectCast throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New BV_KLASSMRBERView.BV_KLASSMRBERRowView(Me, DirectCast(innerRow, BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_KLASSMRBERView.BV_KLASSMRBERRowView)
            End Get
        End Property

        Public Class BV_KLASSMRBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_KLASSMRBERView.BV_KLASSMRBERTable

            Protected Sub New()
            End Sub

            ''' <summary>
            ''' P5AKTE table is the only parent table type accepted here.
            ''' </summary>
            Public Sub New(parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Returns an empty, parentless table carrying copies of the expressions and extended
            ''' properties only.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim d As ModelTable = New BV_KLASSMRBERView.BV_KLASSMRBERTable()
                MyBase.Expressions.CopyTo(d.Expressions)
                MyBase.ExtendedProperties.CopyTo(DirectCast(d, ModelRowContainer).ExtendedProperties)
                Return d
            End Function

            ''' <summary>
            ''' Builds four child tables with Me as argument. Their order matches the order in which
            ''' the constructors are called here.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim klassmranzberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_KLASSMRBERView.KLASSMRANZBERTable(Me)
                Dim klassmrberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_KLASSMRBERView.KLASSMRBERTable(Me)
                Dim klassmranzmanberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_KLASSMRBERView.KLASSMRANZMANBERTable(Me)
                Dim klassmrnatberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_KLASSMRBERView.KLASSMRNATBERTable(Me)
            End Sub

            ''' <summary>
            ''' Example: with parentRow Nothing, the first branch builds the view over this table
            ''' and parentRelation is not used. A row of an unlisted type reaches the base call at
            ''' the end.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim d As ModelView
                If parentRow Is Nothing Then
                    d = New BV_KLASSMRBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    d = New BV_KLASSMRBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    d = New BV_KLASSMRBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_KLASSMRBERView.BV_KLASSMRBERRowView Then
                    d = New BV_KLASSMRBERView(DirectCast(parentRow, BV_KLASSMRBERView.BV_KLASSMRBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow Then
                    d = New BV_KLASSMRBERView(DirectCast(parentRow, BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow), parentRelation)
                Else
                    d = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return d
            End Function

            ''' <summary>
            ''' Rows are initialised through InitRow before leaving the table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Concrete row subclass that this table's NewRow instantiates.
            ''' </summary>
            Public Class BV_KLASSMRBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow

                Public Sub New(table As BV_KLASSMRBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class BV_KLASSMRBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_KLASSMRBERView.BV_KLASSMRBERRowView

            ''' <summary>
            ''' Wraps a BV_KLASSMRBERRow for its containing view, as produced by the view's NewRow.
            ''' </summary>
            Public Sub New(container As BV_KLASSMRBERView, innerRow As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
