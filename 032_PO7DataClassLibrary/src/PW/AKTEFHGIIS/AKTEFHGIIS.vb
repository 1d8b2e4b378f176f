' Five view classes follow one pattern: each wraps a table of its own kind, either whole or as the
' children of a parent row. Each view nests a table class and a row-view class, and together they
' fix which concrete classes the inherited base types create. The table creates rows through
' NewRow and InitRow, builds views for a given parent row in CreateView, and clones itself by
' copying its expressions and extended properties. The view wraps each inner table row in its
' matching row-view type. Each RowType property names the same class its NewRow builds, so the two
' must be changed together.
Imports ObroFen

Namespace PW.AKTEFHGIIS
'''<summary>
''' Represents a view of FEGRU
'''</summary>
Public Class FEGRUView

    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.FEGRUView


    ''' <summary>
    ''' Builds a view over a whole FEGRUTable with no parent row; CreateView uses this path when it
    ''' is given no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As FEGRUView.FEGRUTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Builds a view limited by relation to the children of a P5AKTE row view; both arguments go to
    ''' the base unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view overload, but the parent is a plain P5AKTE table row instead of its row
    ''' view.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a parent of this view's own row type, so a FEGRU row can be the parent of other
    ''' FEGRU rows through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As FEGRUView.FEGRURowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    ''' <summary>
    ''' A fixed True for this view; all five views in this namespace return the same value.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Wraps an inner table row in a FEGRURowView owned by this view. CType throws
    ''' InvalidCastException if innerRow is some other row class, so only FEGRURow instances may
    ''' reach here; a Nothing argument passes through the cast as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New FEGRURowView(Me, CType(innerRow, FEGRUView.FEGRUTable.FEGRURow))
    End Function


    ''' <summary>
    ''' Must name the class that NewRow above constructs, so that code reading the type and code
    ''' receiving the rows agree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(FEGRURowView)
        End Get
    End Property


    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    Public Class FEGRUTable

        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.FEGRUView.FEGRUTable

        ''' <summary>
        ''' Protected, so it is reached only from this class and subclasses; Clone uses it to get a
        ''' table with no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Creates the table as a child of a P5AKTE table; the parent link itself is set up by the
        ''' base constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New(parentTable)
        End Sub


        ''' <summary>
        ''' The copy comes from the parameterless constructor, so it has no parent table. Only the
        ''' expressions and extended properties are copied into it; rows are not copied by this
        ''' method.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As FEGRUView.FEGRUTable
            cln = New FEGRUView.FEGRUTable()
            ' Copies into the fresh collections of the new table, so the original table's
            ' collections are read and left as they are.
            Me.Expressions.CopyTo(cln.Expressions)
            Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function


        ''' <summary>
        ''' Chooses the view constructor from the runtime type of parentRow. The first TypeOf test
        ''' that matches wins, and any other parent type falls through to the base implementation.
        ''' For example, a P5AKTERowView parent with relation R gives a FEGRUView built by the
        ''' P5AKTERowView overload with R passed on unchanged.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' A missing parent row gives an unfiltered view over this whole table; parentRelation
            ' is ignored in this branch.
            If (parentRow Is Nothing) Then
                Return New FEGRUView(Me)
            ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then
                Return New FEGRUView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then
                Return New FEGRUView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf (TypeOf parentRow Is FEGRUView.FEGRURowView) Then
                ' Parents of this table's own kind, as a row view or as a raw row, cover a
                ' relation from this table to itself.
                Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRURowView), parentRelation)
            ElseIf (TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow) Then
                Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
            Else
                ' Reached for any parent type not tested above; what the base returns in that case
                ' is decided there.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function


        ''' <summary>
        ''' The new row is bound to this table by its constructor and then passed through InitRow
        ''' before the caller gets it.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New FEGRUView.FEGRUTable.FEGRURow(Me))
        End Function


        ''' <summary>
        ''' Matches the class that NewRow constructs; the view's own RowType names the row-view
        ''' class instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(FEGRURow)
            End Get
        End Property

        '''<summary>
        ''' Represents strongly named DataRow class.
        '''</summary>
        Public Class FEGRURow

            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.FEGRUView.FEGRUTable.FEGRURow

            ''' <summary>
            ''' The table argument ties the row to its owning FEGRUTable; NewRow passes Me here.
            ''' </summary>
            Public Sub New(ByVal table As FEGRUView.FEGRUTable)
                MyBase.New(table)
            End Sub


        End Class


    End Class


    Public Class FEGRURowView

        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.FEGRUView.FEGRURowView

        ''' <summary>
        ''' Pairs the owning view with the table row it exposes; FEGRUView.NewRow is where these are
        ''' created.
        ''' </summary>
        Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUView.FEGRUTable.FEGRURow)
            MyBase.New(container, innerRow)
        End Sub


    End Class


End Class


'''<summary>
''' Represents a view of KLASSPTBER
'''</summary>
Public Class KLASSPTBERView

    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.KLASSPTBERView


    ''' <summary>
    ''' Builds a view over a whole KLASSPTBERTable with no parent row; CreateView uses this path
    ''' when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As KLASSPTBERView.KLASSPTBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Restricts the view to the children of a P5AKTE row view through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A KLASSPTBER row view as parent allows a relation from KLASSPTBER rows to KLASSPTBER rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As KLASSPTBERView.KLASSPTBERRowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    ''' <summary>
    ''' Fixed True, as in the other views of this namespace.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' The CType cast throws InvalidCastException unless innerRow is a KLASSPTBERRow, so the table
    ''' behind this view must produce only that row type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New KLASSPTBERRowView(Me, CType(innerRow, KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow))
    End Function


    ''' <summary>
    ''' Must stay in step with the row-view class built by NewRow above.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(KLASSPTBERRowView)
        End Get
    End Property


    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    Public Class KLASSPTBERTable

        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.KLASSPTBERView.KLASSPTBERTable

        ''' <summary>
        ''' Protected parameterless form; Clone uses it, so a cloned table has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New(parentTable)
        End Sub


        ''' <summary>
        ''' Returns a new parentless table holding copies of the expressions and extended
        ''' properties; no rows are carried over here.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As KLASSPTBERView.KLASSPTBERTable
            cln = New KLASSPTBERView.KLASSPTBERTable()
            Me.Expressions.CopyTo(cln.Expressions)
            Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function


        ''' <summary>
        ''' Picks the view constructor by parentRow's runtime type, trying Nothing, the P5AKTE row
        ''' view, the P5AKTE row, then the two KLASSPTBER forms, in that order.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                Return New KLASSPTBERView(Me)
            ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then
                Return New KLASSPTBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then
                Return New KLASSPTBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf (TypeOf parentRow Is KLASSPTBERView.KLASSPTBERRowView) Then
                Return New KLASSPTBERView(DirectCast(parentRow, KLASSPTBERView.KLASSPTBERRowView), parentRelation)
            ElseIf (TypeOf parentRow Is KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow) Then
                Return New KLASSPTBERView(DirectCast(parentRow, KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow), parentRelation)
            Else
                ' Parent types other than the four tested above are left to the base
                ' implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function


        ''' <summary>
        ''' InitRow runs on every row this method hands out, after the constructor has bound the row
        ''' to this table.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(KLASSPTBERRow)
            End Get
        End Property

        '''<summary>
        ''' Represents strongly named DataRow class.
        '''</summary>
        Public Class KLASSPTBERRow

            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow

            ''' <summary>
            ''' Binds the row to its owning KLASSPTBERTable.
            ''' </summary>
            Public Sub New(ByVal table As KLASSPTBERView.KLASSPTBERTable)
                MyBase.New(table)
            End Sub


        End Class


    End Class


    Public Class KLASSPTBERRowView

        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.KLASSPTBERView.KLASSPTBERRowView

        ''' <summary>
        ''' Joins the owning view to the wrapped table row; KLASSPTBERView.NewRow creates these.
        ''' </summary>
        Public Sub New(ByVal container As KLASSPTBERView, ByVal innerRow As KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow)
            MyBase.New(container, innerRow)
        End Sub


    End Class


