' Defines the concrete model classes of the P6.FRST and P6.GEBO namespaces on top of generated
' bases in PO7DataClassLibrary.BaseTypes, and adds almost no logic of its own. Each model is a
' triad: a view that presents rows, a table that owns and creates rows and child tables, and a row
' view that wraps one table row inside one view. A table's CreateView picks a view constructor
' from the runtime type of the parent row. The view's NewRow(innerRow) then wraps each table row
' in a row view, while the table's NewRow builds bare rows through InitRow. GEBODocument is the
' root: its main row container is a GEBOView, which makes a GEBOTable bound to the document, and
' that table creates the GEBO child tables, including BV_BESCHRBER and BV_CDZUOBER.
Imports ObroFen.ComponentModel
Imports ObroFen.Data

Namespace P6.FRST
    ''' <summary>
    ''' View over FRSTST02 rows. It can be rooted directly at its table, or opened below a FRST row,
    ''' or below a row of its own type through a ModelRelation.
    ''' </summary>
    Public Class FRSTST02View
        Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTST02View

#Region " Constructors "

        ''' <summary>
        ''' Root form, with no parent row. FRSTST02Table.CreateView uses it when it is given no
        ''' parent row, and the relation argument is then dropped.
        ''' </summary>
        Public Sub New(ByVal mt As FRSTST02View.FRSTST02Table)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Shows the rows that the given relation links to one FRST row view. CreateView reaches it
        ''' when the parent row is a FRSTRowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As FRSTView.FRSTRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as the row-view form, but the parent is a bare FRSTRow taken straight from the FRST
        ''' table rather than from a view.
        ''' </summary>
        Public Sub New(ByVal parentRow As FRSTView.FRSTTable.FRSTRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Lets an FRSTST02 view nest under a row view of its own type, so the relation can be a
        ''' self-relation of FRSTST02.
        ''' </summary>
        Public Sub New(ByVal parentRow As FRSTST02View.FRSTST02RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Bare-row form of the self-nesting constructor. It pairs with the FRSTST02Row branch in
        ''' CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As FRSTST02View.FRSTST02Table.FRSTST02Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Every view class in this module and GEBODocument return True here. Tables and row
        ''' classes leave the base value unchanged.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region " Accessors "

#Region " Overridable "

        ''' <summary>
        ''' Turns a table row into a row view owned by this view. CType raises InvalidCastException
        ''' if innerRow is not an FRSTST02Row, so only rows from FRSTST02Table, or from subclasses
        ''' of it, can pass.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New FRSTST02View.FRSTST02RowView(Me, CType(innerRow, FRSTST02View.FRSTST02Table.FRSTST02Row))
        End Function

        ''' <summary>
        ''' Reports the row-view type that NewRow produces. The table reports the bare row type
        ''' instead, so the two RowType properties differ on purpose and must each match their own
        ''' NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(FRSTST02View.FRSTST02RowView)
            End Get
        End Property

#End Region


#Region " NonOverridable "

#End Region


#End Region

#Region " Inner Classes "

        ''' <summary>
        ''' Table that holds FRSTST02 rows under a FRST parent table. It creates the rows, the child
        ''' tables and the views over itself.
        ''' </summary>
        Public Class FRSTST02Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTST02View.FRSTST02Table

#Region " Constructors "

            ''' <summary>
            ''' Clone uses this to get a blank instance with no parent table. Being Protected, it
            ''' cannot be called from outside the class chain.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Normal construction path: the table is made as a child of a FRST table, which is
            ''' handed on to the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As FRSTView.FRSTTable)
                MyBase.New(parentTable)
            End Sub
#End Region

#Region " Accessors "

#Region " Overridable "

            ''' <summary>
            ''' Hands a fresh parentless instance to InitClone and returns its result. Creating the
            ''' instance here means the clone has this subclass type rather than the generated base
            ''' type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return MyBase.InitClone(New FRSTST02View.FRSTST02Table)
            End Function

            ''' <summary>
            ''' Builds the two child tables, passing Me to each. Both types are used straight from
            ''' BaseTypes with no subclass in this module. Nothing is done with the locals
            ''' afterwards, so the parent reference handed to each constructor is the only link made
            ''' here.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tableBEAROLLENIDTable As BaseTypes.P6.FRST.FRSTST02View.BEAROLLENIDTable = New BaseTypes.P6.FRST.FRSTST02View.BEAROLLENIDTable(Me)
                Dim tableK067IDTable As BaseTypes.P6.FRST.FRSTST02View.K067IDTable = New BaseTypes.P6.FRST.FRSTST02View.K067IDTable(Me)
            End Sub


            ''' <summary>
            ''' Kann überschrieben werden, wenn spezielle Row-View-Settings und/oder Default-Settings gewünscht sind.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Checks run from no parent, to FRST parents, to FRSTST02 parents. TypeOf also
                ' matches subclasses, so a subclass of FRSTRowView takes the branch at 95. For
                ' example, passing a FRSTRow r with relation R returns New FRSTST02View(r, R)
                ' through the constructor that takes FRSTTable.FRSTRow.
                If (parentRow Is Nothing) Then
                    Return New FRSTST02View(Me)
                ElseIf (TypeOf parentRow Is FRSTView.FRSTRowView) Then
                    Return New FRSTST02View(CType(parentRow, FRSTView.FRSTRowView), parentRelation)
                ElseIf (TypeOf parentRow Is FRSTView.FRSTTable.FRSTRow) Then
                    Return New FRSTST02View(CType(parentRow, FRSTView.FRSTTable.FRSTRow), parentRelation)
                ElseIf (TypeOf parentRow Is FRSTST02View.FRSTST02RowView) Then
                    Return New FRSTST02View(CType(parentRow, FRSTST02View.FRSTST02RowView), parentRelation)
                ElseIf (TypeOf parentRow Is FRSTST02View.FRSTST02Table.FRSTST02Row) Then
                    Return New FRSTST02View(CType(parentRow, FRSTST02View.FRSTST02Table.FRSTST02Row), parentRelation)
                Else
                    ' Any parent row of another model falls back to the base implementation,
                    ' together with the relation, unchanged.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Each new row is bound to this table at construction, then passed through InitRow,
            ''' whose result is what callers receive.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New FRSTST02Table.FRSTST02Row(Me))
            End Function

            ''' <summary>
            ''' Lets the base work with this module's row class instead of the generated one. It
            ''' must agree with the class that NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(FRSTST02View.FRSTST02Table.FRSTST02Row)
                End Get
            End Property

