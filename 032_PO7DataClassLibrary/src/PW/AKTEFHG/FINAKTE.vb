' Four parallel typed view families are declared here, and each family is made of a view, its
' table, that table's row class and a row view. Every class only specializes a counterpart of the
' same name under BaseTypes and forwards its constructors unchanged. A table builds views through
' CreateView, which picks a view constructor from the runtime type of the parent row. The same
' table builds inner rows through NewRow and InitRow. A view then wraps each inner row it is
' handed into its own row view through NewRow(innerRow). Each RowType property reports exactly the
' class that the neighbouring NewRow builds, so the two must be changed together.
Imports System.Xml.Serialization
Imports ObroFen.Data
Imports ObroFen.Schema
Imports PatConstants
Imports Lib04
Imports StringHlp

Namespace PW.AKTEFHG
    ''' <summary>
    ''' Typed view whose parent may be a P5AKTE row, a P5AKTE row view, or a row or row view of its
    ''' own type. Each overload below forwards to the base constructor with the same shape, so the
    ''' argument type alone decides which base behaviour runs.
    ''' </summary>
    Public Class BV_ERGGERICHTBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_ERGGERICHTBERView

#Region "Constructors"

        ''' <summary>
        ''' Builds a view directly over a table, with no parent row; CreateView picks this overload
        ''' when it receives Nothing as the parent.
        ''' </summary>
        Public Sub New(ByVal mt As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The two P5AKTE overloads differ only in taking the view-level wrapper or the inner table
        ''' row, so a caller holding either kind of parent needs no conversion first.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, _
                    ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' These overloads take this view's own row view or row, which lets the type hang below a
        ''' row of the same type; CreateView reaches them through its third and fourth type tests.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView, _
                    ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Returns True unconditionally, whatever the data or the parent.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' returns new view row wrapping the given inner row
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            ' CType raises InvalidCastException when innerRow is any other row class, and a
            ' Nothing innerRow reaches the row view constructor as Nothing. Rows made by the
            ' matching table's NewRow() are of the expected class.
            Return (New BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView(Me, CType(innerRow, BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)))

        End Function

        ''' <summary>
        ''' returns row type wrapped by this view - overrides base class property
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Must name the class that NewRow(innerRow) above instantiates; introducing a
                ' different row view class means changing both members.
                Return GetType(BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView)
            End Get
        End Property


#Region "TableClass"

        ''' <summary>
        ''' typed collection class
        ''' </summary>
        Public Class BV_ERGGERICHTBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable

            ''' <summary>
            ''' Parameterless and protected; Clone is its caller here, and the table it builds has
            ''' no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Usual construction path: the P5AKTE table is handed to the base constructor as this
            ''' table's parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub


            ''' <summary>
            ''' Clone method works for base table only, because instantiating child tables is container-dependend. Dependenciy to views cannot
            ''' be handled by data row/table abstraction!
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' The copy comes from the parameterless constructor, so it has no parent table.
                ' Only the expression and extended-property collections are carried over, into the
                ' new table's own collections, and this method copies none of the rows.
                Dim t As ModelTable = New BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable
                Me.Expressions.CopyTo(t.Expressions)
                Me.ExtendedProperties.CopyTo(t.ExtendedProperties)

                Return t

            End Function

            ''' <summary>
            ''' needs to be overridden because subtables are container-dependend
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' Eight sub tables are constructed in the listed order, each receiving this table
                ' as its only argument; the other three families in this file build four, four and
                ' three.
                Dim erggerichtberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_ERGGERICHTBERView.ERGGERICHTBERTable(Me)
                Dim ergverfartberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_ERGGERICHTBERView.ERGVERFARTBERTable(Me)
                Dim ergdateinrberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_ERGGERICHTBERView.ERGDATEINRBERTable(Me)
                Dim ergtxtberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_ERGGERICHTBERView.ERGTXTBERTable(Me)
                Dim ergznrberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_ERGGERICHTBERView.ERGZNRBERTable(Me)
                Dim ergaktzeiberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_ERGGERICHTBERView.ERGAKTZEIBERTable(Me)
                Dim ergdatverkberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_ERGGERICHTBERView.ERGDATVERKBERTable(Me)
                Dim ergdatzugberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_ERGGERICHTBERView.ERGDATZUGBERTable(Me)

            End Sub

            ''' <summary>
            ''' returns new view for our relation, using the appropriate Typed Views based on the parent Row
            ''' </summary>
            ''' <param name="parentRelation">the relation to the parent</param>
            ''' <param name="parentRow">the parent row</param>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) _
            As ObroFen.Data.ModelView
                ' Parent types are tested top to bottom and the first match wins. Any type not
                ' listed falls through to the inherited CreateView, so supporting a new parent
                ' type needs both a view constructor overload and a branch here.
                Dim mv As ModelView

                ' A Nothing parent yields a view over this table alone; parentRelation is not
                ' passed on in that case.
                If parentRow Is Nothing Then
                    mv = New BV_ERGGERICHTBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    ' Example: a P5AKTERowView parent fails the Nothing test, passes this one and
                    ' is cast to that type, which selects the matching view constructor together
                    ' with parentRelation.
                    mv = New BV_ERGGERICHTBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    mv = New BV_ERGGERICHTBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView Then
                    ' The row view is tested before the raw row of the same family, so a parent
                    ' that satisfied both tests would take this branch.
                    mv = New BV_ERGGERICHTBERView(CType(parentRow, BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow Then
                    mv = New BV_ERGGERICHTBERView(CType(parentRow, BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow), parentRelation)
                Else
                    ' Fallback for any other parent; the inherited method decides the result, and
                    ' nothing here makes it a BV_ERGGERICHTBERView.
                    mv = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return mv

            End Function

            ''' <summary>
            ''' creates a new innerRow for inner Table
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' The typed row is built around this table, InitRow is applied to it and the
                ' result is cast back to ModelRowBase. Inner rows of the class that the view's
                ' NewRow(innerRow) casts to are created here.
                Return CType(MyBase.InitRow(New BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow(Me)), _
                            ObroFen.Data.ModelRowBase)

            End Function

            ''' <summary>
            ''' returns row type wrapped by this table - overrides base class property
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Has to agree with the class created in NewRow() above.
                    Return GetType(BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
                End Get
            End Property


#Region "RowClass"

            ''' <summary>
            ''' typed row class
            ''' </summary>
            Public Class BV_ERGGERICHTBERRow
                Inherits BaseTypes.PW.AKTEFHG.BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow

                ''' <summary>
                ''' Takes this file's typed table, not the base table class, so building this row
                ''' requires an instance of the subclass above.
                ''' </summary>
                Public Sub New(ByVal table As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region

        End Class

#End Region

#Region "RowViewClass"

        ''' <summary>
        ''' typed row view class 
        ''' </summary>
        Public Class BV_ERGGERICHTBERRowView
            Inherits BaseTypes.PW.AKTEFHG.BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView

            ''' <summary>
            ''' Typed container and typed inner row, matching the two arguments that the view's
            ''' NewRow(innerRow) supplies.
            ''' </summary>
            Public Sub New(ByVal container As BV_ERGGERICHTBERView, ByVal innerRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region

    End Class


    ''' <summary>
    ''' Same layout as the view above: each constructor forwards to the base view, and the nested
    ''' table, row and row view mirror the base classes of the same names.
    ''' </summary>
    Public Class BV_HISTIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_HISTIDBERView

#Region "Constructors"

        ''' <summary>
        ''' Parentless view over a table; CreateView's Nothing branch uses it.
        ''' </summary>
        Public Sub New(ByVal mt As BV_HISTIDBERView.BV_HISTIDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Accepts the P5AKTE row view; the next overload accepts the inner P5AKTE row, so either
        ''' form of that parent works.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, _
                    ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Self-typed parents: a row view or row of this same family can act as the parent through
        ''' these two overloads.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_HISTIDBERView.BV_HISTIDBERRowView, _
                    ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' returns new view row wrapping the given inner row
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            ' The cast demands the typed HISTIDBER row; any other row class raises
            ' InvalidCastException, and Nothing passes through unchanged.
            Return (New BV_HISTIDBERView.BV_HISTIDBERRowView(Me, CType(innerRow, BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)))

        End Function

        ''' <summary>
        ''' returns row type wrapped by this view - overrides base class property
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Kept in step with the row view class built in NewRow(innerRow).
                Return GetType(BV_HISTIDBERView.BV_HISTIDBERRowView)
            End Get
        End Property


#Region "TableClass"

        ''' <summary>
        ''' typed collection class
        ''' </summary>
        Public Class BV_HISTIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_HISTIDBERView.BV_HISTIDBERTable

            ''' <summary>
            ''' Reached from Clone, producing a table with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub


            ''' <summary>
            ''' Clone method works for base table only, because instantiating child tables is container-dependend. Dependenciy to views cannot
            ''' be handled by data row/table abstraction!
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' The new table gets copies of the expression and extended-property collections
                ' only; rows stay with the original, and child tables are not rebuilt by this
                ' method.
                Dim t As ModelTable = New BV_HISTIDBERView.BV_HISTIDBERTable
                Me.Expressions.CopyTo(t.Expressions)
                Me.ExtendedProperties.CopyTo(t.ExtendedProperties)

                Return t

            End Function

            ''' <summary>
            ''' needs to be overridden because subtables are container-dependend
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' Four sub tables are built, each handed this table as its sole constructor
                ' argument.
                Dim histidberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_HISTIDBERView.HISTIDBERTable(Me)
                Dim histdtberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_HISTIDBERView.HISTDTBERTable(Me)
                Dim histusidberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_HISTIDBERView.HISTUSIDBERTable(Me)
                Dim histinfoberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_HISTIDBERView.HISTINFOBERTable(Me)

            End Sub

            ''' <summary>
            ''' returns new view for our relation, using the appropriate Typed Views based on the parent Row
            ''' </summary>
            ''' <param name="parentRelation">the relation to the parent</param>
            ''' <param name="parentRow">the parent row</param>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) _
            As ObroFen.Data.ModelView
                ' Runtime type tests in fixed order pick the view constructor; a parent type
                ' outside the four listed goes to the inherited CreateView.
                Dim mv As ModelView

                ' With no parent, the view is built over this table and the relation argument goes
                ' unused.
                If parentRow Is Nothing Then
                    mv = New BV_HISTIDBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    mv = New BV_HISTIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    mv = New BV_HISTIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_HISTIDBERView.BV_HISTIDBERRowView Then
                    ' The row view check precedes the raw row check for this family's own types.
                    mv = New BV_HISTIDBERView(CType(parentRow, BV_HISTIDBERView.BV_HISTIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow Then
                    mv = New BV_HISTIDBERView(CType(parentRow, BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow), parentRelation)
                Else
                    ' The base implementation handles every remaining parent type, and its result
                    ' type is not constrained here.
                    mv = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return mv

            End Function

            ''' <summary>
            ''' creates a new innerRow for inner Table
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' Creates the typed row for this table, runs it through InitRow and returns it as
                ' ModelRowBase; the view's NewRow(innerRow) relies on rows of this class.
                Return CType(MyBase.InitRow(New BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow(Me)), _
                            ObroFen.Data.ModelRowBase)

            End Function

            ''' <summary>
            ''' returns row type wrapped by this table - overrides base class property
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must match the row class instantiated by NewRow().
                    Return GetType(BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
                End Get
            End Property


#Region "RowClass"

            ''' <summary>
            ''' typed row class
            ''' </summary>
            Public Class BV_HISTIDBERRow
                Inherits BaseTypes.PW.AKTEFHG.BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow

                ''' <summary>
                ''' Requires this file's typed table as owner.
                ''' </summary>
                Public Sub New(ByVal table As BV_HISTIDBERView.BV_HISTIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region

        End Class

#End Region

#Region "RowViewClass"

        ''' <summary>
        ''' typed row view class 
        ''' </summary>
        Public Class BV_HISTIDBERRowView
            Inherits BaseTypes.PW.AKTEFHG.BV_HISTIDBERView.BV_HISTIDBERRowView

            ''' <summary>
            ''' Receives the typed view and typed inner row that NewRow(innerRow) passes in.
            ''' </summary>
            Public Sub New(ByVal container As BV_HISTIDBERView, ByVal innerRow As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region

    End Class


    ''' <summary>
    ''' Third family with the identical structure: forwarding constructors, a typed table with its
    ''' own CreateView and child tables, a typed row and a row view.
    ''' </summary>
    Public Class BV_KLASSMRBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_KLASSMRBERView

#Region "Constructors"

        ''' <summary>
        ''' View over a table with no parent row, chosen by CreateView when the parent is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_KLASSMRBERView.BV_KLASSMRBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, _
                    ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overloads for a parent from this same family, in row view and row form.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_KLASSMRBERView.BV_KLASSMRBERRowView, _
                    ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' returns new view row wrapping the given inner row
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            ' Casting to the typed KLASSMRBER row fails with InvalidCastException for any other
            ' row class, and Nothing is forwarded as Nothing.
            Return (New BV_KLASSMRBERView.BV_KLASSMRBERRowView(Me, CType(innerRow, BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)))

        End Function

        ''' <summary>
        ''' returns row type wrapped by this view - overrides base class property
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_KLASSMRBERView.BV_KLASSMRBERRowView)
            End Get
        End Property


#Region "TableClass"

        ''' <summary>
        ''' typed collection class
        ''' </summary>
        Public Class BV_KLASSMRBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_KLASSMRBERView.BV_KLASSMRBERTable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub


            ''' <summary>
            ''' Clone method works for base table only, because instantiating child tables is container-dependend. Dependenciy to views cannot
            ''' be handled by data row/table abstraction!
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' Only expressions and extended properties reach the copy, which is built without
                ' a parent table; this method copies no rows.
                Dim t As ModelTable = New BV_KLASSMRBERView.BV_KLASSMRBERTable
                Me.Expressions.CopyTo(t.Expressions)
                Me.ExtendedProperties.CopyTo(t.ExtendedProperties)

                Return t

            End Function

            ''' <summary>
            ''' needs to be overridden because subtables are container-dependend
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' Four sub tables are constructed in this order, each receiving this table.
                Dim klassmranzberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_KLASSMRBERView.KLASSMRANZBERTable(Me)
                Dim klassmrberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_KLASSMRBERView.KLASSMRBERTable(Me)
                Dim klassmranzmanberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_KLASSMRBERView.KLASSMRANZMANBERTable(Me)
                Dim klassmrnatberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_KLASSMRBERView.KLASSMRNATBERTable(Me)

            End Sub

            ''' <summary>
            ''' returns new view for our relation, using the appropriate Typed Views based on the parent Row
            ''' </summary>
            ''' <param name="parentRelation">the relation to the parent</param>
            ''' <param name="parentRow">the parent row</param>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) _
            As ObroFen.Data.ModelView
                ' Dispatch mirrors the other families: Nothing, then the P5AKTE row view, the
                ' P5AKTE row, this family's row view and this family's row, then the inherited
                ' fallback.
                Dim mv As ModelView

                If parentRow Is Nothing Then
                    mv = New BV_KLASSMRBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    mv = New BV_KLASSMRBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    mv = New BV_KLASSMRBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_KLASSMRBERView.BV_KLASSMRBERRowView Then
                    mv = New BV_KLASSMRBERView(CType(parentRow, BV_KLASSMRBERView.BV_KLASSMRBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow Then
                    mv = New BV_KLASSMRBERView(CType(parentRow, BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow), parentRelation)
                Else
                    ' Parents of any unlisted type are left to the inherited CreateView.
                    mv = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return mv

            End Function

            ''' <summary>
            ''' creates a new innerRow for inner Table
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' The typed inner row is built around this table and initialised through InitRow
                ' before being returned as ModelRowBase.
                Return CType(MyBase.InitRow(New BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow(Me)), _
                            ObroFen.Data.ModelRowBase)

            End Function

            ''' <summary>
            ''' returns row type wrapped by this table - overrides base class property
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
                End Get
            End Property


#Region "RowClass"

            ''' <summary>
            ''' typed row class
            ''' </summary>
            Public Class BV_KLASSMRBERRow
                Inherits BaseTypes.PW.AKTEFHG.BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow

                ''' <summary>
                ''' Construction needs the typed KLASSMRBER table.
                ''' </summary>
                Public Sub New(ByVal table As BV_KLASSMRBERView.BV_KLASSMRBERTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region

        End Class

#End Region

#Region "RowViewClass"

        ''' <summary>
        ''' typed row view class 
        ''' </summary>
        Public Class BV_KLASSMRBERRowView
            Inherits BaseTypes.PW.AKTEFHG.BV_KLASSMRBERView.BV_KLASSMRBERRowView

            ''' <summary>
            ''' Arguments match what the view's NewRow(innerRow) supplies.
            ''' </summary>
            Public Sub New(ByVal container As BV_KLASSMRBERView, ByVal innerRow As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region

    End Class


    ''' <summary>
    ''' Fourth family, again a thin typed layer over the base classes of the same names, with three
    ''' child tables instead of four or eight.
    ''' </summary>
    Public Class BV_PRIOAZBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_PRIOAZBERView

#Region "Constructors"

        ''' <summary>
        ''' Parentless construction over a table, used by CreateView's Nothing branch.
        ''' </summary>
        Public Sub New(ByVal mt As BV_PRIOAZBERView.BV_PRIOAZBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, _
                    ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Inner P5AKTE row form of the parent; the overload just above takes the row view form.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_PRIOAZBERView.BV_PRIOAZBERRowView, _
                    ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' returns new view row wrapping the given inner row
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            ' Only the typed PRIOAZBER row survives the cast; other row classes raise
            ' InvalidCastException.
            Return (New BV_PRIOAZBERView.BV_PRIOAZBERRowView(Me, CType(innerRow, BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)))

        End Function

        ''' <summary>
        ''' returns row type wrapped by this view - overrides base class property
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_PRIOAZBERView.BV_PRIOAZBERRowView)
            End Get
        End Property


#Region "TableClass"

        ''' <summary>
        ''' typed collection class
        ''' </summary>
        Public Class BV_PRIOAZBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_PRIOAZBERView.BV_PRIOAZBERTable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub


            ''' <summary>
            ''' Clone method works for base table only, because instantiating child tables is container-dependend. Dependenciy to views cannot
            ''' be handled by data row/table abstraction!
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' The copy lacks a parent table and receives only the expression and
                ' extended-property collections, with no rows.
                Dim t As ModelTable = New BV_PRIOAZBERView.BV_PRIOAZBERTable
                Me.Expressions.CopyTo(t.Expressions)
                Me.ExtendedProperties.CopyTo(t.ExtendedProperties)

                Return t

            End Function

            ''' <summary>
            ''' needs to be overridden because subtables are container-dependend
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' Three sub tables, each given this table as its only constructor argument.
                Dim prioazberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_PRIOAZBERView.PRIOAZBERTable(Me)
                Dim priodtberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_PRIOAZBERView.PRIODTBERTable(Me)
                Dim prioldberTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_PRIOAZBERView.PRIOLDBERTable(Me)

            End Sub

            ''' <summary>
            ''' returns new view for our relation, using the appropriate Typed Views based on the parent Row
            ''' </summary>
            ''' <param name="parentRelation">the relation to the parent</param>
            ''' <param name="parentRow">the parent row</param>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) _
            As ObroFen.Data.ModelView
                ' The first matching type test decides the view constructor; unmatched parents go
                ' to the inherited method.
                Dim mv As ModelView

                ' A missing parent gives a view over this table alone, and parentRelation is
                ' dropped on this path.
                If parentRow Is Nothing Then
                    mv = New BV_PRIOAZBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    mv = New BV_PRIOAZBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    mv = New BV_PRIOAZBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_PRIOAZBERView.BV_PRIOAZBERRowView Then
                    mv = New BV_PRIOAZBERView(CType(parentRow, BV_PRIOAZBERView.BV_PRIOAZBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow Then
                    mv = New BV_PRIOAZBERView(CType(parentRow, BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow), parentRelation)
                Else
                    ' The inherited CreateView decides both the behaviour and the type of the view
                    ' for any other parent.
                    mv = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return mv

            End Function

            ''' <summary>
            ''' creates a new innerRow for inner Table
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' Builds the typed row around this table and returns it after InitRow, as the
                ' class the view's NewRow(innerRow) expects.
                Return CType(MyBase.InitRow(New BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow(Me)), _
                            ObroFen.Data.ModelRowBase)

            End Function

            ''' <summary>
            ''' returns row type wrapped by this table - overrides base class property
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)
                End Get
            End Property


#Region "RowClass"

            ''' <summary>
            ''' typed row class
            ''' </summary>
            Public Class BV_PRIOAZBERRow
                Inherits BaseTypes.PW.AKTEFHG.BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow

                ''' <summary>
                ''' Owner must be the typed PRIOAZBER table.
                ''' </summary>
                Public Sub New(ByVal table As BV_PRIOAZBERView.BV_PRIOAZBERTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region

        End Class

#End Region

#Region "RowViewClass"

        ''' <summary>
        ''' typed row view class 
        ''' </summary>
        Public Class BV_PRIOAZBERRowView
            Inherits BaseTypes.PW.AKTEFHG.BV_PRIOAZBERView.BV_PRIOAZBERRowView

            ''' <summary>
            ''' Typed container and inner row, as passed by NewRow(innerRow).
            ''' </summary>
            Public Sub New(ByVal container As BV_PRIOAZBERView, ByVal innerRow As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region

    End Class


End Namespace
