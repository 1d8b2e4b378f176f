' Defines GUI-ready subclasses of the BaseTypes document, view, table and row classes for the PS
' model documents USERCONTROL, USERFILT, USERLIST, USERMENU and USERPATH. Each subclass overrides
' a factory method so that the objects it builds are of the derived types. Control starts at a
' document's CreateMainRowContainer, which creates a view. That view's document constructor builds
' a new table bound to the document. The table's NewRow and the view's NewRow(innerRow) then
' produce the derived row and row-view classes. Every document captures a dispatcher when it is
' constructed and exposes it through IGUIDataEnvironment. Only USERCONTROL nests a child view,
' ST01, whose table chooses a view constructor from the runtime type of the parent row.
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Interfaces

Namespace PS.USERCONTROL

    ''' <summary>
    ''' The document is registered under the same key as its namespace and pairs the base
    ''' USERCONTROL document with the GUI data-environment contract.
    ''' </summary>
    <ModelDocumentAttribute("PS.USERCONTROL")> _
    Public Class USERCONTROLDocument
        Inherits BaseTypes.PS.USERCONTROL.USERCONTROLDocument
        Implements IGUIDataEnvironment

        ''' <summary>
        ''' The dispatcher is fetched once, at construction, so it is available before any caller
        ''' reads the Dispatcher property.
        ''' </summary>
        Public Sub New()
            ' Dispatcher is an auto-implemented ReadOnly property, so Visual Basic gives it the
            ' backing field _Dispatcher; writing that field is how the value gets into the
            ' property. This class assigns it nowhere else.
            Me._Dispatcher = GetDispatcher()
        End Sub

        ''' <summary>
        ''' Metadata queries for this document go to a GUIMetadataEnvironment that wraps this
        ''' instance rather than to the base environment.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' The main container is a derived view, and its document constructor creates a fresh
        ''' USERCONTROLTable for this document, so the rows reachable from the document come from
        ''' the derived factories below.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New USERCONTROLView(Me)
        End Function

        ''' <summary>
        ''' Holds the value set in the constructor; with no setter, the value stays fixed for the
        ''' life of the document unless the backing field is written.
        ''' </summary>
        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Derived view over the USERCONTROL table; it exists mainly so that NewRow(innerRow) and
    ''' RowType hand out USERCONTROLRowView objects instead of the base row views.
    ''' </summary>
    Public Class USERCONTROLView
        Inherits BaseTypes.PS.USERCONTROL.USERCONTROLView

        ''' <summary>
        ''' Chains to the table constructor through Me.New. Every view built this way therefore owns
        ''' a new table rather than sharing one, and two views made from the same document get two
        ''' tables.
        ''' </summary>
        Public Sub New(ByVal document As USERCONTROLDocument)
            Me.New(New USERCONTROLTable(document))
        End Sub

        Public Sub New(ByVal mt As USERCONTROLTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The two parent-row constructors build a view related to a parent row through the given
        ''' relation; they differ only in whether the parent is a row view or a raw table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERCONTROLRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As USERCONTROLTable.USERCONTROLRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' DirectCast raises InvalidCastException when innerRow is not a
        ''' USERCONTROLTable.USERCONTROLRow, so rows reaching this view must come from the derived
        ''' table's NewRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New USERCONTROLRowView(Me, DirectCast(innerRow, USERCONTROLTable.USERCONTROLRow))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow(innerRow) constructs; if one of them changes,
        ''' change the other with it.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERCONTROLRowView)
            End Get
        End Property


        ''' <summary>
        ''' Derived table nested in the view so that cloning, child-table creation and row creation
        ''' all yield USERCONTROL-specific subclasses.
        ''' </summary>
        Public Class USERCONTROLTable
            Inherits BaseTypes.PS.USERCONTROL.USERCONTROLView.USERCONTROLTable

            ''' <summary>
            ''' The parameterless constructor is protected and is used only by Clone in this class;
            ''' it yields a table not bound to any document.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As USERCONTROLDocument)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' Clone passes a bare instance of this derived type to InitClone, so the copy keeps
            ''' the derived overrides instead of falling back to the base table type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New USERCONTROLTable())
            End Function

            ''' <summary>
            ''' Each child table receives this table as its constructor argument. The ST01 table is
            ''' created from the derived USERCONTROLST01View class even though the local is typed as
            ''' the base class, so the ST01 overrides below apply to it. The context table comes
            ''' straight from BaseTypes.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim st01 As BaseTypes.PS.USERCONTROL.USERCONTROLST01View.USERCONTROLST01Table = New USERCONTROLST01View.USERCONTROLST01Table(Me)
                Dim userdatzuidberTable As USERCONTROLView.USERDATZUIDBERTable = New USERCONTROLView.USERDATZUIDBERTable(Me)
                Dim userdataenidberTable As USERCONTROLView.USERDATAENIDBERTable = New USERCONTROLView.USERDATAENIDBERTable(Me)
                Dim contextTable As BaseTypes.PS.USERCONTROL.USERCONTROLView.CONTEXTTable = New BaseTypes.PS.USERCONTROL.USERCONTROLView.CONTEXTTable(Me)
            End Sub

            ''' <summary>
            ''' Both arguments are ignored: whatever relation or parent row is passed, the result is
            ''' a root view over this same table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New USERCONTROLView(Me)
            End Function

            ''' <summary>
            ''' New rows go through InitRow, so a row built here is of the derived row type and is
            ''' initialized by the base table before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERCONTROLRow(Me))
            End Function

            ''' <summary>
            ''' Must match the class created in NewRow so that type checks against RowType agree
            ''' with the rows actually produced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERCONTROLRow)
                End Get
            End Property

            ''' <summary>
            ''' Row class for the derived table; its constructor only ties the row to its owning
            ''' table through the base constructor.
            ''' </summary>
            Public Class USERCONTROLRow
                Inherits BaseTypes.PS.USERCONTROL.USERCONTROLView.USERCONTROLTable.USERCONTROLRow
                Public Sub New(ByVal table As USERCONTROLTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row view produced by USERCONTROLView.NewRow; it pairs a view with one USERCONTROLRow.
        ''' </summary>
        Public Class USERCONTROLRowView
            Inherits BaseTypes.PS.USERCONTROL.USERCONTROLView.USERCONTROLRowView

            Public Sub New(ByVal container As USERCONTROLView, ByVal innerRow As USERCONTROLTable.USERCONTROLRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class

    ''' <summary>
    ''' Child view for the ST01 table. Unlike the root view it accepts a parent from either level: a
    ''' USERCONTROL row or row view, or another ST01 row or row view.
    ''' </summary>
    Public Class USERCONTROLST01View
        Inherits BaseTypes.PS.USERCONTROL.USERCONTROLST01View

        Public Sub New(ByVal mt As USERCONTROLST01Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As USERCONTROLView.USERCONTROLRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As USERCONTROLView.USERCONTROLTable.USERCONTROLRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' These constructors let an ST01 view hang under an ST01 row, which allows ST01 data to
        ''' nest under itself through a relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERCONTROLST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As USERCONTROLST01Table.USERCONTROLST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Same cast rule as the root view: innerRow must be a USERCONTROLST01Row, otherwise
        ''' DirectCast throws.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New USERCONTROLST01RowView(Me, DirectCast(innerRow, USERCONTROLST01Table.USERCONTROLST01Row))
        End Function

        ''' <summary>
        ''' Names the class that NewRow(innerRow) builds, keeping the two consistent.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(USERCONTROLST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Derived ST01 table; USERCONTROLTable.CreateChildTables creates it with the USERCONTROL
        ''' table as its parent.
        ''' </summary>
        Public Class USERCONTROLST01Table
            Inherits BaseTypes.PS.USERCONTROL.USERCONTROLST01View.USERCONTROLST01Table

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(parentTable As USERCONTROLView.USERCONTROLTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The protected constructor gives InitClone an unbound instance of this derived type,
            ''' as in the USERCONTROL table.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New USERCONTROLST01Table())
            End Function

            ''' <summary>
            ''' Chooses a constructor from the runtime type of parentRow so that the new view is
            ''' attached to the right kind of parent.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView

                ' With no parent row, parentRelation is ignored and the result is an unparented
                ' view over this table.
                If IsNothing(parentRow) Then
                    Return New USERCONTROLST01View(Me)
                Else
                    ' For example, a USERCONTROLRowView parent matches here and is passed with
                    ' parentRelation to the row-view constructor; a raw USERCONTROLRow fails this
                    ' test and matches the next branch. The first matching test wins.
                    If TypeOf parentRow Is USERCONTROLView.USERCONTROLRowView Then
                        Return New USERCONTROLST01View(DirectCast(parentRow, USERCONTROLView.USERCONTROLRowView), parentRelation)
                    ElseIf TypeOf parentRow Is USERCONTROLView.USERCONTROLTable.USERCONTROLRow Then
                        Return New USERCONTROLST01View(DirectCast(parentRow, USERCONTROLView.USERCONTROLTable.USERCONTROLRow), parentRelation)
                    ElseIf TypeOf parentRow Is USERCONTROLST01View.USERCONTROLST01RowView Then
                        Return New USERCONTROLST01View(DirectCast(parentRow, USERCONTROLST01View.USERCONTROLST01RowView), parentRelation)
                    ElseIf TypeOf parentRow Is USERCONTROLST01View.USERCONTROLST01Table.USERCONTROLST01Row Then
                        Return New USERCONTROLST01View(DirectCast(parentRow, USERCONTROLST01View.USERCONTROLST01Table.USERCONTROLST01Row), parentRelation)
                    End If
                    ' Reached only when parentRow is of none of the four derived types, such as a
                    ' base-class row; the base implementation then decides the view.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            ''' <summary>
            ''' Builds the derived ST01 row and hands it to InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERCONTROLST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERCONTROLST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Row class for the ST01 table; it only forwards the owning table to the base row.
            ''' </summary>
            Public Class USERCONTROLST01Row
                Inherits BaseTypes.PS.USERCONTROL.USERCONTROLST01View.USERCONTROLST01Table.USERCONTROLST01Row

                Public Sub New(ByVal table As USERCONTROLST01Table)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Row view created by USERCONTROLST01View.NewRow for one ST01 row.
        ''' </summary>
        Public Class USERCONTROLST01RowView
            Inherits BaseTypes.PS.USERCONTROL.USERCONTROLST01View.USERCONTROLST01RowView

            Public Sub New(ByVal container As USERCONTROLST01View, ByVal innerRow As USERCONTROLST01Table.USERCONTROLST01Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class

End Namespace

Namespace PS.USERFILT

    ''' <summary>
    ''' USERFILT document, built the same way as the USERCONTROL document: a captured dispatcher,
    ''' GUI metadata and a derived main view.
    ''' </summary>
    <ModelDocumentAttribute("PS.USERFILT")> _
    Public Class USERFILTDocument
        Inherits BaseTypes.PS.USERFILT.USERFILTDocument
        Implements IGUIDataEnvironment

        Public Sub New()
            ' Sets the backing field of the read-only Dispatcher auto-property; this is the only
            ' place the class assigns it.
            Me._Dispatcher = GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Creates the USERFILT view, which in turn creates a new USERFILTTable for this document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New USERFILTView(Me)
        End Function

        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

    Public Class USERFILTView
        Inherits BaseTypes.PS.USERFILT.USERFILTView

        ''' <summary>
        ''' Each call creates its own USERFILTTable for the document, then delegates to the table
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal document As USERFILTDocument)
            Me.New(New USERFILTTable(document))
        End Sub

        Public Sub New(ByVal mt As USERFILTTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As USERFILTRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As USERFILTTable.USERFILTRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' innerRow must be a USERFILTTable.USERFILTRow; any other row type makes DirectCast throw.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New USERFILTRowView(Me, DirectCast(innerRow, USERFILTTable.USERFILTRow))
        End Function

        ''' <summary>
        ''' Kept in step with NewRow(innerRow), which constructs USERFILTRowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERFILTRowView)
            End Get
        End Property


        Public Class USERFILTTable
            Inherits BaseTypes.PS.USERFILT.USERFILTView.USERFILTTable

            ''' <summary>
            ''' Used by Clone to create an instance without a document.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As USERFILTDocument)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' Clone keeps the derived type by passing a new USERFILTTable to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New USERFILTTable())
            End Function

            ''' <summary>
            ''' Five child tables are created here, each with this table passed to its constructor.
            ''' USERDATZUIDBER and USERDATAENIDBER are reached through USERFILTView; USERID, CONTEXT
            ''' and QERYPKEY come from the BaseTypes USERFILT view.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim userdatzuidberTable As USERFILTView.USERDATZUIDBERTable = New USERFILTView.USERDATZUIDBERTable(Me)
                Dim userdataenidberTable As USERFILTView.USERDATAENIDBERTable = New USERFILTView.USERDATAENIDBERTable(Me)
                Dim userIdTable As BaseTypes.PS.USERFILT.USERFILTView.USERIDTable = New BaseTypes.PS.USERFILT.USERFILTView.USERIDTable(Me)
                Dim contextTable As BaseTypes.PS.USERFILT.USERFILTView.CONTEXTTable = New BaseTypes.PS.USERFILT.USERFILTView.CONTEXTTable(Me)
                Dim foreignKeys As BaseTypes.PS.USERFILT.USERFILTView.QERYPKEYTable = New BaseTypes.PS.USERFILT.USERFILTView.QERYPKEYTable(Me)
            End Sub

            ''' <summary>
            ''' Both parameters are ignored; every call returns a fresh root view over this table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New USERFILTView(Me)
            End Function

            ''' <summary>
            ''' Rows are created as USERFILTRow and initialized through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERFILTRow(Me))
            End Function

            ''' <summary>
            ''' Must agree with the type returned by NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERFILTRow)
                End Get
            End Property

            Public Class USERFILTRow
                Inherits BaseTypes.PS.USERFILT.USERFILTView.USERFILTTable.USERFILTRow
                Public Sub New(ByVal table As USERFILTTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Row view returned by USERFILTView.NewRow for each USERFILT row.
        ''' </summary>
        Public Class USERFILTRowView
            Inherits BaseTypes.PS.USERFILT.USERFILTView.USERFILTRowView

            Public Sub New(ByVal container As USERFILTView, ByVal innerRow As USERFILTTable.USERFILTRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace

Namespace PS.USERLIST

    ''' <summary>
    ''' USERLIST document; like the others, it fixes its dispatcher at construction and supplies GUI
    ''' metadata and a derived main view.
    ''' </summary>
    <ModelDocumentAttribute("PS.USERLIST")> _
    Public Class USERLISTDocument
        Inherits BaseTypes.PS.USERLIST.USERLISTDocument
        Implements IGUIDataEnvironment

        Public Sub New()
            ' Assigns the auto-property's backing field, since the ReadOnly Dispatcher property
            ' has no setter.
            Me._Dispatcher = GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' The view built here creates a new USERLISTTable bound to this document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New USERLISTView(Me)
        End Function

        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

    Public Class USERLISTView
        Inherits BaseTypes.PS.USERLIST.USERLISTView

        ''' <summary>
        ''' Delegates to the table constructor after building a new USERLISTTable, so the view and
        ''' its table are created together.
        ''' </summary>
        Public Sub New(ByVal document As USERLISTDocument)
            Me.New(New USERLISTTable(document))
        End Sub

        Public Sub New(ByVal mt As USERLISTTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As USERLISTRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As USERLISTTable.USERLISTRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast fails with InvalidCastException for any inner row that is not a
        ''' USERLISTTable.USERLISTRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New USERLISTRowView(Me, DirectCast(innerRow, USERLISTTable.USERLISTRow))
        End Function

        ''' <summary>
        ''' Matches the row-view class that NewRow(innerRow) builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERLISTRowView)
            End Get
        End Property

        Public Class USERLISTTable
            Inherits BaseTypes.PS.USERLIST.USERLISTView.USERLISTTable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As USERLISTDocument)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' A bare USERLISTTable from the protected constructor is passed to InitClone, so the
            ''' clone keeps this derived type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New USERLISTTable())
            End Function

            ''' <summary>
            ''' Three child tables are created with this table as their argument: the two USER
            ''' tables through USERLISTView and LISTPKEY from the BaseTypes USERLIST view.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim userdatzuidberTable As USERLISTView.USERDATZUIDBERTable = New USERLISTView.USERDATZUIDBERTable(Me)
                Dim userdataenidberTable As USERLISTView.USERDATAENIDBERTable = New USERLISTView.USERDATAENIDBERTable(Me)
                Dim listPKeyTable As BaseTypes.PS.USERLIST.USERLISTView.LISTPKEYTable = New BaseTypes.PS.USERLIST.USERLISTView.LISTPKEYTable(Me)
            End Sub

            ''' <summary>
            ''' The relation and parent row are not consulted; the result is always a new root
            ''' USERLISTView over this table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New USERLISTView(Me)
            End Function

            ''' <summary>
            ''' Each new row is a USERLISTRow passed through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERLISTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERLISTRow)
                End Get
            End Property

            Public Class USERLISTRow
                Inherits BaseTypes.PS.USERLIST.USERLISTView.USERLISTTable.USERLISTRow
                Public Sub New(ByVal table As USERLISTTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class USERLISTRowView
            Inherits BaseTypes.PS.USERLIST.USERLISTView.USERLISTRowView

            Public Sub New(ByVal container As USERLISTView, ByVal innerRow As USERLISTTable.USERLISTRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class
End Namespace

Namespace PS.USERMENU

    ''' <summary>
    ''' USERMENU document, built on the same pattern as the other documents in this file.
    ''' </summary>
    <ModelDocumentAttribute("PS.USERMENU")> _
    Public Class USERMENUDocument
        Inherits BaseTypes.PS.USERMENU.USERMENUDocument
        Implements IGUIDataEnvironment

        Public Sub New()
            ' Fills the backing field of the ReadOnly Dispatcher property once, during
            ' construction.
            Me._Dispatcher = GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Returns a USERMENUView, whose constructor creates the USERMENUTable for this document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New USERMENUView(Me)
        End Function

        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

    Public Class USERMENUView
        Inherits BaseTypes.PS.USERMENU.USERMENUView

        Public Sub New(ByVal document As USERMENUDocument)
            Me.New(New USERMENUTable(document))
        End Sub

        Public Sub New(ByVal mt As USERMENUTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As USERMENURowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As USERMENUTable.USERMENURow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The cast requires innerRow to be a USERMENUTable.USERMENURow; other types throw.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New USERMENURowView(Me, DirectCast(innerRow, USERMENUTable.USERMENURow))
        End Function

        ''' <summary>
        ''' Stays aligned with NewRow(innerRow), which creates USERMENURowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERMENURowView)
            End Get
        End Property

        Public Class USERMENUTable
            Inherits BaseTypes.PS.USERMENU.USERMENUView.USERMENUTable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As USERMENUDocument)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' Passing a new derived instance to InitClone keeps clones of this type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New USERMENUTable())
            End Function

            ''' <summary>
            ''' Four child tables are created here with this table as their parent argument. MENU
            ''' and USERID come from the BaseTypes USERMENU view; the two USER tables are reached
            ''' through USERMENUView.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim menuTable As BaseTypes.PS.USERMENU.USERMENUView.MENUTable = New BaseTypes.PS.USERMENU.USERMENUView.MENUTable(Me)
                Dim userdatzuidberTable As USERMENUView.USERDATZUIDBERTable = New USERMENUView.USERDATZUIDBERTable(Me)
                Dim userdataenidberTable As USERMENUView.USERDATAENIDBERTable = New USERMENUView.USERDATAENIDBERTable(Me)
                Dim userIdTable As BaseTypes.PS.USERMENU.USERMENUView.USERIDTable = New BaseTypes.PS.USERMENU.USERMENUView.USERIDTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both parameters and returns a root view over this table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New USERMENUView(Me)
            End Function

            ''' <summary>
            ''' New rows are USERMENURow objects initialized through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERMENURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERMENURow)
                End Get
            End Property

            Public Class USERMENURow
                Inherits BaseTypes.PS.USERMENU.USERMENUView.USERMENUTable.USERMENURow
                Public Sub New(ByVal table As USERMENUTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        Public Class USERMENURowView
            Inherits BaseTypes.PS.USERMENU.USERMENUView.USERMENURowView
            Public Sub New(ByVal container As USERMENUView, ByVal innerRow As USERMENUTable.USERMENURow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
End Namespace

Namespace PS.USERPATH

    ''' <summary>
    ''' USERPATH document. It captures its dispatcher and supplies GUI metadata like the others, and
    ''' its main container is a USERPATHView.
    ''' </summary>
    <ModelDocumentAttribute("PS.USERPATH")> _
    Public Class USERPATHDocument
        Inherits BaseTypes.PS.USERPATH.USERPATHDocument
        Implements IGUIDataEnvironment

        Public Sub New()
            ' Writes the backing field of the read-only Dispatcher auto-property, because the
            ' property itself cannot be assigned.
            Me._Dispatcher = GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' The main row container for this document is a USERPATHView built from this document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New USERPATHView(Me)
        End Function

        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

End Namespace