#End Region


#Region " NonOverridable "


#End Region


#End Region ' Constructors, Accessors


#Region " Inner Classes "

            ''' <summary>
            ''' Concrete row class of FRSTST02Table. It exists so that NewRow, RowType and the casts
            ''' in the views all refer to this module's type.
            ''' </summary>
            Public Class FRSTST02Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTST02View.FRSTST02Table.FRSTST02Row

#Region " Constructors "

                Public Sub New(ByVal table As FRSTST02View.FRSTST02Table)
                    MyBase.New(table)
                End Sub

#End Region


            End Class

#End Region

        End Class

        ''' <summary>
        ''' Wraps one FRSTST02Row for display within one FRSTST02View. It is created by
        ''' FRSTST02View.NewRow.
        ''' </summary>
        Public Class FRSTST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTST02View.FRSTST02RowView

#Region " Constructors "

            ''' <summary>
            ''' Pairs the owning view with the wrapped row. Both are passed on to the base
            ''' unchanged.
            ''' </summary>
            Public Sub New(ByVal container As FRSTST02View, ByVal innerRow As FRSTST02View.FRSTST02Table.FRSTST02Row)
                MyBase.New(container, innerRow)
            End Sub


#End Region

#Region " Accessors "


#End Region


        End Class

#End Region

    End Class

    ''' <summary>
    ''' View over VARFLDIDBER rows. It is built like FRSTST02View: root, below a FRST row, or
    ''' self-nested below its own rows.
    ''' </summary>
    Public Class VARFLDIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.VARFLDIDBERView

#Region " Constructors "

        ''' <summary>
        ''' Root form used by VARFLDIDBERTable.CreateView when it is given no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As VARFLDIDBERView.VARFLDIDBERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Opens the view on the rows that the relation links to one FRST row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As FRSTView.FRSTRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Bare FRSTRow variant of the FRST-parent constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As FRSTView.FRSTTable.FRSTRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Self-nesting form, for a relation from VARFLDIDBER to itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As VARFLDIDBERView.VARFLDIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Bare-row variant of the self-nesting constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region " Accessors "