End Class


'''<summary>
''' Represents a view of MENGEIDBER
'''</summary>
Public Class MENGEIDBERView

    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.MENGEIDBERView


    ''' <summary>
    ''' Whole-table view with no parent filter; CreateView returns this when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As MENGEIDBERView.MENGEIDBERTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent here is a raw P5AKTE table row rather than its row view; the relation is passed
    ''' through unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As MENGEIDBERView.MENGEIDBERRowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A raw MENGEIDBER row as parent covers a relation from this table to itself.
    ''' </summary>
    Public Sub New(ByVal parentRow As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Wraps the inner row in a MENGEIDBERRowView; an inner row of any other class makes the CType
    ''' cast throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New MENGEIDBERRowView(Me, CType(innerRow, MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow))
    End Function


    ''' <summary>
    ''' Names the class built by NewRow above, so both must be changed together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(MENGEIDBERRowView)
        End Get
    End Property


    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    Public Class MENGEIDBERTable

        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.MENGEIDBERView.MENGEIDBERTable

        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New(parentTable)
        End Sub


        ''' <summary>
        ''' The clone starts from the protected parameterless constructor and takes over only the
        ''' expressions and extended properties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As MENGEIDBERView.MENGEIDBERTable
            cln = New MENGEIDBERView.MENGEIDBERTable()
            Me.Expressions.CopyTo(cln.Expressions)
            Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function


        ''' <summary>
        ''' Same dispatch as in the other tables. For example, a MENGEIDBERRow parent with relation
        ''' R reaches the raw-row overload of MENGEIDBERView; an unrelated row type goes to the
        ''' base.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                Return New MENGEIDBERView(Me)
            ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then
                Return New MENGEIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then
                Return New MENGEIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf (TypeOf parentRow Is MENGEIDBERView.MENGEIDBERRowView) Then
                Return New MENGEIDBERView(DirectCast(parentRow, MENGEIDBERView.MENGEIDBERRowView), parentRelation)
            ElseIf (TypeOf parentRow Is MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow) Then
                Return New MENGEIDBERView(DirectCast(parentRow, MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow), parentRelation)
            Else
                ' Fallback for any parent row that none of the TypeOf tests above matched.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function


        ''' <summary>
        ''' Rows are built bound to this table and initialised by InitRow before being returned.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow(Me))
        End Function


        ''' <summary>
        ''' The table's row type is the raw MENGEIDBERRow, while the view's RowType names the
        ''' row-view wrapper.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(MENGEIDBERRow)
            End Get
        End Property

        '''<summary>
        ''' Represents strongly named DataRow class.
        '''</summary>
        Public Class MENGEIDBERRow

            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow

            Public Sub New(ByVal table As MENGEIDBERView.MENGEIDBERTable)
                MyBase.New(table)
            End Sub


        End Class


    End Class


    Public Class MENGEIDBERRowView

        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.MENGEIDBERView.MENGEIDBERRowView

        ''' <summary>
        ''' Links the owning MENGEIDBERView to the table row it exposes.
        ''' </summary>
        Public Sub New(ByVal container As MENGEIDBERView, ByVal innerRow As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)
            MyBase.New(container, innerRow)
        End Sub


    End Class


