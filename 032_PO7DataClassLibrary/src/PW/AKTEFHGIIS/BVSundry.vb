' Supplies concrete view, table, row and row-view classes for four record groups. Each class
' derives from the class of the same name in PO7DataClassLibrary.BaseTypes and passes its
' constructor arguments straight to it. A view is built either over a whole table, or under a
' parent row plus a ModelRelation; the parent may be a P5AKTE row or row view, or a row or row
' view of the same group. A table's CreateView picks the view constructor that matches the runtime
' type of the parent row, and its NewRow makes the typed row. The view's NewRow wraps such a row
' in the typed row view, so the four types of a group must change together. CreateChildTables
' builds each group's child tables, giving each one the table itself as its parent.
Imports ObroFen.Data

Namespace PW.AKTEFHGIIS
#Region "BV_ADRSBER"
''' <summary>
''' View for the BV_ADRSBER group; it adds no state of its own and only fixes which concrete table,
''' row and row-view types the base view works with.
''' </summary>
Public Class BV_ADRSBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_ADRSBERView
    ''' <summary>
    ''' Builds a view over the whole of the given table, with no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_ADRSBERView.BV_ADRSBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Builds a view limited by the relation to the parent P5AKTE row view; CreateView routes a
    ''' P5AKTERowView parent here.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the overload above but for a bare P5AKTE row rather than its row view, so callers
    ''' holding either form get a view without converting first.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Self-referencing overload: the parent is a row view of this same group, which allows the
    ''' group to hang under itself through a relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_ADRSBERView.BV_ADRSBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Bare-row counterpart of the self-referencing overload above.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Always True, so the base class treats this view as usable for GUI binding.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Called with a row from the underlying table. The cast goes through Object, which makes the
    ''' compiler accept the conversion whatever the declared type of innerRow. At run time it still
    ''' throws InvalidCastException unless innerRow really is a BV_ADRSBERRow, so the table feeding
    ''' this view must create rows through its own NewRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_ADRSBERRowView(Me, DirectCast(DirectCast(innerRow, Object), BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow))
    End Function
    ''' <summary>
    ''' Reports the row-view type that NewRow produces, so whatever reads RowType sees the concrete
    ''' wrapper and not the base one.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BV_ADRSBERView.BV_ADRSBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Concrete table for the group; it chooses which view and row classes the base table creates
    ''' and which child tables are attached.
    ''' </summary>
    Public Class BV_ADRSBERTable
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_ADRSBERView.BV_ADRSBERTable
        ''' <summary>
        ''' Creates a table with no parent table; Clone uses it, so a clone is not attached to any
        ''' P5AKTE table.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Normal constructor: attaches the table under the given P5AKTE table.
        ''' </summary>
        Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable)
            MyBase.new(parentTable)
        End Sub
        ''' <summary>
        ''' Produces a new, empty table of the same concrete type, carrying over only the
        ''' Expressions and ExtendedProperties. Rows are not copied, and the clone has no parent
        ''' table because it uses the protected parameterless constructor.
        ''' </summary>
        Public Overloads Overrides Function Clone() As ModelTable
            Dim cln As ModelTable = New BV_ADRSBERView.BV_ADRSBERTable()
            ' Copies from this table's Expressions into the clone's, so computed values defined on
            ' the source also exist on the clone.
            MyBase.Expressions.CopyTo(cln.Expressions)
            ' ExtendedProperties is reached through ModelRowContainer on the clone, because that
            ' is the type the property is taken from here.
            MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
            Return cln
        End Function


        ''' <summary>
        ''' Creates the nine child tables of this group, passing Me to each so it is built with this
        ''' table as its parent. The local variables are not read afterwards, so all work is done by
        ''' the constructor calls; add or remove a child table here.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim ADRSBERTable As BV_ADRSBERView.ADRSBERTable = New BV_ADRSBERView.ADRSBERTable(Me)
            Dim ADRSFKTBERTable As BV_ADRSBERView.ADRSFKTBERTable = New BV_ADRSBERView.ADRSFKTBERTable(Me)
            Dim ADRSSZBERTable As BV_ADRSBERView.ADRSSZBERTable = New BV_ADRSBERView.ADRSSZBERTable(Me)
            Dim ADRSRABERTable As BV_ADRSBERView.ADRSRABERTable = New BV_ADRSBERView.ADRSRABERTable(Me)
            Dim ADRSANGBERTable As BV_ADRSBERView.ADRSANGBERTable = New BV_ADRSBERView.ADRSANGBERTable(Me)
            Dim ADRSAPBERTable As BV_ADRSBERView.ADRSAPBERTable = New BV_ADRSBERView.ADRSAPBERTable(Me)
            Dim ADRSPOSTARTBERTable As BV_ADRSBERView.ADRSPOSTARTBERTable = New BV_ADRSBERView.ADRSPOSTARTBERTable(Me)
            Dim ADRSIDPABERTable As BV_ADRSBERView.ADRSIDPABERTable = New BV_ADRSBERView.ADRSIDPABERTable(Me)
            Dim RT_ADRSKRZNAMEIDSBERTable As BV_ADRSBERView.RT_ADRSKRZNAMEIDSBERTable = New BV_ADRSBERView.RT_ADRSKRZNAMEIDSBERTable(Me)

        End Sub

        ''' <summary>
        ''' Returns a view whose exact constructor depends on the parent row. The checks run top to
        ''' bottom and the first match wins. A parent of any other type falls through to the base
        ''' implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' No parent row means a view over the whole table.
            If parentRow Is Nothing Then
                Return New BV_ADRSBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                Return New BV_ADRSBERView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                Return New BV_ADRSBERView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BV_ADRSBERView.BV_ADRSBERRowView Then
                Return New BV_ADRSBERView(DirectCast(parentRow, BV_ADRSBERView.BV_ADRSBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow Then
                Return New BV_ADRSBERView(DirectCast(parentRow, BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow), parentRelation)
            Else
                ' Parent types this class does not know are left to the base CreateView.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Creates the typed row and passes it through InitRow. Whatever InitRow returns is what
        ''' the caller receives.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New BV_ADRSBERRow(Me))
        End Function
        ''' <summary>
        ''' Must name the same class that NewRow creates, so that RowType and the rows that are made
        ''' agree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed row of the group; it only binds the row to this concrete table type and relies on
        ''' the base row for all columns and behaviour.
        ''' </summary>
        Public Class BV_ADRSBERRow
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow
            Public Sub New(ByVal table As BV_ADRSBERView.BV_ADRSBERTable)
                MyBase.New(table)
            End Sub

        End Class
    End Class

    ''' <summary>
    ''' Typed row view that the view's NewRow returns; it pairs the containing view with one row of
    ''' the table.
    ''' </summary>
    Public Class BV_ADRSBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_ADRSBERView.BV_ADRSBERRowView

        ''' <summary>
        ''' Takes the view and the table row it presents; both are passed unchanged to the base row
        ''' view.
        ''' </summary>
        Public Sub New(ByVal container As BV_ADRSBERView, ByVal innerRow As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
#End Region
#Region "BV_AMTAZIDBER"
''' <summary>
''' View for the BV_AMTAZIDBER group, built the same way as the group above: four parent-row
''' constructor overloads plus one whole-table constructor.
''' </summary>
Public Class BV_AMTAZIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_AMTAZIDBERView
    Public Sub New(ByVal mt As BV_AMTAZIDBERView.BV_AMTAZIDBERTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_AMTAZIDBERView.BV_AMTAZIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Always True, marking this view as usable for GUI binding.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Throws InvalidCastException when innerRow is not a BV_AMTAZIDBERRow, because the cast
    ''' through Object only defers the type check to run time.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_AMTAZIDBERRowView(Me, DirectCast(DirectCast(innerRow, Object), BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow))
    End Function
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BV_AMTAZIDBERView.BV_AMTAZIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Table for the group; its CreateView, NewRow and RowType must all name the classes of this
    ''' same group.
    ''' </summary>
    Public Class BV_AMTAZIDBERTable
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_AMTAZIDBERView.BV_AMTAZIDBERTable
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable)
            MyBase.new(parentTable)
        End Sub
        ''' <summary>
        ''' Returns an empty, parentless copy that keeps only Expressions and ExtendedProperties; no
        ''' rows are carried over.
        ''' </summary>
        Public Overloads Overrides Function Clone() As ModelTable
            Dim cln As ModelTable = New BV_AMTAZIDBERView.BV_AMTAZIDBERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
            Return cln
        End Function


        ''' <summary>
        ''' This group has two child tables, each constructed with this table as its parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim AMTAZIDBERTable As BV_AMTAZIDBERView.AMTAZIDBERTable = New BV_AMTAZIDBERView.AMTAZIDBERTable(Me)
            Dim AMTAZDTIDBERTable As BV_AMTAZIDBERView.AMTAZDTIDBERTable = New BV_AMTAZIDBERView.AMTAZDTIDBERTable(Me)

        End Sub

        ''' <summary>
        ''' Null parent gives a whole-table view; a P5AKTE row or row view, or a row or row view of
        ''' this group, picks the matching constructor; anything else goes to the base class.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New BV_AMTAZIDBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                Return New BV_AMTAZIDBERView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                Return New BV_AMTAZIDBERView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BV_AMTAZIDBERView.BV_AMTAZIDBERRowView Then
                Return New BV_AMTAZIDBERView(DirectCast(parentRow, BV_AMTAZIDBERView.BV_AMTAZIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow Then
                Return New BV_AMTAZIDBERView(DirectCast(parentRow, BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Goes through InitRow like the other groups, so the row returned is whatever InitRow
        ''' hands back.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New BV_AMTAZIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)
            End Get
        End Property

        Public Class BV_AMTAZIDBERRow
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow
            Public Sub New(ByVal table As BV_AMTAZIDBERView.BV_AMTAZIDBERTable)
                MyBase.New(table)
            End Sub

        End Class
    End Class

    ''' <summary>
    ''' Row view that wraps one BV_AMTAZIDBERRow for the containing view.
    ''' </summary>
    Public Class BV_AMTAZIDBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_AMTAZIDBERView.BV_AMTAZIDBERRowView

        Public Sub New(ByVal container As BV_AMTAZIDBERView, ByVal innerRow As BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
#End Region
#Region "BV_BDMERKIDBER"
''' <summary>
''' View for the BV_BDMERKIDBER group, with the same constructor set and type bindings as the groups
''' above.
''' </summary>
Public Class BV_BDMERKIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_BDMERKIDBERView
    Public Sub New(ByVal mt As BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_BDMERKIDBERView.BV_BDMERKIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Wraps a table row in the typed row view; a row of any other class fails the run-time cast.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_BDMERKIDBERRowView(Me, DirectCast(DirectCast(innerRow, Object), BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow))
    End Function
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BV_BDMERKIDBERView.BV_BDMERKIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Table for the group, attached under a P5AKTE table by its public constructor.
    ''' </summary>
    Public Class BV_BDMERKIDBERTable
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_BDMERKIDBERView.BV_BDMERKIDBERTable
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable)
            MyBase.new(parentTable)
        End Sub
        ''' <summary>
        ''' The clone starts from the protected parameterless constructor, so it has no parent table
        ''' and no rows; only Expressions and ExtendedProperties are copied.
        ''' </summary>
        Public Overloads Overrides Function Clone() As ModelTable
            Dim cln As ModelTable = New BV_BDMERKIDBERView.BV_BDMERKIDBERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
            Return cln
        End Function


        ''' <summary>
        ''' Creates the three child tables of this group under this table.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim BDMERKIDBERTable As BV_BDMERKIDBERView.BDMERKIDBERTable = New BV_BDMERKIDBERView.BDMERKIDBERTable(Me)
            Dim BDMERKDTIDBERTable As BV_BDMERKIDBERView.BDMERKDTIDBERTable = New BV_BDMERKIDBERView.BDMERKDTIDBERTable(Me)
            Dim BDMERKPERSIDBERTable As BV_BDMERKIDBERView.BDMERKPERSIDBERTable = New BV_BDMERKIDBERView.BDMERKPERSIDBERTable(Me)

        End Sub

        ''' <summary>
        ''' Picks the view constructor by the runtime type of parentRow, first match wins, with null
        ''' meaning the whole table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New BV_BDMERKIDBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                Return New BV_BDMERKIDBERView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                Return New BV_BDMERKIDBERView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BV_BDMERKIDBERView.BV_BDMERKIDBERRowView Then
                Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERView.BV_BDMERKIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow Then
                Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Creates the typed row and passes it through InitRow before returning it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New BV_BDMERKIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
            End Get
        End Property

        Public Class BV_BDMERKIDBERRow
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
            Public Sub New(ByVal table As BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
                MyBase.New(table)
            End Sub

        End Class
    End Class

    ''' <summary>
    ''' Row view that pairs the containing view with one BV_BDMERKIDBERRow.
    ''' </summary>
    Public Class BV_BDMERKIDBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_BDMERKIDBERView.BV_BDMERKIDBERRowView

        Public Sub New(ByVal container As BV_BDMERKIDBERView, ByVal innerRow As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
#End Region
#Region "BV_BENLNDBER"
''' <summary>
''' View for the BV_BENLNDBER group, the last of the four built the same way.
''' </summary>
Public Class BV_BENLNDBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_BENLNDBERView
    Public Sub New(ByVal mt As BV_BENLNDBERView.BV_BENLNDBERTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_BENLNDBERView.BV_BENLNDBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' The run-time cast only succeeds for a BV_BENLNDBERRow, which this group's table NewRow
    ''' produces.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_BENLNDBERRowView(Me, DirectCast(DirectCast(innerRow, Object), BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow))
    End Function
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BV_BENLNDBERView.BV_BENLNDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Table for the group; its CreateChildTables, CreateView and NewRow bind it to the group's own
    ''' types.
    ''' </summary>
    Public Class BV_BENLNDBERTable
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_BENLNDBERView.BV_BENLNDBERTable
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable)
            MyBase.new(parentTable)
        End Sub
        ''' <summary>
        ''' Empty, parentless copy of the table that keeps only Expressions and ExtendedProperties.
        ''' </summary>
        Public Overloads Overrides Function Clone() As ModelTable
            Dim cln As ModelTable = New BV_BENLNDBERView.BV_BENLNDBERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
            Return cln
        End Function


        ''' <summary>
        ''' Creates the four child tables of this group, each constructed with this table as its
        ''' parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim BENLNDBERTable As BV_BENLNDBERView.BENLNDBERTable = New BV_BENLNDBERView.BENLNDBERTable(Me)
            Dim BENABKOMMBERTable As BV_BENLNDBERView.BENABKOMMBERTable = New BV_BENLNDBERView.BENABKOMMBERTable(Me)
            Dim BENSTATBERTable As BV_BENLNDBERView.BENSTATBERTable = New BV_BENLNDBERView.BENSTATBERTable(Me)
            Dim BEMBERTable As BV_BENLNDBERView.BEMBERTable = New BV_BENLNDBERView.BEMBERTable(Me)

        End Sub

        ''' <summary>
        ''' A null parent gives a whole-table view; the four known parent types pick their
        ''' constructors; any other type is handled by the base class.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New BV_BENLNDBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                Return New BV_BENLNDBERView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                Return New BV_BENLNDBERView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BV_BENLNDBERView.BV_BENLNDBERRowView Then
                Return New BV_BENLNDBERView(DirectCast(parentRow, BV_BENLNDBERView.BV_BENLNDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow Then
                Return New BV_BENLNDBERView(DirectCast(parentRow, BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Creates the group's typed row and returns the result of InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New BV_BENLNDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow)
            End Get
        End Property

        Public Class BV_BENLNDBERRow
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow
            Public Sub New(ByVal table As BV_BENLNDBERView.BV_BENLNDBERTable)
                MyBase.New(table)
            End Sub

        End Class
    End Class

    Public Class BV_BENLNDBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_BENLNDBERView.BV_BENLNDBERRowView

        ''' <summary>
        ''' Hands the containing view and the wrapped row to the base row view without checks of its
        ''' own.
        ''' </summary>
        Public Sub New(ByVal container As BV_BENLNDBERView, ByVal innerRow As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
#End Region

End Namespace