#Region " Overridable "

        ''' <summary>
        ''' Casts innerRow to VARFLDIDBERRow, so a row from any other table raises
        ''' InvalidCastException instead of yielding a wrong row view.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New VARFLDIDBERView.VARFLDIDBERRowView(Me, CType(innerRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow))
        End Function

        ''' <summary>
        ''' Row-view type matching the object that NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(VARFLDIDBERView.VARFLDIDBERRowView)
            End Get
        End Property

#End Region


#Region " NonOverridable "

#End Region


#End Region

#Region " Inner Classes "

        ''' <summary>
        ''' Table of VARFLDIDBER rows under a FRST table. Unlike FRSTST02Table it does not override
        ''' CreateChildTables, so whatever the base version does applies.
        ''' </summary>
        Public Class VARFLDIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.VARFLDIDBERView.VARFLDIDBERTable

#Region " Constructors "

            ''' <summary>
            ''' Parentless constructor, reached through Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Attaches the table to its FRST parent table through the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As FRSTView.FRSTTable)
                MyBase.New(parentTable)
            End Sub
#End Region

#Region " Accessors "

#Region " Overridable "

            ''' <summary>
            ''' Returns the result of InitClone applied to a new instance of this subclass, so
            ''' clones keep the concrete type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return MyBase.InitClone(New VARFLDIDBERView.VARFLDIDBERTable)
            End Function


            ''' <summary>
            ''' Kann überschrieben werden, wenn spezielle Row-View-Settings und/oder Default-Settings gewünscht sind.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Same dispatch as in FRSTST02Table. With no parent row, parentRelation is ignored
                ' and the view is rooted at this table.
                If (parentRow Is Nothing) Then
                    Return New VARFLDIDBERView(Me)
                ElseIf (TypeOf parentRow Is FRSTView.FRSTRowView) Then
                    Return New VARFLDIDBERView(CType(parentRow, FRSTView.FRSTRowView), parentRelation)
                ElseIf (TypeOf parentRow Is FRSTView.FRSTTable.FRSTRow) Then
                    Return New VARFLDIDBERView(CType(parentRow, FRSTView.FRSTTable.FRSTRow), parentRelation)
                ElseIf (TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERRowView) Then
                    Return New VARFLDIDBERView(CType(parentRow, VARFLDIDBERView.VARFLDIDBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow) Then
                    Return New VARFLDIDBERView(CType(parentRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow), parentRelation)
                Else
                    ' Parent rows that belong to neither FRST nor VARFLDIDBER are left to the base
                    ' CreateView.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a VARFLDIDBERRow bound to this table and returns what InitRow makes of it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New VARFLDIDBERTable.VARFLDIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the class that NewRow builds, so that base code working by type sees the
            ''' same rows.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                End Get
            End Property

#End Region


#Region " NonOverridable "


#End Region


#End Region ' Constructors, Accessors


#Region " Inner Classes "

            ''' <summary>
            ''' Concrete VARFLDIDBER row, referred to by NewRow, RowType and the casts in
            ''' VARFLDIDBERView.
            ''' </summary>
            Public Class VARFLDIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow

#Region " Constructors "

                Public Sub New(ByVal table As VARFLDIDBERView.VARFLDIDBERTable)
                    MyBase.New(table)
                End Sub

#End Region


            End Class

#End Region

        End Class

        ''' <summary>
        ''' Row view that VARFLDIDBERView.NewRow builds for each VARFLDIDBER row.
        ''' </summary>
        Public Class VARFLDIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.FRST.VARFLDIDBERView.VARFLDIDBERRowView

#Region " Constructors "

            ''' <summary>
            ''' Stores the owning view and the wrapped row through the base constructor.
            ''' </summary>
            Public Sub New(ByVal container As VARFLDIDBERView, ByVal innerRow As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                MyBase.New(container, innerRow)
            End Sub


#End Region

#Region " Accessors "


#End Region


        End Class

#End Region

    End Class


End Namespace
Namespace P6.GEBO
    ''' <summary>
    ''' The attribute tags the document with the key P6.GEBO, the same name as this namespace. The
    ''' class is the root of the GEBO model and serves as a GUI data environment by exposing a
    ''' Dispatcher.
    ''' </summary>
    <ModelDocument("P6.GEBO")> _
    Public Class GEBODocument
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.GEBODocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment
        ''' <summary>
        ''' Set once in the constructor and only read after that, through the Dispatcher property.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher

        ''' <summary>
        ''' The dispatcher is taken once, at construction. Later calls of GetDispatcher do not
        ''' change what this document reports.
        ''' </summary>
        Public Sub New()
            _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
        End Sub

        ''' <summary>
        ''' The metadata environment gets this document, which is also an IGUIDataEnvironment, so it
        ''' can reach the stored dispatcher.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Path from document to data: New GEBOView(Me) chains to a new GEBOTable(Me), so each call
        ''' yields a view over a freshly created top table for this document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New GEBOView(Me)
        End Function

        ''' <summary>
        ''' Implements the dispatcher member of IGUIDataEnvironment with the value captured at
        ''' construction, which can be Nothing if GetDispatcher returned Nothing.
        ''' </summary>
        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Top-level GEBO view. Unlike the child views it can be built from a document, and among
    ''' parent rows it accepts only GEBO rows.
    ''' </summary>
    Public Class GEBOView
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.GEBOView

#Region " Constructors "

        ''' <summary>
        ''' Creates the top table for the given document and chains to the table constructor. This
        ''' is the path that CreateMainRowContainer takes.
        ''' </summary>
        Public Sub New(ByVal document As PO7DataClassLibrary.P6.GEBO.GEBODocument)
            Me.New(New GEBOView.GEBOTable(document))
        End Sub

        ''' <summary>
        ''' Wraps an existing GEBOTable. GEBOTable.CreateView calls this for every request.
        ''' </summary>
        Public Sub New(ByVal mt As GEBOView.GEBOTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Self-nesting form for a relation from GEBO to GEBO. The table's CreateView never reaches
        ''' it, so only direct calls use it.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Bare-row variant of the self-nesting constructor. Like the row-view form, it is only
        ''' reached by direct calls.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region " Accessors "

#Region " Overridable "

        ''' <summary>
        ''' Wraps a GEBORow in a row view of this view. Rows of any other type make the CType fail
        ''' with InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New GEBOView.GEBORowView(Me, CType(innerRow, GEBOView.GEBOTable.GEBORow))
        End Function

        ''' <summary>
        ''' Row-view type matching the object built by NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(GEBOView.GEBORowView)
            End Get
        End Property

#End Region


#Region " NonOverridable "

#End Region


#End Region

#Region " Inner Classes "

        ''' <summary>
        ''' Top table of the GEBO model. It is bound to a document rather than to a parent table,
        ''' and it creates all GEBO child tables.
        ''' </summary>
        Public Class GEBOTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.GEBOView.GEBOTable

#Region " Constructors "

            ''' <summary>
            ''' Parentless, documentless constructor, used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Binds the table to its document through the base constructor. GEBOView calls this
            ''' when it is built from a document.
            ''' </summary>
            Public Sub New(ByVal document As PO7DataClassLibrary.P6.GEBO.GEBODocument)
                MyBase.New(document)
            End Sub
#End Region

#Region " Accessors "

#Region " Overridable "

            ''' <summary>
            ''' Hands a fresh GEBOTable to InitClone, so the clone keeps this subclass type and not
            ''' the generated base type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return MyBase.InitClone(New GEBOView.GEBOTable)
            End Function

            ''' <summary>
            ''' Creates twenty child tables, each with Me as parent. Seven are named without the
            ''' BaseTypes prefix, as with BV_BESCHRBERView and BV_CDZUOBERView defined below, and
            ''' the other thirteen are BaseTypes classes used as they are. Nothing is done with the
            ''' locals afterwards, so the parent reference is the only link made here.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tableBV_BESCHRBERTable As BV_BESCHRBERView.BV_BESCHRBERTable = New BV_BESCHRBERView.BV_BESCHRBERTable(Me)
                Dim tableBV_CDZUOBERTable As BV_CDZUOBERView.BV_CDZUOBERTable = New BV_CDZUOBERView.BV_CDZUOBERTable(Me)
                Dim tableBV_SECIDELTable As BV_SECIDELView.BV_SECIDELTable = New BV_SECIDELView.BV_SECIDELTable(Me)
                Dim tableFEGRUTable As FEGRUView.FEGRUTable = New FEGRUView.FEGRUTable(Me)
                Dim tableSEKTBERTable As SEKTBERView.SEKTBERTable = New SEKTBERView.SEKTBERTable(Me)
                Dim tableSORTNRBERTable As SORTNRBERView.SORTNRBERTable = New SORTNRBERView.SORTNRBERTable(Me)
                Dim tableBEARBEITERTable As BaseTypes.P6.GEBO.GEBOView.BEARBEITERTable = New BaseTypes.P6.GEBO.GEBOView.BEARBEITERTable(Me)
                Dim tableBEREICHSTRTable As BaseTypes.P6.GEBO.GEBOView.BEREICHSTRTable = New BaseTypes.P6.GEBO.GEBOView.BEREICHSTRTable(Me)
                Dim tableGEBOVGARTSTRTable As GEBOVGARTSTRView.GEBOVGARTSTRTable = New GEBOVGARTSTRView.GEBOVGARTSTRTable(Me)
                Dim tableGEMIDTable As BaseTypes.P6.GEBO.GEBOView.GEMIDTable = New BaseTypes.P6.GEBO.GEBOView.GEMIDTable(Me)
                Dim tableHGRUTable As BaseTypes.P6.GEBO.GEBOView.HGRUTable = New BaseTypes.P6.GEBO.GEBOView.HGRUTable(Me)
                Dim tableLANDSLSTRTable As BaseTypes.P6.GEBO.GEBOView.LANDSLSTRTable = New BaseTypes.P6.GEBO.GEBOView.LANDSLSTRTable(Me)
                Dim tableSORTKYTable As BaseTypes.P6.GEBO.GEBOView.SORTKYTable = New BaseTypes.P6.GEBO.GEBOView.SORTKYTable(Me)
                Dim tableTXTAUFBRGTable As BaseTypes.P6.GEBO.GEBOView.TXTAUFBRGTable = New BaseTypes.P6.GEBO.GEBOView.TXTAUFBRGTable(Me)
                Dim tableÜBERWBEZAUFTable As BaseTypes.P6.GEBO.GEBOView.ÜBERWBEZAUFTable = New BaseTypes.P6.GEBO.GEBOView.ÜBERWBEZAUFTable(Me)
                Dim tableUGRUTable As BaseTypes.P6.GEBO.GEBOView.UGRUTable = New BaseTypes.P6.GEBO.GEBOView.UGRUTable(Me)
                Dim tableUSERDATAENIDBERTable As BaseTypes.P6.GEBO.GEBOView.USERDATAENIDBERTable = New BaseTypes.P6.GEBO.GEBOView.USERDATAENIDBERTable(Me)
                Dim tableUSERDATZUIDBERTable As BaseTypes.P6.GEBO.GEBOView.USERDATZUIDBERTable = New BaseTypes.P6.GEBO.GEBOView.USERDATZUIDBERTable(Me)
                Dim tableVERZIDTable As BaseTypes.P6.GEBO.GEBOView.VERZIDTable = New BaseTypes.P6.GEBO.GEBOView.VERZIDTable(Me)
                Dim tableZTRGICDTable As BaseTypes.P6.GEBO.GEBOView.ZTRGICDTable = New BaseTypes.P6.GEBO.GEBOView.ZTRGICDTable(Me)
            End Sub


            ''' <summary>
            ''' Kann überschrieben werden, wenn spezielle Row-View-Settings und/oder Default-Settings gewünscht sind.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Both arguments are ignored, so the result is always a view rooted at this table,
                ' even when a GEBO parent row and a relation are passed.
                Return New GEBOView(Me)
            End Function

            ''' <summary>
            ''' Builds a GEBORow bound to this table and returns the result of InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New GEBOTable.GEBORow(Me))
            End Function

            ''' <summary>
            ''' Reports this module's row class to the base. It must match the class that NewRow
            ''' creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(GEBOView.GEBOTable.GEBORow)
                End Get
            End Property

#End Region


#Region " NonOverridable "


#End Region


#End Region ' Constructors, Accessors


#Region " Inner Classes "

            ''' <summary>
            ''' Concrete GEBO row. BV_BESCHRBERView and BV_CDZUOBERView accept it as a parent row.
            ''' </summary>
            Public Class GEBORow
                Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.GEBOView.GEBOTable.GEBORow

