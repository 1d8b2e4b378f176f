Imports System.ComponentModel
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces


Namespace PO.MCHO

    ''' <summary>
    ''' Document class for the PO.MCHO model, tagged with the same key as its namespace. Beyond the
    ''' base document, it adds GUI support and chooses MCHOView as the main row container.
    ''' </summary>
    <ModelDocument("PO.MCHO")> _
    Public Class MCHODocument
        Inherits BaseTypes.PO.MCHO.MCHODocument
        Implements IGUIDataEnvironment


#Region "Private Members"

        ''' <summary>
        ''' Read once from ModelDocument.GetDispatcher when the document is created and never
        ''' reassigned, so the Dispatcher property returns that same object for the document's whole
        ''' life. In Visual Basic this initializer runs after the base constructor returns, so
        ''' base-class code that runs during construction still sees Nothing here.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = ModelDocument.GetDispatcher

#End Region


#Region "Constructor and Destructors"

#End Region

#Region "Overrides"

        ''' <summary>
        ''' Builds a new GUIMetadataEnvironment bound to this document on every call. Nothing is
        ''' cached, so two calls yield two distinct environments.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function


#End Region

#Region "Container-Methods"
        ''' <summary>
        ''' Returns an MCHOView built through its document constructor, which first creates a new
        ''' MCHOTable for this document. Each call therefore builds another table instead of reusing
        ''' an earlier one.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New MCHOView(Me)
        End Function
#End Region

#Region "GUI Support"

        ''' <summary>
        ''' Returns the dispatcher stored in _Dispatcher when the document was created. It is
        ''' Nothing only if GetDispatcher returned Nothing at that moment.
        ''' </summary>
        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        ''' <summary>
        ''' Fixed at True, and through the Implements clause the same value answers
        ''' IGUIDataEnvironment.IsGUICompatible, so the document reads as GUI compatible through
        ''' either its base type or the interface.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean Implements IGUIDataEnvironment.IsGUICompatible
            Get
                Return True
            End Get
        End Property

#End Region

    End Class


End Namespace
Namespace PO.MCHO
    ''' <summary>
    ''' Root and child view for the MCHO table. MCHODocument uses it as the main container, and it
    ''' wraps each MCHORow it holds in an MCHORowView.
    ''' </summary>
    Public Class MCHOView
        Inherits BaseTypes.PO.MCHO.MCHOView

#Region "Constructors"

        ''' <summary>
        ''' Creates a new MCHOTable for the document and chains to the table constructor, so every
        ''' view made this way gets its own newly created table.
        ''' </summary>
        Public Sub New(document As MCHODocument)
            Me.New(New MCHOTable(document))
        End Sub

        ''' <summary>
        ''' Root view over an existing table. MCHOTable.CreateView passes the table itself here.
        ''' </summary>
        Public Sub New(mt As MCHOTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Child-view constructors that hand the parent row and relation to the base class. The
        ''' parent may be given either as a row view or as a raw MCHORow.
        ''' </summary>
        Public Sub New(parentRow As MCHORowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As MCHOTable.MCHORow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "Overrides"

        ''' <summary>
        ''' Views report GUI compatibility as True regardless of the rows they hold.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner data row in an MCHORowView bound to this view. DirectCast throws
        ''' InvalidCastException when innerRow belongs to another row type, and it passes Nothing
        ''' through, so the row view would then receive a null inner row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New MCHORowView(Me, DirectCast(innerRow, MCHOTable.MCHORow))
        End Function

        ''' <summary>
        ''' Names the row-view type that NewRow produces. The table's own RowType names the
        ''' underlying MCHORow instead, and the two must stay consistent with their factory methods.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(MCHORowView)
            End Get
        End Property

#End Region

#Region "Inner classes"

        ''' <summary>
        ''' Inner class: MCHOTable.
        ''' </summary>
#Region "MCHOTable"
        ''' <summary>
        ''' Data table for MCHO rows. Its overrides make clones, views and new rows come out as the
        ''' derived types of this namespace.
        ''' </summary>
        Public Class MCHOTable
            Inherits BaseTypes.PO.MCHO.MCHOView.MCHOTable

#Region "Constructors"

            ''' <summary>
            ''' Kept protected and empty so that Clone can create a blank instance without a
            ''' document.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(document As MCHODocument)
                MyBase.New(document)
            End Sub

