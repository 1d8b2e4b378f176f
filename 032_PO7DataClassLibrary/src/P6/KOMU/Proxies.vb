' Specializes the KOMU and KOVE model types from BaseTypes so that the ObroFen data layer builds
' these derived classes in place of the base ones. Every entity here has three cooperating types.
' Its table's NewRow and CreateView produce this assembly's rows and views. Its view's
' NewRow(innerRow) wraps each table row in the matching row view, and the row view ties one view
' to one table row. A view covers either a whole table or the rows under one parent row and
' relation, and the table's CreateView picks the constructor from the parent row's runtime type.
' KOVEDocument is the root: its main row container is a KOVEView over a fresh KOVETable, and it
' exposes a dispatcher captured when the document is constructed.
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.KOMU
Imports PO7DataClassLibrary.BaseTypes.P6.KOVE

Namespace P6.KOMU
''' <summary>
''' View over BV_BDMERKIDBERTable rows. Each constructor forwards unchanged to the base class; the
''' overrides below make sure rows surfaced through this view are BV_BDMERKIDBERRowView instances.
''' </summary>
Public Class BV_BDMERKIDBERView
    Inherits BaseTypes.P6.KOMU.BV_BDMERKIDBERView


    ''' <summary>
    ''' Unfiltered view over a whole table; BV_BDMERKIDBERTable.CreateView takes this path when it
    ''' is given no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_BDMERKIDBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' The two KOMU overloads accept either a KOMU row view or a bare KOMU row, so a caller holding
    ''' either kind of parent can open the child view without converting it first.
    ''' </summary>
    Public Sub New(ByVal parentRow As KOMUView.KOMURowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As KOMUView.KOMUTable.KOMURow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' The parent can also be a row of this same entity, so one BV_BDMERKIDBER row can head a view
    ''' of further BV_BDMERKIDBER rows along the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_BDMERKIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_BDMERKIDBERTable.BV_BDMERKIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    ''' <summary>
    ''' Always True, so GUI-oriented code in the framework treats this view as usable.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Called with a table row that needs wrapping. DirectCast throws InvalidCastException if that
    ''' row is not a BV_BDMERKIDBERRow, and a Nothing row is passed through into the row view's
    ''' constructor.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New BV_BDMERKIDBERRowView(Me, DirectCast(innerRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow(innerRow) builds, so code reflecting on RowType sees
    ''' what the view really hands out.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(BV_BDMERKIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Table for this entity. Its NewRow and CreateView are the points where the framework asks for
    ''' concrete row and view objects.
    ''' </summary>
    Public Class BV_BDMERKIDBERTable
        Inherits BaseTypes.P6.KOMU.BV_BDMERKIDBERView.BV_BDMERKIDBERTable


        Protected Sub New()
            'Only for cloning
        End Sub

        ''' <summary>
        ''' A table of this kind always hangs under a KOMUTable, which is passed straight on to the
        ''' base class.
        ''' </summary>
        Public Sub New(ByVal parentTable As KOMUView.KOMUTable)
            MyBase.New(parentTable)
        End Sub



        ''' <summary>
        ''' Builds an empty instance through the protected constructor and returns whatever the base
        ''' InitClone makes of it, so the clone keeps this derived type rather than the base table
        ''' type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New BV_BDMERKIDBERTable())
        End Function

        ''' <summary>
        ''' Each of the three child tables is constructed with this table as its parent. Only the
        ''' construction matters here, because the local variables are never read again.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            'Callback for base class implemention
            Dim bdMerkTable As New BaseTypes.P6.KOMU.BV_BDMERKIDBERView.BDMERKIDBERTable(Me)
            Dim bdMerkDtTable As New BaseTypes.P6.KOMU.BV_BDMERKIDBERView.BDMERKDTIDBERTable(Me)
            Dim bdMerkPersTable As New BaseTypes.P6.KOMU.BV_BDMERKIDBERView.BDMERKPERSIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Picks a view constructor by the runtime type of parentRow, and the first test that
        ''' matches wins. For example, a KOMURowView parent gives a view built by the KOMURowView
        ''' overload with parentRelation, and Nothing gives an unfiltered view over this table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New BV_BDMERKIDBERView(Me)
            If TypeOf parentRow Is KOMUView.KOMURowView Then Return New BV_BDMERKIDBERView(DirectCast(parentRow, KOMUView.KOMURowView), parentRelation)
            If TypeOf parentRow Is KOMUView.KOMUTable.KOMURow Then Return New BV_BDMERKIDBERView(DirectCast(parentRow, KOMUView.KOMUTable.KOMURow), parentRelation)
            If TypeOf parentRow Is BV_BDMERKIDBERRowView Then Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERRowView), parentRelation)
            If TypeOf parentRow Is BV_BDMERKIDBERTable.BV_BDMERKIDBERRow Then Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow), parentRelation)
            ' Any other parent row type, such as a row from an unrelated table, is left to the
            ' base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function


        ''' <summary>
        ''' Builds a row bound to this table and returns it after the base InitRow has processed it.
        ''' The result is what RowType below reports.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return MyBase.InitRow(New BV_BDMERKIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_BDMERKIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Concrete row type for BV_BDMERKIDBERTable; it exists so that rows carry this assembly's
        ''' type, and it only forwards its table to the base constructor.
        ''' </summary>
        Public Class BV_BDMERKIDBERRow
            Inherits BaseTypes.P6.KOMU.BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow


            Public Sub New(ByVal table As BV_BDMERKIDBERTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class
    ''' <summary>
    ''' Links one BV_BDMERKIDBERRow to the view that contains it; only the view's NewRow(innerRow)
    ''' constructs it here.
    ''' </summary>
    Public Class BV_BDMERKIDBERRowView
        Inherits BaseTypes.P6.KOMU.BV_BDMERKIDBERView.BV_BDMERKIDBERRowView


        Public Sub New(ByVal container As BV_BDMERKIDBERView, ByVal innerRow As BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class
''' <summary>
''' View over FEGRUTable rows. Its shape matches BV_BDMERKIDBERView: a table constructor, KOMU
''' parent constructors, same-entity parent constructors and row-view factory overrides.
''' </summary>
Public Class FEGRUView
    Inherits BaseTypes.P6.KOMU.FEGRUView


    Public Sub New(ByVal mt As FEGRUTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As KOMUView.KOMURowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As KOMUView.KOMUTable.KOMURow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' The FEGRU parent overloads allow a FEGRU row or row view to scope a nested FEGRU view
    ''' through the relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Wraps a FEGRURow in a FEGRURowView bound to this view. An inner row of any other row type
    ''' fails at the DirectCast.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New FEGRURowView(Me, DirectCast(innerRow, FEGRUTable.FEGRURow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(FEGRURowView)
        End Get
    End Property

    ''' <summary>
    ''' Unlike BV_BDMERKIDBERTable, this table does not override CreateChildTables, so whatever the
    ''' base class does there applies.
    ''' </summary>
    Public Class FEGRUTable
        Inherits BaseTypes.P6.KOMU.FEGRUView.FEGRUTable


        Protected Sub New()
            'Only for cloning
        End Sub

        Public Sub New(ByVal parentTable As KOMUView.KOMUTable)
            MyBase.New(parentTable)
        End Sub



        ''' <summary>
        ''' The protected parameterless constructor exists for this call; the base InitClone
        ''' receives the empty table and its result is returned.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New FEGRUTable())
        End Function

        ''' <summary>
        ''' Tests run in order: Nothing, then KOMU row view, KOMU row, FEGRU row view and FEGRU row.
        ''' A FEGRURow parent reaches the fifth test and yields a view scoped to that row through
        ''' parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New FEGRUView(Me)
            If TypeOf parentRow Is KOMUView.KOMURowView Then Return New FEGRUView(DirectCast(parentRow, KOMUView.KOMURowView), parentRelation)
            If TypeOf parentRow Is KOMUView.KOMUTable.KOMURow Then Return New FEGRUView(DirectCast(parentRow, KOMUView.KOMUTable.KOMURow), parentRelation)
            If TypeOf parentRow Is FEGRURowView Then Return New FEGRUView(DirectCast(parentRow, FEGRURowView), parentRelation)
            If TypeOf parentRow Is FEGRUTable.FEGRURow Then Return New FEGRUView(DirectCast(parentRow, FEGRUTable.FEGRURow), parentRelation)
            ' Reached only when parentRow is none of the four handled types.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function


        ''' <summary>
        ''' New rows always pass through the base InitRow before being returned.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return MyBase.InitRow(New FEGRURow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(FEGRURow)
            End Get
        End Property

        ''' <summary>
        ''' Row type reported by FEGRUTable.RowType and built by its NewRow.
        ''' </summary>
        Public Class FEGRURow
            Inherits BaseTypes.P6.KOMU.FEGRUView.FEGRUTable.FEGRURow


            Public Sub New(ByVal table As FEGRUTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class
    ''' <summary>
    ''' Built by FEGRUView.NewRow(innerRow) to pair a FEGRURow with its containing view.
    ''' </summary>
    Public Class FEGRURowView
        Inherits BaseTypes.P6.KOMU.FEGRUView.FEGRURowView


        Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUTable.FEGRURow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class
''' <summary>
''' View over VIELZWIDBERTable rows, with the same constructor set and overrides as the other KOMU
''' child views in this namespace.
''' </summary>
Public Class VIELZWIDBERView
    Inherits BaseTypes.P6.KOMU.VIELZWIDBERView


    Public Sub New(ByVal mt As VIELZWIDBERTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As KOMUView.KOMURowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As KOMUView.KOMUTable.KOMURow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same-entity parent overloads allow VIELZWIDBER rows to nest under a VIELZWIDBER row.
    ''' </summary>
    Public Sub New(ByVal parentRow As VIELZWIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As VIELZWIDBERTable.VIELZWIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Requires the inner row to be a VIELZWIDBERRow; the resulting row view matches the type
    ''' RowType reports.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New VIELZWIDBERRowView(Me, DirectCast(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(VIELZWIDBERRowView)
        End Get
    End Property

    Public Class VIELZWIDBERTable
        Inherits BaseTypes.P6.KOMU.VIELZWIDBERView.VIELZWIDBERTable


        Protected Sub New()
            'Only for cloning
        End Sub

        Public Sub New(ByVal parentTable As KOMUView.KOMUTable)
            MyBase.New(parentTable)
        End Sub



        ''' <summary>
        ''' Clones through the parameterless constructor, so the copy stays a VIELZWIDBERTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New VIELZWIDBERTable())
        End Function

        ''' <summary>
        ''' If parentRow is Nothing the view covers the whole table and parentRelation is not used.
        ''' Every other handled branch passes parentRelation on unchanged.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New VIELZWIDBERView(Me)
            If TypeOf parentRow Is KOMUView.KOMURowView Then Return New VIELZWIDBERView(DirectCast(parentRow, KOMUView.KOMURowView), parentRelation)
            If TypeOf parentRow Is KOMUView.KOMUTable.KOMURow Then Return New VIELZWIDBERView(DirectCast(parentRow, KOMUView.KOMUTable.KOMURow), parentRelation)
            If TypeOf parentRow Is VIELZWIDBERRowView Then Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERRowView), parentRelation)
            If TypeOf parentRow Is VIELZWIDBERTable.VIELZWIDBERRow Then Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function


        ''' <summary>
        ''' The table's single point for creating rows, so each row is a VIELZWIDBERRow that has
        ''' been through the base InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return MyBase.InitRow(New VIELZWIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(VIELZWIDBERRow)
            End Get
        End Property

        Public Class VIELZWIDBERRow
            Inherits BaseTypes.P6.KOMU.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow


            Public Sub New(ByVal table As VIELZWIDBERTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class
    ''' <summary>
    ''' Row view created by VIELZWIDBERView.NewRow(innerRow).
    ''' </summary>
    Public Class VIELZWIDBERRowView
        Inherits BaseTypes.P6.KOMU.VIELZWIDBERView.VIELZWIDBERRowView


        Public Sub New(ByVal container As VIELZWIDBERView, ByVal innerRow As VIELZWIDBERTable.VIELZWIDBERRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class
''' <summary>
''' View over ZUORDIDBERTable rows, built the same way as the other KOMU child views here.
''' </summary>
Public Class ZUORDIDBERView
    Inherits BaseTypes.P6.KOMU.ZUORDIDBERView


    Public Sub New(ByVal mt As ZUORDIDBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' A KOMU row view or KOMU row can act as parent, with the relation deciding which ZUORDIDBER
    ''' rows appear.
    ''' </summary>
    Public Sub New(ByVal parentRow As KOMUView.KOMURowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As KOMUView.KOMUTable.KOMURow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ZUORDIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ZUORDIDBERTable.ZUORDIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Inner rows must be ZUORDIDBERRow instances, otherwise the DirectCast throws.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New ZUORDIDBERRowView(Me, DirectCast(innerRow, ZUORDIDBERTable.ZUORDIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(ZUORDIDBERRowView)
        End Get
    End Property

    Public Class ZUORDIDBERTable
        Inherits BaseTypes.P6.KOMU.ZUORDIDBERView.ZUORDIDBERTable


        Protected Sub New()
            'Only for cloning
        End Sub

        Public Sub New(ByVal parentTable As KOMUView.KOMUTable)
            MyBase.New(parentTable)
        End Sub



        ''' <summary>
        ''' The empty table from the protected constructor is what the base InitClone receives.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New ZUORDIDBERTable())
        End Function

        ''' <summary>
        ''' A ZUORDIDBERRowView parent matches the fourth test, and its relation restricts the new
        ''' view.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New ZUORDIDBERView(Me)
            If TypeOf parentRow Is KOMUView.KOMURowView Then Return New ZUORDIDBERView(DirectCast(parentRow, KOMUView.KOMURowView), parentRelation)
            If TypeOf parentRow Is KOMUView.KOMUTable.KOMURow Then Return New ZUORDIDBERView(DirectCast(parentRow, KOMUView.KOMUTable.KOMURow), parentRelation)
            If TypeOf parentRow Is ZUORDIDBERRowView Then Return New ZUORDIDBERView(DirectCast(parentRow, ZUORDIDBERRowView), parentRelation)
            If TypeOf parentRow Is ZUORDIDBERTable.ZUORDIDBERRow Then Return New ZUORDIDBERView(DirectCast(parentRow, ZUORDIDBERTable.ZUORDIDBERRow), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function


        ''' <summary>
        ''' Binds the new row to this table before the base InitRow sees it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return MyBase.InitRow(New ZUORDIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(ZUORDIDBERRow)
            End Get
        End Property

        Public Class ZUORDIDBERRow
            Inherits BaseTypes.P6.KOMU.ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow


            Public Sub New(ByVal table As ZUORDIDBERTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class
    ''' <summary>
    ''' Pairs a ZUORDIDBERRow with the ZUORDIDBERView that created it.
    ''' </summary>
    Public Class ZUORDIDBERRowView
        Inherits BaseTypes.P6.KOMU.ZUORDIDBERView.ZUORDIDBERRowView


        Public Sub New(ByVal container As ZUORDIDBERView, ByVal innerRow As ZUORDIDBERTable.ZUORDIDBERRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class

End Namespace
Namespace P6.KOVE


''' <summary>
''' Registered with the framework under the key P6.KOVE through ModelDocumentAttribute. As
''' IGUIDataEnvironment, the document also offers a Dispatcher.
''' </summary>
<ObroFen.ComponentModel.ModelDocumentAttribute("P6.KOVE")>
Public Class KOVEDocument
    Inherits BaseTypes.P6.KOVE.KOVEDocument
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' Evaluated once when the document is constructed, so the Dispatcher property keeps returning
    ''' this value even if GetDispatcher would later give another one.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()

    ''' <summary>
    ''' Supplies the GUI variant of the metadata environment, bound to this document.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' Builds the root KOVEView; its document constructor creates a new KOVETable for this
    ''' document, so each call gives a separate table.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New KOVEView(Me)
    End Function

    ''' <summary>
    ''' Returns the dispatcher captured in the field initializer and never re-queries it.
    ''' </summary>
    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return _Dispatcher
        End Get
    End Property

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

End Class

''' <summary>
''' Root view of the KOVE document. Unlike the KOMU views it can be built straight from a document,
''' and its table's CreateView always gives an unfiltered view.
''' </summary>
Public Class KOVEView
    Inherits BaseTypes.P6.KOVE.KOVEView


    ''' <summary>
    ''' Chains to the table constructor with a new KOVETable owned by the given document.
    ''' </summary>
    Public Sub New(ByVal document As KOVEDocument)
        MyClass.New(New KOVETable(document))
    End Sub
    Public Sub New(ByVal mt As KOVETable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Parent-row overloads accept only KOVE rows or row views, which scope this view through the
    ''' given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As KOVERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As KOVETable.KOVERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Always True, matching KOVEDocument.IsGUICompatible.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Casts the inner row to KOVERow, throwing if it is some other type, and wraps it in a
    ''' KOVERowView for this view.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New KOVERowView(Me, DirectCast(innerRow, KOVETable.KOVERow))
    End Function


    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(KOVERowView)
        End Get
    End Property

    ''' <summary>
    ''' Top-level KOVE table. It is owned by a KOVEDocument instead of a parent table, and its own
    ''' child tables are attached in CreateChildTables.
    ''' </summary>
    Public Class KOVETable
        Inherits BaseTypes.P6.KOVE.KOVEView.KOVETable

        Protected Sub New()
            'Only for cloning
        End Sub

        Public Sub New(ByVal document As KOVEDocument)
            MyBase.New(document)
        End Sub
        ''' <summary>
        ''' Clones through the protected constructor, so the copy keeps the KOVETable type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New KOVETable())
        End Function

        ''' <summary>
        ''' Three child tables are constructed with this table as their parent: one BV_BGANTEILBER
        ''' table and two table types nested in KOVEView.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            'Callback for base class implemention
            Dim anteilTable As New BV_BGANTEILBERView.BV_BGANTEILBERTable(Me)
            Dim userDataEnTable As New KOVEView.USERDATAENIDBERTable(Me)
            Dim userDataZuTable As New KOVEView.USERDATZUIDBERTable(Me)

        End Sub

        ''' <summary>
        ''' Ignores both parentRelation and parentRow and always returns a new view over the whole
        ''' table, so a parent row never filters a KOVE view created here.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New KOVEView(Me)
        End Function


        ''' <summary>
        ''' Creates a KOVERow for this table and returns it after the base InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return MyBase.InitRow(New KOVERow(Me))
        End Function

        ''' <summary>
        ''' Must stay in step with NewRow above, which builds KOVERow instances.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(KOVETable.KOVERow)
            End Get
        End Property
        ''' <summary>
        ''' Concrete KOVE row, constructed only through KOVETable.NewRow here.
        ''' </summary>
        Public Class KOVERow
            Inherits BaseTypes.P6.KOVE.KOVEView.KOVETable.KOVERow


            Public Sub New(ByVal table As KOVETable)
                MyBase.New(table)
            End Sub
        End Class

    End Class
    ''' <summary>
    ''' Joins a KOVERow to its containing KOVEView; constructed by KOVEView.NewRow(innerRow).
    ''' </summary>
    Public Class KOVERowView
        Inherits BaseTypes.P6.KOVE.KOVEView.KOVERowView

        Public Sub New(ByVal container As KOVEView, ByVal innerRow As KOVETable.KOVERow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class
End Namespace
