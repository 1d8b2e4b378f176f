' Four view classes each tie a view, its table, its table row and its row view together as one
' typed family. Each view can be opened at the top level, below a P5AKTE row, or below one of its
' own rows. Control runs from a table's CreateView, which picks a view constructor by the runtime
' type of the parent row, to the view's NewRow, which wraps each inner table row in the matching
' row view. Tables make rows through InitRow, build their child tables in CreateChildTables, and
' Clone into a new table that takes only expressions and extended properties. The four classes
' differ only in type names and in which child tables they create.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports PatConstants
Imports StringHlp

Namespace PW.AKTEFHGIIS
    ''' <summary>
    ''' Each constructor only forwards to the base view, so which rows this view exposes is decided
    ''' by the base type from either a bare table or a parent row plus relation.
    ''' </summary>
    Public Class BV_HISTIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_HISTIDBERView


        ''' <summary>
        ''' Top-level form, reached from BV_HISTIDBERTable.CreateView when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As BV_HISTIDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent can be a P5AKTE row view or a raw P5AKTE row; the relation chooses which link
        ''' from that parent supplies the rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' These two overloads accept a row of this same view type as parent, so the view can be
        ''' opened one level below one of its own rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_HISTIDBERView.BV_HISTIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Fixed at True for this class, whatever the base type would report.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' Called with each inner row to build its row view. DirectCast throws InvalidCastException
        ''' if innerRow is not a BV_HISTIDBERRow or subtype, so rows must come from this table
        ''' family, for example BV_HISTIDBERTable.NewRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_HISTIDBERRowView(Me, DirectCast(innerRow, BV_HISTIDBERTable.BV_HISTIDBERRow))
        End Function
        ''' <summary>
        ''' Must name the type that NewRow(innerRow) builds; changing one without the other leaves
        ''' RowType reporting a type the view never produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_HISTIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the BV_HISTIDBER rows under a P5AKTETable parent and is the factory for both its
        ''' rows and its views.
        ''' </summary>
        Public Class BV_HISTIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_HISTIDBERView.BV_HISTIDBERTable


            ''' <summary>
            ''' Parameterless and protected; Clone uses it, so a clone receives no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Builds an empty table through the protected constructor and copies over only
            ''' Expressions and ExtendedProperties; no rows and no parent table are carried across
            ''' here.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim t As New BV_HISTIDBERTable()
                Expressions.CopyTo(t.Expressions)
                ExtendedProperties.CopyTo(t.ExtendedProperties)
                Return t
            End Function

            ''' <summary>
            ''' Constructs four child tables, each given this table as its argument. The locals are
            ''' not kept or returned, so the only effect is whatever those constructors do with the
            ''' table passed in.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim histIdTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_HISTIDBERView.HISTIDBERTable(Me)
                Dim histDtTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_HISTIDBERView.HISTDTBERTable(Me)
                Dim histUsIdTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_HISTIDBERView.HISTUSIDBERTable(Me)
                Dim histInfoTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_HISTIDBERView.HISTINFOBERTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the runtime type of parentRow. For example, a
            ''' P5AKTETable.P5AKTERow parent matches the third test and yields a view built from
            ''' that row and parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim v As ObroFen.Data.ModelView
                ' No parent row means a top-level view over this table; parentRelation is not used
                ' in this branch.
                If (parentRow Is Nothing) Then
                    v = New BV_HISTIDBERView(Me)
                ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then
                    v = New BV_HISTIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then
                    v = New BV_HISTIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf (TypeOf parentRow Is BV_HISTIDBERView.BV_HISTIDBERRowView) Then
                    v = New BV_HISTIDBERView(CType(parentRow, BV_HISTIDBERView.BV_HISTIDBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow) Then
                    v = New BV_HISTIDBERView(CType(parentRow, BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow), parentRelation)
                Else
                    v = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return v
            End Function
            ''' <summary>
            ''' Returns whatever InitRow gives back for a new BV_HISTIDBERRow bound to this table.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BV_HISTIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must match the class NewRow creates, BV_HISTIDBERRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_HISTIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Adds only a constructor that binds the row to a BV_HISTIDBERTable. The TypeOf test
            ''' in CreateView and the DirectCast in the view's NewRow both depend on rows having
            ''' this type.
            ''' </summary>
            Public Class BV_HISTIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow


                Public Sub New(ByVal table As BV_HISTIDBERView.BV_HISTIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class
        ''' <summary>
        ''' Built by BV_HISTIDBERView.NewRow; pairs the owning view with one inner table row and
        ''' adds nothing else.
        ''' </summary>
        Public Class BV_HISTIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_HISTIDBERView.BV_HISTIDBERRowView


            Public Sub New(ByVal container As BV_HISTIDBERView, ByVal innerRow As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class

    ''' <summary>
    ''' Same structure as BV_HISTIDBERView, typed to the BV_KLASSMRBER table, row and row view.
    ''' </summary>
    Public Class BV_KLASSMRBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_KLASSMRBERView


        ''' <summary>
        ''' Top-level form used by BV_KLASSMRBERTable.CreateView when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_KLASSMRBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent is a P5AKTE row view or row; the relation picks the rows shown.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Self-parented overloads let the view open beneath one of its own row views or rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_KLASSMRBERView.BV_KLASSMRBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Fixed at True for this view.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' DirectCast throws InvalidCastException unless innerRow is a BV_KLASSMRBERRow or subtype.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_KLASSMRBERRowView(Me, DirectCast(innerRow, BV_KLASSMRBERTable.BV_KLASSMRBERRow))
        End Function
        ''' <summary>
        ''' Kept equal to the type created in NewRow(innerRow).
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_KLASSMRBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Row and view factory for BV_KLASSMRBER data under a P5AKTETable parent.
        ''' </summary>
        Public Class BV_KLASSMRBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_KLASSMRBERView.BV_KLASSMRBERTable


            ''' <summary>
            ''' Protected parameterless form, used by Clone and giving no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The copy gets only Expressions and ExtendedProperties; rows and parent table are not
            ''' passed on here.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim t As New BV_KLASSMRBERTable()
                Expressions.CopyTo(t.Expressions)
                ExtendedProperties.CopyTo(t.ExtendedProperties)
                Return t
            End Function

            ''' <summary>
            ''' Four child tables are constructed with this table as argument and are not kept here,
            ''' so any effect comes from their constructors.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim klassMrAnzTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_KLASSMRBERView.KLASSMRANZBERTable(Me)
                Dim klassMrTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_KLASSMRBERView.KLASSMRBERTable(Me)
                Dim klassMrAnzManTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_KLASSMRBERView.KLASSMRANZMANBERTable(Me)
                Dim klassMrNatTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_KLASSMRBERView.KLASSMRNATBERTable(Me)
            End Sub

            ''' <summary>
            ''' The null case is tested first, before any TypeOf test. The four typed cases then map
            ''' one to one onto the view constructors, and anything else is handed to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim v As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    v = New BV_KLASSMRBERView(Me)
                ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then
                    v = New BV_KLASSMRBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then
                    v = New BV_KLASSMRBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf (TypeOf parentRow Is BV_KLASSMRBERView.BV_KLASSMRBERRowView) Then
                    v = New BV_KLASSMRBERView(CType(parentRow, BV_KLASSMRBERView.BV_KLASSMRBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow) Then
                    v = New BV_KLASSMRBERView(CType(parentRow, BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow), parentRelation)
                Else
                    v = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return v
            End Function
            ''' <summary>
            ''' The new row passes through InitRow, and its result is what the caller receives.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BV_KLASSMRBERRow(Me))
            End Function

            ''' <summary>
            ''' Must stay in step with NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_KLASSMRBERRow)
                End Get
            End Property
            ''' <summary>
            ''' The subtype that CreateView tests for and the view's NewRow casts to.
            ''' </summary>
            Public Class BV_KLASSMRBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow


                Public Sub New(ByVal table As BV_KLASSMRBERView.BV_KLASSMRBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class
        ''' <summary>
        ''' Created by BV_KLASSMRBERView.NewRow for each inner row.
        ''' </summary>
        Public Class BV_KLASSMRBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_KLASSMRBERView.BV_KLASSMRBERRowView


            Public Sub New(ByVal container As BV_KLASSMRBERView, ByVal innerRow As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class

    ''' <summary>
    ''' Same structure again, typed to the BV_PRIOAZBER family; it differs from the others in
    ''' building three child tables instead of four or seven.
    ''' </summary>
    Public Class BV_PRIOAZBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_PRIOAZBERView


        ''' <summary>
        ''' Used for the top-level case in BV_PRIOAZBERTable.CreateView.
        ''' </summary>
        Public Sub New(ByVal mt As BV_PRIOAZBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The relation selects which P5AKTE link supplies this view's rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Allows nesting below a row view or row of this same type.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_PRIOAZBERView.BV_PRIOAZBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Fixed at True.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' Casting fails with InvalidCastException for any row not of type BV_PRIOAZBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_PRIOAZBERRowView(Me, DirectCast(innerRow, BV_PRIOAZBERTable.BV_PRIOAZBERRow))
        End Function
        ''' <summary>
        ''' Matches the row view type built in NewRow(innerRow).
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_PRIOAZBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Table for BV_PRIOAZBER rows, owned through a P5AKTETable parent.
        ''' </summary>
        Public Class BV_PRIOAZBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_PRIOAZBERView.BV_PRIOAZBERTable


            ''' <summary>
            ''' Clone's constructor; leaves the parent table unset.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Only Expressions and ExtendedProperties carry over to the clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim t As New BV_PRIOAZBERTable()
                Expressions.CopyTo(t.Expressions)
                ExtendedProperties.CopyTo(t.ExtendedProperties)
                Return t
            End Function

            ''' <summary>
            ''' Three child tables, constructed with this table as argument and not stored locally.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim prioAzTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_PRIOAZBERView.PRIOAZBERTable(Me)
                Dim prioDtTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_PRIOAZBERView.PRIODTBERTable(Me)
                Dim prioLdTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_PRIOAZBERView.PRIOLDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Example: a BV_PRIOAZBERRowView parent fails the first three tests, matches the
            ''' fourth, and yields a nested view through the row view overload with parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim v As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    v = New BV_PRIOAZBERView(Me)
                ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then
                    v = New BV_PRIOAZBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then
                    v = New BV_PRIOAZBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf (TypeOf parentRow Is BV_PRIOAZBERView.BV_PRIOAZBERRowView) Then
                    v = New BV_PRIOAZBERView(CType(parentRow, BV_PRIOAZBERView.BV_PRIOAZBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow) Then
                    v = New BV_PRIOAZBERView(CType(parentRow, BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow), parentRelation)
                Else
                    v = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return v
            End Function
            ''' <summary>
            ''' Result is InitRow applied to a fresh BV_PRIOAZBERRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BV_PRIOAZBERRow(Me))
            End Function

            ''' <summary>
            ''' Kept in step with NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_PRIOAZBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Concrete row type produced by NewRow and checked in CreateView.
            ''' </summary>
            Public Class BV_PRIOAZBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow


                Public Sub New(ByVal table As BV_PRIOAZBERView.BV_PRIOAZBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class
        ''' <summary>
        ''' Wrapper that BV_PRIOAZBERView.NewRow places around each inner row.
        ''' </summary>
        Public Class BV_PRIOAZBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_PRIOAZBERView.BV_PRIOAZBERRowView


            Public Sub New(ByVal container As BV_PRIOAZBERView, ByVal innerRow As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class

    ''' <summary>
    ''' Same structure for the BV_RT_TAXLITYPBER family, which has the largest set of child tables,
    ''' seven.
    ''' </summary>
    Public Class BV_RT_TAXLITYPBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_RT_TAXLITYPBERView


        ''' <summary>
        ''' Top-level form, chosen when CreateView gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As BV_RT_TAXLITYPBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent P5AKTE row view or row, with the relation choosing the rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Self-parented overloads for nesting under this view's own rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Fixed at True.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' Throws InvalidCastException when innerRow is not a BV_RT_TAXLITYPBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_RT_TAXLITYPBERRowView(Me, DirectCast(innerRow, BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow))
        End Function
        ''' <summary>
        ''' Must equal the type NewRow(innerRow) constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_RT_TAXLITYPBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Table for BV_RT_TAXLITYPBER rows under a P5AKTETable parent.
        ''' </summary>
        Public Class BV_RT_TAXLITYPBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable


            ''' <summary>
            ''' Used only by Clone here; no parent table is set.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Copies Expressions and ExtendedProperties only, with no rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim t As New BV_RT_TAXLITYPBERTable()
                Expressions.CopyTo(t.Expressions)
                ExtendedProperties.CopyTo(t.ExtendedProperties)
                Return t
            End Function

            Protected Overrides Sub CreateChildTables()
                Dim taxliTypTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable(Me)
                Dim taxliStaTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable(Me)
                Dim taxliAnlTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable(Me)
                Dim taxliFaellTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable(Me)
                Dim taxliStuTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable(Me)
                Dim taxliSudTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable(Me)
                Dim taxliBeastTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable(Me)
            End Sub

            ''' <summary>
            ''' Same dispatch as the other tables: null gives a top-level view, the four typed
            ''' parents map to their constructors, and the rest go to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim v As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    v = New BV_RT_TAXLITYPBERView(Me)
                ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then
                    v = New BV_RT_TAXLITYPBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then
                    v = New BV_RT_TAXLITYPBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf (TypeOf parentRow Is BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView) Then
                    v = New BV_RT_TAXLITYPBERView(CType(parentRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow) Then
                    v = New BV_RT_TAXLITYPBERView(CType(parentRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow), parentRelation)
                Else
                    v = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return v
            End Function
            ''' <summary>
            ''' Returns InitRow's result for a new row bound to this table.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BV_RT_TAXLITYPBERRow(Me))
            End Function

            ''' <summary>
            ''' Matches NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_RT_TAXLITYPBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Row subtype that CreateView and the view's NewRow cast rely on.
            ''' </summary>
            Public Class BV_RT_TAXLITYPBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow


                Public Sub New(ByVal table As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class
        ''' <summary>
        ''' Built by BV_RT_TAXLITYPBERView.NewRow to pair the view with one inner row.
        ''' </summary>
        Public Class BV_RT_TAXLITYPBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView


            Public Sub New(ByVal container As BV_RT_TAXLITYPBERView, ByVal innerRow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class
End Namespace