#End Region

#Region "Overrides"

            ''' <summary>
            ''' Creates a blank MCHOTable, hands it to the base InitClone and returns the result.
            ''' The copy is therefore this derived type and keeps these overrides instead of being a
            ''' base-class table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MCHOTable)
            End Function

            ''' <summary>
            ''' Constructs one table per subtable, passing this table as the parent. The locals are
            ''' not read again, so each table is linked only through its constructor. st01 uses the
            ''' derived MCHOST01Table defined below, whose CreateView returns MCHOST01View, while
            ''' CONTEXT is taken straight from BaseTypes.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim st01 As New MCHOST01View.MCHOST01Table(Me) 'Data table for subtable st01.

                Dim contextTable As New BaseTypes.PO.MCHO.MCHOView.CONTEXTTable(Me) 'Data table for subtable CONTEXT.

                Dim userdatzuidberTable As New MCHOView.USERDATZUIDBERTable(Me) 'Data table for subtable USERDATZUIDBER.
                Dim userdataenidberTable As New MCHOView.USERDATAENIDBERTable(Me) 'Data table for subtable USERDATAENIDBER.
            End Sub

            ''' <summary>
            ''' Ignores both parentRelation and parentRow and returns a root MCHOView over this
            ''' table. The subtable tables, by contrast, branch on the parent row.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New MCHOView(Me)
            End Function

            ''' <summary>
            ''' Creates an MCHORow for this table and returns it after InitRow, so new rows carry
            ''' the type that RowType reports.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MCHOTable.MCHORow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(MCHORow)
                End Get
            End Property
#End Region

#Region "Inner classes"

            ''' <summary>
            ''' Adds no members. It gives NewRow, RowType and the view's DirectCast a row type from
            ''' this namespace.
            ''' </summary>
            Public Class MCHORow
                Inherits BaseTypes.PO.MCHO.MCHOView.MCHOTable.MCHORow

#Region "Constructors"

                Public Sub New(table As MCHOTable)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

#End Region

        ''' <summary>
        ''' Row class: MCHORowView.
        ''' </summary>
#Region "MCHORowView"
        ''' <summary>
        ''' Row view pairing an MCHOView with one MCHORow. MCHOView.NewRow creates these.
        ''' </summary>
        Public Class MCHORowView
            Inherits BaseTypes.PO.MCHO.MCHOView.MCHORowView

#Region "Constructors"

            Public Sub New(container As MCHOView, innerRow As MCHOTable.MCHORow)
                MyBase.New(container, innerRow)
            End Sub

#End Region


        End Class

#End Region

#End Region

    End Class
End Namespace

Namespace PO.LAND
    ''' <summary>
    ''' Same layout as MCHOView, applied to the LAND table. It is a root view built from a document
    ''' or table, or a child view under a LAND row, and it wraps rows in LANDRowView.
    ''' </summary>
    Public Class LANDView
        Inherits BaseTypes.PO.LAND.LANDView

#Region "Constructors"

        ''' <summary>
        ''' Creates a new LANDTable for the document. LANDDocument.CreateMainRowContainer reaches
        ''' the view through this constructor.
        ''' </summary>
        Public Sub New(document As LANDDocument)
            Me.New(New LANDTable(document))
        End Sub

        Public Sub New(mt As LANDTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Child-view constructors: the parent LAND row is given either as a row view or as a raw
        ''' LANDRow, together with the relation that links it.
        ''' </summary>
        Public Sub New(parentRow As LANDRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As LANDTable.LANDRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "Overrides"

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Casts to LANDRow, so a row of any other type throws InvalidCastException before a
        ''' LANDRowView is built.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New LANDRowView(Me, DirectCast(innerRow, LANDTable.LANDRow))
        End Function

        ''' <summary>
        ''' Must name the type that NewRow returns, here LANDRowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LANDRowView)
            End Get
        End Property