#Region " Constructors "

                Public Sub New(ByVal table As GEBOView.GEBOTable)
                    MyBase.New(table)
                End Sub

#End Region


            End Class

#End Region

        End Class

        ''' <summary>
        ''' Row view that GEBOView.NewRow creates for each GEBORow. The two child views also accept
        ''' it as a parent.
        ''' </summary>
        Public Class GEBORowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.GEBOView.GEBORowView

#Region " Constructors "

            ''' <summary>
            ''' Passes the owning GEBOView and the wrapped row to the base unchanged.
            ''' </summary>
            Public Sub New(ByVal container As GEBOView, ByVal innerRow As GEBOView.GEBOTable.GEBORow)
                MyBase.New(container, innerRow)
            End Sub


#End Region

#Region " Accessors "


#End Region


        End Class

#End Region

    End Class

    ''' <summary>
    ''' View over BV_BESCHRBER rows, which sit below GEBO rows. It can also be a root view or
    ''' self-nested below its own rows.
    ''' </summary>
    Public Class BV_BESCHRBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_BESCHRBERView

#Region " Constructors "

        ''' <summary>
        ''' Root form, chosen by BV_BESCHRBERTable.CreateView when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As BV_BESCHRBERView.BV_BESCHRBERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Shows the BV_BESCHRBER rows that the relation links to one GEBO row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Bare GEBORow variant of the GEBO-parent constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Self-nesting form, for a relation from BV_BESCHRBER to itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BESCHRBERView.BV_BESCHRBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Bare-row variant of the self-nesting constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region " Accessors "

#Region " Overridable "

        ''' <summary>
        ''' Casts innerRow to BV_BESCHRBERRow, which fails with InvalidCastException for rows of
        ''' other tables.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_BESCHRBERView.BV_BESCHRBERRowView(Me, CType(innerRow, BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow))
        End Function

        ''' <summary>
        ''' Row-view type that matches what NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_BESCHRBERView.BV_BESCHRBERRowView)
            End Get
        End Property

