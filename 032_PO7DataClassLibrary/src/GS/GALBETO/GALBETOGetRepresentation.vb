' Defines the GALBETO document, its main view and table, and two child families, CNTXST01 and
' SPECCLASSIDBER, each with its own view, table, row and row view over the base types. The
' document captures a dispatcher at construction and makes a GALBETOView its main container. That
' view creates a GALBETOTable, which builds five child tables, among them a CNTXST01Table that in
' turn builds its own child. Each table makes rows of its own row type, and each view wraps inner
' rows in its own row-view type.
Option Strict On
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports ObroFen.Query
Imports ObroFen.Constants
Namespace GS.GALBETO

    ''' <summary>
    ''' Marks this document class with the key "GS.GALBETO".
    ''' </summary>
    <ModelDocumentAttribute("GS.GALBETO")>
    Public Class GALBETODocument
        Inherits PO7DataClassLibrary.BaseTypes.GS.GALBETO.GALBETODocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Assigned once in the constructor and read only through the Dispatcher property below.
        ''' </summary>
        Dim _Dispatcher As System.Windows.Threading.Dispatcher

        Public Sub New()
            ' MyBase.New finishes before GetDispatcher is called, so base construction runs while
            ' _Dispatcher is still Nothing.
            MyBase.New()
            _Dispatcher = GetDispatcher()
        End Sub

        ''' <summary>
        ''' A new GUIMetadataEnvironment over this document is created on every call; nothing here
        ''' caches it.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            ' The main container is a new GALBETOView, which builds a fresh GALBETOTable and, through
            ' it, the context child tables.
            Return New GALBETOView(Me)
        End Function

        ''' <summary>
        ''' Returns the stored field rather than calling GetDispatcher again, so every read gives
        ''' the dispatcher captured at construction.
        ''' </summary>
        ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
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

    Public Class GALBETOView

        Inherits PO7DataClassLibrary.BaseTypes.GS.GALBETO.GALBETOView

        Public Sub New(ByVal document As GALBETODocument)
            ' Each call creates a separate GALBETOTable for the document.
            MyClass.New(New GALBETOView.GALBETOTable(document))
        End Sub

        ''' <summary>
        ''' Used by the document constructor above and by GALBETOTable.CreateView, which passes the
        ''' table itself, so a view made there shares that table.
        ''' </summary>
        Public Sub New(ByVal mt As GALBETOView.GALBETOTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Both parent-row overloads forward the row and relation unchanged; unlike the child views
        ''' below, GALBETOView accepts no CNTXST01 or SPECCLASSIDBER parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As GALBETOView.GALBETORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As GALBETOView.GALBETOTable.GALBETORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Reports True, as the document and both child views in this file also do.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The DirectCast throws InvalidCastException for any inner row that is not a GALBETORow.
            Return New GALBETOView.GALBETORowView(Me, DirectCast(innerRow, GALBETOView.GALBETOTable.GALBETORow))
        End Function

        ''' <summary>
        ''' Names GALBETORowView, the type NewRow builds; changing one without the other makes them
        ''' disagree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(GALBETORowView)
            End Get
        End Property

        Public Class GALBETOTable

            Inherits PO7DataClassLibrary.BaseTypes.GS.GALBETO.GALBETOView.GALBETOTable

            ''' <summary>
            ''' Not public; Clone below uses it to get an empty table, while other callers must pass
            ''' a document.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal document As GALBETODocument)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' InitClone receives an empty GALBETOTable from the protected constructor, and its
            ''' result is returned unchanged.
            ''' </summary>
            Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GALBETOTable())
            End Function

            ''' <summary>
            ''' Builds five child tables, each with this table as parent. The CNTXST01 and
            ''' SPECCLASSIDBER tables go through this file's constructors that take a GALBETOTable,
            ''' the user-data tables are nested in GALBETOView, and NEROWITHTable is named by its
            ''' full base-type path. The locals are not read again, so any link back to this table
            ''' is made in those constructors.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim galbetoSt01Table As New CNTXST01View.CNTXST01Table(Me)
                Dim specClassIdBerTable As New SPECCLASSIDBERView.SPECCLASSIDBERTable(Me)
                Dim userDataEnTable As New GALBETOView.USERDATAENIDBERTable(Me)
                Dim userDataZuTable As New GALBETOView.USERDATZUIDBERTable(Me)
                Dim neroWithTable As New PO7DataClassLibrary.BaseTypes.GS.GALBETO.GALBETOView.NEROWITHTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both arguments, unlike the child tables' CreateView below: every call wraps
            ''' this same table in a new GALBETOView.
            ''' </summary>
            Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New GALBETOView(Me)
            End Function

            ''' <summary>
            ''' Creates a GALBETORow tied to this table and passes it through InitRow before
            ''' returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New GALBETORow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(GALBETORow)
                End Get
            End Property

            Public Class GALBETORow

                Inherits PO7DataClassLibrary.BaseTypes.GS.GALBETO.GALBETOView.GALBETOTable.GALBETORow

                Public Sub New(ByVal table As GALBETOTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        Public Class GALBETORowView

            Inherits PO7DataClassLibrary.BaseTypes.GS.GALBETO.GALBETOView.GALBETORowView

            Public Sub New(ByVal container As GALBETOView, ByVal innerRow As GALBETOView.GALBETOTable.GALBETORow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Child view of a context. Its constructors accept a GALBETO row or row view as parent, and also
    ''' a CNTXST01 row or row view, so it can hang under its own rows.
    ''' </summary>
    Public Class CNTXST01View

        Inherits PO7DataClassLibrary.BaseTypes.GS.GALBETO.CNTXST01View

        ''' <summary>
        ''' CNTXST01Table.CreateView uses this overload when it gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As CNTXST01Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As GALBETOView.GALBETORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As GALBETOView.GALBETOTable.GALBETORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' CreateView reaches this overload and the next through its fourth and fifth type tests,
        ''' after the Nothing and GALBETO tests fail.
        ''' </summary>
        Public Sub New(ByVal parentRow As CNTXST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CNTXST01Table.CNTXST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The cast throws InvalidCastException unless the inner row is a CNTXST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New CNTXST01View.CNTXST01RowView(Me, DirectCast(innerRow, CNTXST01View.CNTXST01Table.CNTXST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CNTXST01RowView)
            End Get
        End Property

        Public Class CNTXST01Table

            Inherits PO7DataClassLibrary.BaseTypes.GS.GALBETO.CNTXST01View.CNTXST01Table

            ''' <summary>
            ''' Clone below uses it to get an empty instance for InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Only a GALBETOTable is accepted as parent, so this table always sits below a context
            ''' table.
            ''' </summary>
            Public Sub New(ByVal parentTable As GALBETOView.GALBETOTable)
                MyBase.New(parentTable)
            End Sub

            Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CNTXST01Table())
            End Function

            ''' <summary>
            ''' Each CNTXST01Table builds one FEGRUIDTable, a base type used directly, with itself
            ''' as parent; counting the GALBETO table as the first level, this adds a third.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim feGruIdTable As New PO7DataClassLibrary.BaseTypes.GS.GALBETO.CNTXST01View.FEGRUIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the CNTXST01View constructor from the parent row's run-time type, testing
            ''' Nothing, GALBETORowView, GALBETORow, CNTXST01RowView and CNTXST01Row in that order;
            ''' the first match wins. Example: a GALBETORow parent with relation R fails the first
            ''' two tests and yields New CNTXST01View(row, R).
            ''' </summary>
            Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView
                ' With no parent row the relation is dropped and the view wraps this table through
                ' the table overload.
                If parentRow Is Nothing Then
                    result = New CNTXST01View(Me)
                ElseIf TypeOf parentRow Is GALBETOView.GALBETORowView Then
                    result = New CNTXST01View(DirectCast(parentRow, GALBETOView.GALBETORowView), parentRelation)
                ElseIf TypeOf parentRow Is GALBETOView.GALBETOTable.GALBETORow Then
                    result = New CNTXST01View(DirectCast(parentRow, GALBETOView.GALBETOTable.GALBETORow), parentRelation)
                ElseIf TypeOf parentRow Is CNTXST01RowView Then
                    result = New CNTXST01View(DirectCast(parentRow, CNTXST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is CNTXST01Table.CNTXST01Row Then
                    result = New CNTXST01View(DirectCast(parentRow, CNTXST01Table.CNTXST01Row), parentRelation)
                Else
                    ' Any other row type, such as a SPECCLASSIDBER row, is left to the base
                    ' implementation.
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The CNTXST01Row made here is bound to this table before InitRow sees it.
                Return InitRow(New CNTXST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(CNTXST01Row)
                End Get
            End Property

            Public Class CNTXST01Row

                Inherits PO7DataClassLibrary.BaseTypes.GS.GALBETO.CNTXST01View.CNTXST01Table.CNTXST01Row

                Public Sub New(ByVal table As CNTXST01Table)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Adds nothing beyond its typed constructor; CNTXST01View.NewRow creates it and RowType
        ''' reports it.
        ''' </summary>
        Public Class CNTXST01RowView

            Inherits PO7DataClassLibrary.BaseTypes.GS.GALBETO.CNTXST01View.CNTXST01RowView

            Public Sub New(ByVal container As CNTXST01View, innerRow As CNTXST01Table.CNTXST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class

    ''' <summary>
    ''' Child view of a context. Like CNTXST01View, it accepts a GALBETO parent row or one of its own
    ''' rows.
    ''' </summary>
    Public Class SPECCLASSIDBERView

        Inherits PO7DataClassLibrary.BaseTypes.GS.GALBETO.SPECCLASSIDBERView

        ''' <summary>
        ''' SPECCLASSIDBERTable.CreateView uses this overload when its parent row is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As SPECCLASSIDBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As GALBETOView.GALBETORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As GALBETOView.GALBETOTable.GALBETORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Reached from CreateView through its fourth and fifth tests, when the parent is itself a
        ''' SPECCLASSIDBER row view or row.
        ''' </summary>
        Public Sub New(ByVal parentRow As SPECCLASSIDBERView.SPECCLASSIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Only a SPECCLASSIDBERRow passes the cast; other inner rows throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New SPECCLASSIDBERView.SPECCLASSIDBERRowView(Me, DirectCast(innerRow, SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(SPECCLASSIDBERRowView)
            End Get
        End Property

        Public Class SPECCLASSIDBERTable

            Inherits PO7DataClassLibrary.BaseTypes.GS.GALBETO.SPECCLASSIDBERView.SPECCLASSIDBERTable

            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Only a GALBETOTable is accepted as parent. No CreateChildTables override exists here,
            ''' so the base class decides which child tables are built.
            ''' </summary>
            Public Sub New(ByVal parentTable As GALBETOView.GALBETOTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The protected parameterless constructor above supplies the empty instance InitClone
            ''' works on.
            ''' </summary>
            Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SPECCLASSIDBERTable())
            End Function

            ''' <summary>
            ''' Follows the same test order as CNTXST01Table.CreateView, with SPECCLASSIDBER types
            ''' in place of CNTXST01. Example: a SPECCLASSIDBERRowView parent fails the Nothing test
            ''' and both GALBETO tests, matches the fourth test, and gives a view parented by that
            ''' row view with the same relation.
            ''' </summary>
            Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    result = New SPECCLASSIDBERView(Me)
                ElseIf TypeOf parentRow Is GALBETOView.GALBETORowView Then
                    result = New SPECCLASSIDBERView(DirectCast(parentRow, GALBETOView.GALBETORowView), parentRelation)
                ElseIf TypeOf parentRow Is GALBETOView.GALBETOTable.GALBETORow Then
                    result = New SPECCLASSIDBERView(DirectCast(parentRow, GALBETOView.GALBETOTable.GALBETORow), parentRelation)
                ElseIf TypeOf parentRow Is SPECCLASSIDBERRowView Then
                    result = New SPECCLASSIDBERView(DirectCast(parentRow, SPECCLASSIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is SPECCLASSIDBERTable.SPECCLASSIDBERRow Then
                    result = New SPECCLASSIDBERView(DirectCast(parentRow, SPECCLASSIDBERTable.SPECCLASSIDBERRow), parentRelation)
                Else
                    ' A CNTXST01 row, for example, matches no test here and goes to the base
                    ' implementation.
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function

            ''' <summary>
            ''' RowType below names SPECCLASSIDBERRow, the type built here.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SPECCLASSIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SPECCLASSIDBERRow)
                End Get
            End Property

            Public Class SPECCLASSIDBERRow

                Inherits PO7DataClassLibrary.BaseTypes.GS.GALBETO.SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow

                Public Sub New(ByVal table As SPECCLASSIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Thin typed wrapper; SPECCLASSIDBERView.NewRow creates it around each SPECCLASSIDBERRow.
        ''' </summary>
        Public Class SPECCLASSIDBERRowView

            Inherits PO7DataClassLibrary.BaseTypes.GS.GALBETO.SPECCLASSIDBERView.SPECCLASSIDBERRowView

            Public Sub New(ByVal container As SPECCLASSIDBERView, ByVal innerRow As SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