#End Region

#Region "Inner classes"

        ''' <summary>
        ''' Inner class: LANDTable.
        ''' </summary>
#Region "LANDTable"
        ''' <summary>
        ''' Top-level LAND data table. Clone, CreateView and NewRow return the derived types of this
        ''' namespace.
        ''' </summary>
        Public Class LANDTable
            Inherits BaseTypes.PO.LAND.LANDView.LANDTable

#Region "Constructors"

            ''' <summary>
            ''' Blank constructor used only by Clone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(document As LANDDocument)
                MyBase.New(document)
            End Sub

#End Region

#Region "Overrides"

            ''' <summary>
            ''' The copy is created as LANDTable and finished by the base InitClone, so it keeps
            ''' these overrides.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LANDTable)
            End Function

            ''' <summary>
            ''' Constructs the st01, USERDATZUIDBER, USERDATAENIDBER and AFBR tables with this table
            ''' as parent. st01 is the LANDST01Table defined below, and AFBR comes straight from
            ''' BaseTypes. None of the locals is used afterwards.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim st01 As New LANDST01View.LANDST01Table(Me) 'Data table for subtable st01.

                Dim userdatzuidberTable As New LANDView.USERDATZUIDBERTable(Me) 'Data table for subtable USERDATZUIDBER.
                Dim userdataenidberTable As New LANDView.USERDATAENIDBERTable(Me) 'Data table for subtable USERDATAENIDBER.
                Dim afbrTable As New BaseTypes.PO.LAND.LANDView.AFBRTable(Me) 'Data table for subtable AFBR.

            End Sub

            ''' <summary>
            ''' Both arguments are ignored, and every call returns a new root LANDView over this
            ''' table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New LANDView(Me)
            End Function

            ''' <summary>
            ''' InitRow receives a new LANDRow bound to this table, matching RowType.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New LANDTable.LANDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LANDRow)
                End Get
            End Property
#End Region

#Region "Inner classes"

            ''' <summary>
            ''' Derived LAND data row with no members of its own.
            ''' </summary>
            Public Class LANDRow
                Inherits BaseTypes.PO.LAND.LANDView.LANDTable.LANDRow

#Region "Constructors"

                Public Sub New(table As LANDTable)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

#End Region

        ''' <summary>
        ''' Row class: LANDRowView.
        ''' </summary>
#Region "LANDRowView"
        ''' <summary>
        ''' Row view joining a LANDView to one LANDRow. LANDView.NewRow is where these are created.
        ''' </summary>
        Public Class LANDRowView
            Inherits BaseTypes.PO.LAND.LANDView.LANDRowView

#Region "Constructors"

            Public Sub New(container As LANDView, innerRow As LANDTable.LANDRow)
                MyBase.New(container, innerRow)
            End Sub

#End Region


        End Class

#End Region

#End Region

    End Class
End Namespace