#End Region


#Region " NonOverridable "

#End Region


#End Region

#Region " Inner Classes "

        ''' <summary>
        ''' Table of BV_BESCHRBER rows, created by GEBOTable.CreateChildTables with the GEBO table
        ''' as its parent.
        ''' </summary>
        Public Class BV_BESCHRBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_BESCHRBERView.BV_BESCHRBERTable

#Region " Constructors "

            ''' <summary>
            ''' Parentless constructor used only by Clone here.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' The GEBO table passed in becomes the parent, through the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
                MyBase.New(parentTable)
            End Sub
#End Region

#Region " Accessors "

#Region " Overridable "

            ''' <summary>
            ''' Hands a fresh instance of this subclass to InitClone and returns its result.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return MyBase.InitClone(New BV_BESCHRBERView.BV_BESCHRBERTable)
            End Function

            ''' <summary>
            ''' Creates three child tables, each with Me as parent, all taken from BaseTypes without
            ''' subclasses. Nothing is done with the locals afterwards.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tableBESCHRBERTable As BaseTypes.P6.GEBO.BV_BESCHRBERView.BESCHRBERTable = New BaseTypes.P6.GEBO.BV_BESCHRBERView.BESCHRBERTable(Me)
                Dim tableAMTGEBBERTable As BaseTypes.P6.GEBO.BV_BESCHRBERView.AMTGEBBERTable = New BaseTypes.P6.GEBO.BV_BESCHRBERView.AMTGEBBERTable(Me)
                Dim tableHONORARBERTable As BaseTypes.P6.GEBO.BV_BESCHRBERView.HONORARBERTable = New BaseTypes.P6.GEBO.BV_BESCHRBERView.HONORARBERTable(Me)
            End Sub


            ''' <summary>
            ''' Kann überschrieben werden, wenn spezielle Row-View-Settings und/oder Default-Settings gewünscht sind.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Dispatch order: no parent, then GEBO parents, then own-type parents. For
                ' example, a GEBORowView v with relation R yields New BV_BESCHRBERView(v, R),
                ' while a null parent yields a root view and R is dropped.
                If (parentRow Is Nothing) Then
                    Return New BV_BESCHRBERView(Me)
                ElseIf (TypeOf parentRow Is GEBOView.GEBORowView) Then
                    Return New BV_BESCHRBERView(CType(parentRow, GEBOView.GEBORowView), parentRelation)
                ElseIf (TypeOf parentRow Is GEBOView.GEBOTable.GEBORow) Then
                    Return New BV_BESCHRBERView(CType(parentRow, GEBOView.GEBOTable.GEBORow), parentRelation)
                ElseIf (TypeOf parentRow Is BV_BESCHRBERView.BV_BESCHRBERRowView) Then
                    Return New BV_BESCHRBERView(CType(parentRow, BV_BESCHRBERView.BV_BESCHRBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow) Then
                    Return New BV_BESCHRBERView(CType(parentRow, BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow), parentRelation)
                Else
                    ' Parent rows from other models are left to the base CreateView.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Builds a BV_BESCHRBERRow bound to this table and returns what InitRow makes of it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New BV_BESCHRBERTable.BV_BESCHRBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class as NewRow so that type-driven base code matches the actual
            ''' rows.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow)
                End Get
            End Property