End Class


'''<summary>
''' Represents a view of TRAPOIDBER
'''</summary>
Public Class TRAPOIDBERView

    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.TRAPOIDBERView


    ''' <summary>
    ''' Unfiltered view over a whole TRAPOIDBERTable, used by CreateView when it has no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As TRAPOIDBERView.TRAPOIDBERTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A TRAPOIDBER row view as parent covers a relation from this table to itself.
    ''' </summary>
    Public Sub New(ByVal parentRow As TRAPOIDBERView.TRAPOIDBERRowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    ''' <summary>
    ''' Fixed True, like every view in this namespace.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property


    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' The inner row must be a TRAPOIDBERRow, or CType throws InvalidCastException.
        Return New TRAPOIDBERRowView(Me, CType(innerRow, TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow))
    End Function


    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(TRAPOIDBERRowView)
        End Get
    End Property


    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    Public Class TRAPOIDBERTable

        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.TRAPOIDBERView.TRAPOIDBERTable

        Protected Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Child table of a P5AKTE table; the base constructor receives the parent.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New(parentTable)
        End Sub


        ''' <summary>
        ''' Copies the expressions and extended properties into a new parentless table; rows stay in
        ''' the original.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As TRAPOIDBERView.TRAPOIDBERTable
            cln = New TRAPOIDBERView.TRAPOIDBERTable()
            Me.Expressions.CopyTo(cln.Expressions)
            Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function


        ''' <summary>
        ''' Tests parentRow against Nothing, then each of the four accepted parent types in turn,
        ''' and hands anything else to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                Return New TRAPOIDBERView(Me)
            ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then
                Return New TRAPOIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then
                Return New TRAPOIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf (TypeOf parentRow Is TRAPOIDBERView.TRAPOIDBERRowView) Then
                Return New TRAPOIDBERView(DirectCast(parentRow, TRAPOIDBERView.TRAPOIDBERRowView), parentRelation)
            ElseIf (TypeOf parentRow Is TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow) Then
                Return New TRAPOIDBERView(DirectCast(parentRow, TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function


        ''' <summary>
        ''' The constructor binds the row to this table, then InitRow prepares it before it is
        ''' returned.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow(Me))
        End Function


        ''' <summary>
        ''' Must match the row class built by NewRow above.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(TRAPOIDBERRow)
            End Get
        End Property

        '''<summary>
        ''' Represents strongly named DataRow class.
        '''</summary>
        Public Class TRAPOIDBERRow

            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow

            Public Sub New(ByVal table As TRAPOIDBERView.TRAPOIDBERTable)
                MyBase.New(table)
            End Sub


        End Class


    End Class


    Public Class TRAPOIDBERRowView

        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.TRAPOIDBERView.TRAPOIDBERRowView

        ''' <summary>
        ''' Pairs the owning view with its wrapped TRAPOIDBERRow.
        ''' </summary>
        Public Sub New(ByVal container As TRAPOIDBERView, ByVal innerRow As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
            MyBase.New(container, innerRow)
        End Sub


    End Class


End Class


'''<summary>
''' Represents a view of UIDBEABER
'''</summary>
Public Class UIDBEABERView

    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.UIDBEABERView


    ''' <summary>
    ''' Whole-table view with no parent row; CreateView returns this when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As UIDBEABERView.UIDBEABERTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent is a raw P5AKTE row; the relation decides which UIDBEABER rows belong to it.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As UIDBEABERView.UIDBEABERRowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A raw UIDBEABER row as parent covers a relation from this table to itself.
    ''' </summary>
    Public Sub New(ByVal parentRow As UIDBEABERView.UIDBEABERTable.UIDBEABERRow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Only UIDBEABERRow instances may reach here; any other class makes the CType cast throw
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New UIDBEABERRowView(Me, CType(innerRow, UIDBEABERView.UIDBEABERTable.UIDBEABERRow))
    End Function


    ''' <summary>
    ''' Kept equal to the row-view class that NewRow constructs.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(UIDBEABERRowView)
        End Get
    End Property


    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    Public Class UIDBEABERTable

        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.UIDBEABERView.UIDBEABERTable

        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New(parentTable)
        End Sub


        ''' <summary>
        ''' Gives a parentless copy that carries the expressions and extended properties but no
        ''' rows.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As UIDBEABERView.UIDBEABERTable
            cln = New UIDBEABERView.UIDBEABERTable()
            Me.Expressions.CopyTo(cln.Expressions)
            Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function


        ''' <summary>
        ''' Uses the same type-ordered dispatch as the other four tables: Nothing, the P5AKTE row
        ''' view, the P5AKTE row, the own row view, then the own row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                Return New UIDBEABERView(Me)
            ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then
                Return New UIDBEABERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then
                Return New UIDBEABERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf (TypeOf parentRow Is UIDBEABERView.UIDBEABERRowView) Then
                Return New UIDBEABERView(DirectCast(parentRow, UIDBEABERView.UIDBEABERRowView), parentRelation)
            ElseIf (TypeOf parentRow Is UIDBEABERView.UIDBEABERTable.UIDBEABERRow) Then
                Return New UIDBEABERView(DirectCast(parentRow, UIDBEABERView.UIDBEABERTable.UIDBEABERRow), parentRelation)
            Else
                ' Any parent type not tested above gets whatever view the base implementation
                ' returns.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function


        ''' <summary>
        ''' Each returned row is bound to this table and has been through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New UIDBEABERView.UIDBEABERTable.UIDBEABERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(UIDBEABERRow)
            End Get
        End Property

        '''<summary>
        ''' Represents strongly named DataRow class.
        '''</summary>
        Public Class UIDBEABERRow

            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.UIDBEABERView.UIDBEABERTable.UIDBEABERRow

            Public Sub New(ByVal table As UIDBEABERView.UIDBEABERTable)
                MyBase.New(table)
            End Sub


        End Class


    End Class


    Public Class UIDBEABERRowView

        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.UIDBEABERView.UIDBEABERRowView

        ''' <summary>
        ''' Final wrapper pairing a UIDBEABERView with one of its table rows; UIDBEABERView.NewRow
        ''' builds these.
        ''' </summary>
        Public Sub New(ByVal container As UIDBEABERView, ByVal innerRow As UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
            MyBase.New(container, innerRow)
        End Sub


    End Class


End Class


End Namespace