Namespace PO.LAND
    ''' <summary>
    ''' View over the st01 subtable of LAND. It has no document constructor, so it is either a root
    ''' view over a LANDST01Table or a child view. As a child view, its parent is a LAND row or
    ''' another st01 row, which lets st01 rows sit beneath st01 rows.
    ''' </summary>
    Public Class LANDST01View
        Inherits BaseTypes.PO.LAND.LANDST01View

#Region "Constructors"

        ''' <summary>
        ''' Root view over an st01 table. LANDST01Table.CreateView uses this when no parent row is
        ''' given.
        ''' </summary>
        Public Sub New(mt As LANDST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Child view under a top-level LAND row, given as a row view or as a raw LANDRow.
        ''' </summary>
        Public Sub New(parentRow As LANDView.LANDRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As LANDView.LANDTable.LANDRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Child view whose parent is itself an st01 row view or row, used for a relation from st01
        ''' back to st01.
        ''' </summary>
        Public Sub New(parentRow As LANDST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As LANDST01Table.LANDST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "Overrides"

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Casts to LANDST01Row. An inner row of any other type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New LANDST01RowView(Me, DirectCast(innerRow, LANDST01Table.LANDST01Row))
        End Function

        ''' <summary>
        ''' Reports LANDST01RowView, the type NewRow produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LANDST01RowView)
            End Get
        End Property

#End Region

#Region "Inner classes"


#Region "LANDST01Table"
        ''' <summary>
        ''' Table for the st01 subtable under LAND. It is always constructed with its parent
        ''' LANDTable.
        ''' </summary>
        Public Class LANDST01Table
            Inherits BaseTypes.PO.LAND.LANDST01View.LANDST01Table

#Region "Constructors"

            ''' <summary>
            ''' Blank constructor used only by Clone, which has no parent table to pass.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' LANDTable.CreateChildTables passes itself here as the parent.
            ''' </summary>
            Public Sub New(parentTable As LANDView.LANDTable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region "Overrides"

            ''' <summary>
            ''' Copies come out as LANDST01Table through InitClone, keeping the CreateView dispatch
            ''' below.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LANDST01Table)
            End Function

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow, testing Nothing
            ''' first, then LAND row view, LAND row, st01 row view and st01 row. Example: a
            ''' LANDST01RowView fails the first three tests and yields New LANDST01View(rowView,
            ''' parentRelation). parentRelation is passed through unchanged and is not checked
            ''' against the parent's type.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    'Create the root view model.
                    Return New LANDST01View(Me)
                ElseIf TypeOf parentRow Is LANDView.LANDRowView Then
                    'Create ChildView for Row LANDView.LANDRowView for parent table LANDTable.
                    Return New LANDST01View(DirectCast(parentRow, LANDView.LANDRowView), parentRelation)
                ElseIf TypeOf parentRow Is LANDView.LANDTable.LANDRow Then
                    'Create ChildView for Row LANDView.LANDTable.LANDRow for parent table LANDTable.
                    Return New LANDST01View(DirectCast(parentRow, LANDView.LANDTable.LANDRow), parentRelation)
                ElseIf TypeOf parentRow Is LANDST01View.LANDST01RowView Then
                    'Create ChildView for Row LANDST01View.LANDST01RowView for parent table LANDST01Table.
                    Return New LANDST01View(DirectCast(parentRow, LANDST01View.LANDST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is LANDST01View.LANDST01Table.LANDST01Row Then
                    'Create ChildView for Row LANDST01View.LANDST01Table.LANDST01Row for parent table LANDST01Table.
                    Return New LANDST01View(DirectCast(parentRow, LANDST01View.LANDST01Table.LANDST01Row), parentRelation)
                Else
                    ' A parent row of none of the four listed types is left to the base
                    ' implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a LANDST01Row bound to this table and finishes it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New LANDST01Table.LANDST01Row(Me))
            End Function

            ''' <summary>
            ''' Names LANDST01Row, the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LANDST01Row)
                End Get
            End Property
#End Region

#Region "Inner classes"


            ''' <summary>
            ''' Derived st01 row with no members of its own. Its type is what NewRow, RowType and
            ''' the view's cast rely on.
            ''' </summary>
            Public Class LANDST01Row
                Inherits BaseTypes.PO.LAND.LANDST01View.LANDST01Table.LANDST01Row

#Region "Constructors"

                Public Sub New(table As LANDST01Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class


#End Region

#Region "LANDST01RowView"
        ''' <summary>
        ''' Row view joining a LANDST01View to one LANDST01Row. LANDST01View.NewRow creates these.
        ''' </summary>
        Public Class LANDST01RowView
            Inherits BaseTypes.PO.LAND.LANDST01View.LANDST01RowView

#Region "Constructors"

            Public Sub New(container As LANDST01View, innerRow As LANDST01View.LANDST01Table.LANDST01Row)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class


#End Region

#End Region

    End Class
End Namespace

Namespace PO.LAND
    ''' <summary>
    ''' Document for the PO.LAND model. It follows the same layout as MCHODocument, with LANDView as
    ''' the main container.
    ''' </summary>
    <ModelDocument("PO.LAND")> _
    Public Class LANDDocument
        Inherits BaseTypes.PO.LAND.LANDDocument
        Implements IGUIDataEnvironment

#Region "Private Members"

        ''' <summary>
        ''' Captured from ModelDocument.GetDispatcher once at creation. As in MCHODocument,
        ''' base-constructor code runs before this initializer and sees Nothing.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = ModelDocument.GetDispatcher

#End Region
#Region "Constructors and destructors"

#End Region

#Region "Overrides"

        ''' <summary>
        ''' Returns a fresh GUIMetadataEnvironment on each call, bound to this document.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

#End Region

#Region "Container-Methods"


        ''' <summary>
        ''' Creates the main row container as <see cref="ModelRowContainer"/> instance containing the main table and child relations.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' LANDView(Me) builds a new LANDTable for this document each time it is called.
            Return New LANDView(Me)
        End Function


#End Region

#Region "GUI Support"

#Region "Properties"

        ''' <summary>
        ''' Returns the dispatcher captured at creation.
        ''' </summary>
        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        ''' <summary>
        ''' Gets 'True' if Document should be visualized on the GUI.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean Implements IGUIDataEnvironment.IsGUICompatible
            Get
                ' The same value also answers IGUIDataEnvironment.IsGUICompatible through the
                ' Implements clause.
                Return True
            End Get
        End Property

#End Region

#End Region

    End Class
End Namespace

Namespace PO.MCHO
    ''' <summary>
    ''' View over the st01 subtable of MCHO. Its parent may be an MCHO row or another st01 row, in
    ''' either case given as a row view or as a raw row.
    ''' </summary>
    Public Class MCHOST01View
        Inherits BaseTypes.PO.MCHO.MCHOST01View

#Region "Constructors"

        ''' <summary>
        ''' Root view over an existing st01 table, used by MCHOST01Table.CreateView when parentRow
        ''' is Nothing.
        ''' </summary>
        Public Sub New(mt As MCHOST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Child view under a top-level MCHO row.
        ''' </summary>
        Public Sub New(parentRow As MCHOView.MCHORowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As MCHOView.MCHOTable.MCHORow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Child view under another st01 row, for a relation from st01 back to itself.
        ''' </summary>
        Public Sub New(parentRow As MCHOST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As MCHOST01Table.MCHOST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "Overrides"

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps the inner row in an MCHOST01RowView. The DirectCast throws InvalidCastException
        ''' for a row that is not an MCHOST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New MCHOST01RowView(Me, DirectCast(innerRow, MCHOST01Table.MCHOST01Row))
        End Function

        ''' <summary>
        ''' Names MCHOST01RowView, the type NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(MCHOST01RowView)
            End Get
        End Property

#End Region

#Region "Inner classes"


#Region "MCHOST01Table"
        ''' <summary>
        ''' Table for the st01 subtable under MCHO, created by MCHOTable.CreateChildTables with that
        ''' table as parent.
        ''' </summary>
        Public Class MCHOST01Table
            Inherits BaseTypes.PO.MCHO.MCHOST01View.MCHOST01Table

#Region "Constructors"

            ''' <summary>
            ''' Blank constructor used only by Clone.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Requires the parent MCHOTable.
            ''' </summary>
            Public Sub New(parentTable As MCHOView.MCHOTable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region "Overrides"

            ''' <summary>
            ''' InitClone receives a blank MCHOST01Table, so the copy keeps the derived CreateView
            ''' and NewRow.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MCHOST01Table)
            End Function

            ''' <summary>
            ''' Nothing yields a root view. Otherwise the first matching row type among MCHO row
            ''' view, MCHO row, st01 row view and st01 row selects the child-view constructor.
            ''' Example: an MCHORow passes the third test and yields New MCHOST01View(row,
            ''' parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    'Create the root view model.
                    Return New MCHOST01View(Me)
                ElseIf TypeOf parentRow Is MCHOView.MCHORowView Then
                    'Create ChildView for Row MCHOView.MCHORowView for parent table MCHOTable.
                    Return New MCHOST01View(DirectCast(parentRow, MCHOView.MCHORowView), parentRelation)
                ElseIf TypeOf parentRow Is MCHOView.MCHOTable.MCHORow Then
                    'Create ChildView for Row MCHOView.MCHOTable.MCHORow for parent table MCHOTable.
                    Return New MCHOST01View(DirectCast(parentRow, MCHOView.MCHOTable.MCHORow), parentRelation)
                ElseIf TypeOf parentRow Is MCHOST01View.MCHOST01RowView Then
                    'Create ChildView for Row MCHOST01View.MCHOST01RowView for parent table MCHOST01Table.
                    Return New MCHOST01View(DirectCast(parentRow, MCHOST01View.MCHOST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is MCHOST01View.MCHOST01Table.MCHOST01Row Then
                    'Create ChildView for Row MCHOST01View.MCHOST01Table.MCHOST01Row for parent table MCHOST01Table.
                    Return New MCHOST01View(DirectCast(parentRow, MCHOST01View.MCHOST01Table.MCHOST01Row), parentRelation)
                Else
                    ' A parent of any other type is handled by the base CreateView.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' New rows are MCHOST01Row instances bound to this table and finished by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MCHOST01Table.MCHOST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(MCHOST01Row)
                End Get
            End Property
#End Region

#Region "Inner classes"


            ''' <summary>
            ''' Derived st01 row with no members of its own.
            ''' </summary>
            Public Class MCHOST01Row
                Inherits BaseTypes.PO.MCHO.MCHOST01View.MCHOST01Table.MCHOST01Row

#Region "Constructors"

                Public Sub New(table As MCHOST01Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class


#End Region

#Region "MCHOST01RowView"
        ''' <summary>
        ''' Row view joining an MCHOST01View to one MCHOST01Row.
        ''' </summary>
        Public Class MCHOST01RowView
            Inherits BaseTypes.PO.MCHO.MCHOST01View.MCHOST01RowView

#Region "Constructors"

            Public Sub New(container As MCHOST01View, innerRow As MCHOST01View.MCHOST01Table.MCHOST01Row)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class


#End Region

#End Region

    End Class
End Namespace

Namespace PO.HIST
    ''' <summary>
    ''' View over the st01 subtable that sits under HISTST01, one level below HIST. Its parent is
    ''' either an HISTST01 row or another row of this same table.
    ''' </summary>
    Public Class HISTST01ST01View
        Inherits BaseTypes.PO.HIST.HISTST01ST01View

#Region "Constructors"

        Public Sub New(mt As HISTST01ST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Child view under an HISTST01 row, given as a row view or as a raw row.
        ''' </summary>
        Public Sub New(parentRow As HISTST01View.HISTST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As HISTST01View.HISTST01Table.HISTST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Child view under a row of this same table, for a relation from the table back to itself.
        ''' </summary>
        Public Sub New(parentRow As HISTST01ST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As HISTST01ST01Table.HISTST01ST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "Overrides"

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Casts to HISTST01ST01Row, so a row of any other type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New HISTST01ST01RowView(Me, DirectCast(innerRow, HISTST01ST01Table.HISTST01ST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(HISTST01ST01RowView)
            End Get
        End Property

#End Region

#Region "Inner classes"


#Region "HISTST01ST01Table"
        ''' <summary>
        ''' Table for this second-level subtable. It is constructed with its parent HISTST01Table.
        ''' </summary>
        Public Class HISTST01ST01Table
            Inherits BaseTypes.PO.HIST.HISTST01ST01View.HISTST01ST01Table

#Region "Constructors"

            ''' <summary>
            ''' Blank constructor used only by Clone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As HISTST01View.HISTST01Table)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region "Overrides"

            ''' <summary>
            ''' The copy keeps the derived type through InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New HISTST01ST01Table)
            End Function

            ''' <summary>
            ''' Its only child table is LFLDPKEY, taken straight from BaseTypes and constructed with
            ''' this table as parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim lfldpkeyTable As New BaseTypes.PO.HIST.HISTST01ST01View.LFLDPKEYTable(Me) 'Data table for subtable LFLDPKEY.

            End Sub

            ''' <summary>
            ''' Same dispatch as the other subtable tables: Nothing yields a root view, then
            ''' HISTST01 row view, HISTST01 row, own row view and own row are tested in that order.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    'Create the root view model.
                    Return New HISTST01ST01View(Me)
                ElseIf TypeOf parentRow Is HISTST01View.HISTST01RowView Then
                    'Create ChildView for Row HISTST01View.HISTST01RowView for parent table HISTST01Table.
                    Return New HISTST01ST01View(DirectCast(parentRow, HISTST01View.HISTST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is HISTST01View.HISTST01Table.HISTST01Row Then
                    'Create ChildView for Row HISTST01View.HISTST01Table.HISTST01Row for parent table HISTST01Table.
                    Return New HISTST01ST01View(DirectCast(parentRow, HISTST01View.HISTST01Table.HISTST01Row), parentRelation)
                ElseIf TypeOf parentRow Is HISTST01ST01View.HISTST01ST01RowView Then
                    'Create ChildView for Row HISTST01ST01View.HISTST01ST01RowView for parent table HISTST01ST01Table.
                    Return New HISTST01ST01View(DirectCast(parentRow, HISTST01ST01View.HISTST01ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is HISTST01ST01View.HISTST01ST01Table.HISTST01ST01Row Then
                    'Create ChildView for Row HISTST01ST01View.HISTST01ST01Table.HISTST01ST01Row for parent table HISTST01ST01Table.
                    Return New HISTST01ST01View(DirectCast(parentRow, HISTST01ST01View.HISTST01ST01Table.HISTST01ST01Row), parentRelation)
                Else
                    ' A parent of any other type is handled by the base CreateView.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates an HISTST01ST01Row bound to this table and finishes it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New HISTST01ST01Table.HISTST01ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(HISTST01ST01Row)
                End Get
            End Property
#End Region

#Region "Inner classes"


            ''' <summary>
            ''' Derived row with no members of its own.
            ''' </summary>
            Public Class HISTST01ST01Row
                Inherits BaseTypes.PO.HIST.HISTST01ST01View.HISTST01ST01Table.HISTST01ST01Row

#Region "Constructors"

                Public Sub New(table As HISTST01ST01Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class


#End Region

#Region "HISTST01ST01RowView"
        ''' <summary>
        ''' Row view joining an HISTST01ST01View to one HISTST01ST01Row.
        ''' </summary>
        Public Class HISTST01ST01RowView
            Inherits BaseTypes.PO.HIST.HISTST01ST01View.HISTST01ST01RowView

#Region "Constructors"

            Public Sub New(container As HISTST01ST01View, innerRow As HISTST01ST01View.HISTST01ST01Table.HISTST01ST01Row)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class


#End Region

#End Region

    End Class
End Namespace

Namespace PO.HIST
    ''' <summary>
    ''' View over the st02 subtable directly under HIST. Its parent is an HIST row or another st02
    ''' row. Unlike HISTST01ST01Table, its table defines no CreateChildTables override.
    ''' </summary>
    Public Class HISTST02View
        Inherits BaseTypes.PO.HIST.HISTST02View

#Region "Constructors"

        Public Sub New(mt As HISTST02Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Child view under a top-level HIST row, given as a row view or as a raw HISTRow.
        ''' </summary>
        Public Sub New(parentRow As HISTView.HISTRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As HISTView.HISTTable.HISTRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Child view under another st02 row.
        ''' </summary>
        Public Sub New(parentRow As HISTST02RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As HISTST02Table.HISTST02Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "Overrides"

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Casts to HISTST02Row before wrapping, so a row of any other type throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New HISTST02RowView(Me, DirectCast(innerRow, HISTST02Table.HISTST02Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(HISTST02RowView)
            End Get
        End Property

#End Region

#Region "Inner classes"


#Region "HISTST02Table"
        ''' <summary>
        ''' Table for st02 under HIST. It is always constructed with its parent HISTTable.
        ''' </summary>
        Public Class HISTST02Table
            Inherits BaseTypes.PO.HIST.HISTST02View.HISTST02Table

#Region "Constructors"

            ''' <summary>
            ''' Blank constructor used only by Clone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As HISTView.HISTTable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region "Overrides"

            ''' <summary>
            ''' The copy is created as HISTST02Table so it keeps these overrides.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New HISTST02Table)
            End Function

            ''' <summary>
            ''' Nothing yields a root HISTST02View. Otherwise HIST row view, HIST row, st02 row view
            ''' and st02 row are tested in order, and the first match picks the child-view
            ''' constructor with parentRelation passed through.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    'Create the root view model.
                    Return New HISTST02View(Me)
                ElseIf TypeOf parentRow Is HISTView.HISTRowView Then
                    'Create ChildView for Row HISTView.HISTRowView for parent table HISTTable.
                    Return New HISTST02View(DirectCast(parentRow, HISTView.HISTRowView), parentRelation)
                ElseIf TypeOf parentRow Is HISTView.HISTTable.HISTRow Then
                    'Create ChildView for Row HISTView.HISTTable.HISTRow for parent table HISTTable.
                    Return New HISTST02View(DirectCast(parentRow, HISTView.HISTTable.HISTRow), parentRelation)
                ElseIf TypeOf parentRow Is HISTST02View.HISTST02RowView Then
                    'Create ChildView for Row HISTST02View.HISTST02RowView for parent table HISTST02Table.
                    Return New HISTST02View(DirectCast(parentRow, HISTST02View.HISTST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is HISTST02View.HISTST02Table.HISTST02Row Then
                    'Create ChildView for Row HISTST02View.HISTST02Table.HISTST02Row for parent table HISTST02Table.
                    Return New HISTST02View(DirectCast(parentRow, HISTST02View.HISTST02Table.HISTST02Row), parentRelation)
                Else
                    ' A parent of any other type is handled by the base CreateView.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' New rows are HISTST02Row instances finished by InitRow, matching RowType.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New HISTST02Table.HISTST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(HISTST02Row)
                End Get
            End Property
#End Region

#Region "Inner classes"


            ''' <summary>
            ''' Derived st02 row with no members of its own.
            ''' </summary>
            Public Class HISTST02Row
                Inherits BaseTypes.PO.HIST.HISTST02View.HISTST02Table.HISTST02Row

#Region "Constructors"

                Public Sub New(table As HISTST02Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class


#End Region

#Region "HISTST02RowView"
        ''' <summary>
        ''' Row view joining an HISTST02View to one HISTST02Row.
        ''' </summary>
        Public Class HISTST02RowView
            Inherits BaseTypes.PO.HIST.HISTST02View.HISTST02RowView

#Region "Constructors"

            Public Sub New(container As HISTST02View, innerRow As HISTST02View.HISTST02Table.HISTST02Row)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class


#End Region

#End Region

    End Class
End Namespace

Namespace PO.RELAFAML

    ''' <summary>
    ''' Document for the PO.RELAFAML model, with the same GUI support and metadata environment as
    ''' the other documents here.
    ''' </summary>
    <ModelDocument("PO.RELAFAML")> _
    Public Class RELAFAMLDocument
        Inherits BaseTypes.PO.RELAFAML.RELAFAMLDocument
        Implements IGUIDataEnvironment

#Region "Private Members"

        ''' <summary>
        ''' Read from ModelDocument.GetDispatcher once, after the base constructor has run, and
        ''' never reassigned.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = ModelDocument.GetDispatcher

#End Region
#Region "Constructors and destructors"

#End Region

#Region "Overrides"

        ''' <summary>
        ''' Returns a new GUIMetadataEnvironment for this document on each call.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

#End Region

#Region "Container-Methods"

        ''' <summary>
        ''' Every call returns a new RELAFAMLView constructed with this document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New RELAFAMLView(Me)
        End Function

#End Region

#Region "GUI Support"

#Region "Properties"

        ''' <summary>
        ''' Returns the dispatcher captured when the document was created.
        ''' </summary>
        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        ''' <summary>
        ''' Fixed at True for both the base property and IGUIDataEnvironment.IsGUICompatible.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean Implements IGUIDataEnvironment.IsGUICompatible
            Get
                Return True
            End Get
        End Property

#End Region

#End Region

    End Class

End Namespace