#End Region


#Region " NonOverridable "


#End Region


#End Region ' Constructors, Accessors


#Region " Inner Classes "

            ''' <summary>
            ''' Concrete BV_BESCHRBER row, which the view's casts and RowType refer to.
            ''' </summary>
            Public Class BV_BESCHRBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow

#Region " Constructors "

                Public Sub New(ByVal table As BV_BESCHRBERView.BV_BESCHRBERTable)
                    MyBase.New(table)
                End Sub

#End Region


            End Class

#End Region

        End Class

        ''' <summary>
        ''' Row view created by BV_BESCHRBERView.NewRow for each BV_BESCHRBER row.
        ''' </summary>
        Public Class BV_BESCHRBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_BESCHRBERView.BV_BESCHRBERRowView

#Region " Constructors "

            ''' <summary>
            ''' Pairs the owning view with the wrapped row in the base.
            ''' </summary>
            Public Sub New(ByVal container As BV_BESCHRBERView, ByVal innerRow As BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow)
                MyBase.New(container, innerRow)
            End Sub


#End Region

#Region " Accessors "


#End Region


        End Class

#End Region

    End Class

    ''' <summary>
    ''' View over BV_CDZUOBER rows below GEBO rows. It has the same constructor set and dispatch as
    ''' BV_BESCHRBERView.
    ''' </summary>
    Public Class BV_CDZUOBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_CDZUOBERView

#Region " Constructors "

        ''' <summary>
        ''' Root form, used by BV_CDZUOBERTable.CreateView when given no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As BV_CDZUOBERView.BV_CDZUOBERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Shows the BV_CDZUOBER rows that the relation links to one GEBO row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Bare GEBORow variant of the GEBO-parent constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Self-nesting form, for a relation from BV_CDZUOBER to itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_CDZUOBERView.BV_CDZUOBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Bare-row variant of the self-nesting constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region " Accessors "

#Region " Overridable "

        ''' <summary>
        ''' The CType restricts row views to BV_CDZUOBERRow instances, and any other row raises
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_CDZUOBERView.BV_CDZUOBERRowView(Me, CType(innerRow, BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow))
        End Function

        ''' <summary>
        ''' Row-view type matching NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_CDZUOBERView.BV_CDZUOBERRowView)
            End Get
        End Property

#End Region


#Region " NonOverridable "

#End Region


#End Region

#Region " Inner Classes "

        ''' <summary>
        ''' Table of BV_CDZUOBER rows, created as a child of the GEBO table in
        ''' GEBOTable.CreateChildTables.
        ''' </summary>
        Public Class BV_CDZUOBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_CDZUOBERView.BV_CDZUOBERTable

#Region " Constructors "

            ''' <summary>
            ''' Blank instance for Clone, with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Makes the given GEBO table the parent through the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
                MyBase.New(parentTable)
            End Sub
#End Region

#Region " Accessors "

#Region " Overridable "

            ''' <summary>
            ''' Returns the result of InitClone applied to a new instance of this subclass, so
            ''' clones keep the concrete type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return MyBase.InitClone(New BV_CDZUOBERView.BV_CDZUOBERTable)
            End Function

            ''' <summary>
            ''' Creates seven child tables, each with Me as parent, all BaseTypes classes used as
            ''' they are. Nothing is done with the locals afterwards.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim tableCDZUOADRSNRBERTable As BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOADRSNRBERTable = New BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOADRSNRBERTable(Me)
                Dim tableCDZUOHONBERTable As BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOHONBERTable = New BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOHONBERTable(Me)
                Dim tableCDZUOVGARTBERTable As BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOVGARTBERTable = New BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOVGARTBERTable(Me)
                Dim tableCDZUOP14IDBERTable As BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOP14IDBERTable = New BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOP14IDBERTable(Me)
                Dim tableCDZUOFKTBERTable As BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOFKTBERTable = New BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOFKTBERTable(Me)
                Dim tableCDZUOAMTBERTable As BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOAMTBERTable = New BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOAMTBERTable(Me)
                Dim tableCDZUOAKTIVBERTable As BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOAKTIVBERTable = New BaseTypes.P6.GEBO.BV_CDZUOBERView.CDZUOAKTIVBERTable(Me)
            End Sub


            ''' <summary>
            ''' Kann überschrieben werden, wenn spezielle Row-View-Settings und/oder Default-Settings gewünscht sind.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Same dispatch as BV_BESCHRBERTable. A null parent gives a root view; GEBO rows
                ' and own rows pick the matching constructor.
                If (parentRow Is Nothing) Then
                    Return New BV_CDZUOBERView(Me)
                ElseIf (TypeOf parentRow Is GEBOView.GEBORowView) Then
                    Return New BV_CDZUOBERView(CType(parentRow, GEBOView.GEBORowView), parentRelation)
                ElseIf (TypeOf parentRow Is GEBOView.GEBOTable.GEBORow) Then
                    Return New BV_CDZUOBERView(CType(parentRow, GEBOView.GEBOTable.GEBORow), parentRelation)
                ElseIf (TypeOf parentRow Is BV_CDZUOBERView.BV_CDZUOBERRowView) Then
                    Return New BV_CDZUOBERView(CType(parentRow, BV_CDZUOBERView.BV_CDZUOBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow) Then
                    Return New BV_CDZUOBERView(CType(parentRow, BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow), parentRelation)
                Else
                    ' Parent rows of other models go to the base CreateView unchanged.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Builds a BV_CDZUOBERRow bound to this table and returns the result of InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New BV_CDZUOBERTable.BV_CDZUOBERRow(Me))
            End Function

            ''' <summary>
            ''' Must agree with the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow)
                End Get
            End Property

#End Region


#Region " NonOverridable "


#End Region


#End Region ' Constructors, Accessors


#Region " Inner Classes "

            ''' <summary>
            ''' Concrete BV_CDZUOBER row, which the view's casts and RowType refer to.
            ''' </summary>
            Public Class BV_CDZUOBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow

#Region " Constructors "

                Public Sub New(ByVal table As BV_CDZUOBERView.BV_CDZUOBERTable)
                    MyBase.New(table)
                End Sub

#End Region


            End Class

#End Region

        End Class

        ''' <summary>
        ''' Row view created by BV_CDZUOBERView.NewRow for each BV_CDZUOBER row.
        ''' </summary>
        Public Class BV_CDZUOBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_CDZUOBERView.BV_CDZUOBERRowView

#Region " Constructors "

            ''' <summary>
            ''' Passes the owning view and the wrapped row to the base.
            ''' </summary>
            Public Sub New(ByVal container As BV_CDZUOBERView, ByVal innerRow As BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow)
                MyBase.New(container, innerRow)
            End Sub


#End Region

#Region " Accessors "


#End Region


        End Class

#End Region

    End Class


End Namespace
