' Defines the document for the PS.STORAGE model and the typed classes for its root level and for
' the STORST01 level under it. The document captures a dispatcher when it is constructed. Its main
' row container is a STORView, which creates a fresh STORTable for that document. When the
' STORTable creates its child tables, it constructs a STORST01Table among them with itself as
' parent, and STORST01Table does the same for three tables from BaseTypes. On both levels the
' table's NewRow builds a row class, and the view's NewRow wraps that row in the matching row
' view.
Imports System.Windows.Threading
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace PS.STORAGE
    ''' <summary>
    ''' Tagged with the key PS.STORAGE, the same string as its namespace.
    ''' </summary>
    <ModelDocumentAttribute("PS.STORAGE")>
    Public Class STORDocument
       Inherits BaseTypes.PS.STORAGE.STORDocument
       Implements IGUIDataEnvironment

        Sub New()
        MyBase.New()

        ' GetDispatcher runs once, after the base constructor has finished, and its result is
        ' stored. The Dispatcher property returns only this stored value and never asks again, so
        ' it reflects the dispatcher obtained at construction.
        _Dispatcher = GetDispatcher()

    End Sub


    Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            ' The metadata environment wraps this document itself.
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Each call builds a new STORView, and through it a new STORTable bound to this document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New STORView(Me)
        End Function

    Private _Dispatcher As System.Windows.Threading.Dispatcher
    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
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

    Public Class STORView
        Inherits BaseTypes.PS.STORAGE.STORView

        ''' <summary>
        ''' Chains to the table constructor, so a view made from a document always owns a table
        ''' created for it on the spot.
        ''' </summary>
        Public Sub New(ByVal document As STORDocument)
        Me.New(New STORTable(document))
    End Sub

    Public Sub New(mt As STORTable)
            MyBase.New(mt)
        End Sub


        Public Sub New(parentRow As STORRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As STORTable.STORRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The cast throws InvalidCastException for an inner row that is not a STORRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New STORRowView(Me, CType(innerRow, STORTable.STORRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(STORRowView)
            End Get
        End Property


        Public Class STORTable
            Inherits BaseTypes.PS.STORAGE.STORView.STORTable

            ''' <summary>
            ''' Lets Clone obtain an empty instance for InitClone without supplying a document.
            ''' </summary>
            Protected Sub New()

            End Sub
            Public Sub New(ByVal document As STORDocument)
            MyBase.New(document)
        End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New STORTable())
            End Function

            ''' <summary>
            ''' Each child table is constructed with this table as its parent, so every STORTable
            ''' gets its own set. The STORST01 table is the one defined below; the other three are
            ''' reached through STORView and BaseTypes.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

            Dim ss01 = New STORST01View.STORST01Table(Me)
            Dim zuid = new STORView.USERDATZUIDBERTable(Me)
            Dim enid = new STORView.USERDATAENIDBERTable(Me)       
            Dim ld   = New BaseTypes.PS.STORAGE.STORView.LANDOCUMENTSTable(Me)

        End Sub

            ''' <summary>
            ''' Both arguments are ignored, so any parent relation or row yields a new view over
            ''' this whole table. This differs from the child tables' CreateView, which dispatches
            ''' on the parent row.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New STORView(Me)

            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New STORRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType As System.Type
                Get                
                Return GetType(STORRow)
                End Get
            End Property


            Public Class STORRow
            Inherits BaseTypes.PS.STORAGE.STORView.STORTable.STORRow


                Public Sub New(ByVal table As STORTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class STORRowView
            Inherits BaseTypes.PS.STORAGE.STORView.STORRowView

            Public Sub New(ByVal container As STORView, ByVal innerRow As STORView.STORTable.STORRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

    Public Class STORST01View
        Inherits BaseTypes.PS.STORAGE.STORST01View


        ''' <summary>
        ''' Table-level view, chosen by CreateView when no parent row is given.
        ''' </summary>
        Public Sub New(mt As STORST01Table)
            MyBase.New(mt)
        End Sub


        ''' <summary>
        ''' Parent-row constructors accept a STORView row view or row, or a row view or row of this
        ''' same type, each with the relation that links it.
        ''' </summary>
        Public Sub New(parentRow As STORView.STORRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As STORView.STORTable.STORRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As STORST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As STORST01Table.STORST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Only STORST01Row inner rows are accepted; any other class makes the cast throw
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New STORST01RowView(Me, CType(innerRow, STORST01Table.STORST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(STORST01RowView)
            End Get
        End Property


        Public Class STORST01Table
            Inherits BaseTypes.PS.STORAGE.STORST01View.STORST01Table

            ''' <summary>
            ''' Empty-instance constructor for Clone, which passes the result to InitClone.
            ''' </summary>
            Protected Sub New()

            End Sub

            Public Sub New(parentTable As STORView.STORTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STORST01Table())
            End Function

            ''' <summary>
            ''' All three child tables come from BaseTypes and receive this STORST01 table as
            ''' parent, one more level below STORTable.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim idt = New BaseTypes.PS.STORAGE.STORST01View.IDTable(Me)
                Dim prot = New BaseTypes.PS.STORAGE.STORST01View.PROTOCOLTable(Me)
                Dim dlu = New BaseTypes.PS.STORAGE.STORST01View.DEFAULTLOGINUSERTable(Me)

        End Sub

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Order of tests: no parent, STORView row view, STORRow, own row view, own row.
                ' For example, a STORRow with relation R gives New STORST01View(row, R). A row of
                ' any unlisted class goes to the base implementation.
                If parentRow Is Nothing Then
                    Return New STORST01View(Me)
                ElseIf TypeOf parentRow Is STORView.STORRowView Then
                    Return New STORST01View(DirectCast(parentRow, STORView.STORRowView), parentRelation)
                ElseIf TypeOf parentRow Is STORView.STORTable.STORRow Then
                    Return New STORST01View(DirectCast(parentRow, STORView.STORTable.STORRow), parentRelation)
                ElseIf TypeOf parentRow Is STORST01RowView Then
                    Return New STORST01View(DirectCast(parentRow, STORST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is STORST01Table.STORST01Row Then
                    Return New STORST01View(DirectCast(parentRow, STORST01Table.STORST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New STORST01Row(Me))
            End Function


            ''' <summary>
            ''' Raw row type for the table; the view's RowType names STORST01RowView instead.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(STORST01Row)
                End Get
            End Property


            Public Class STORST01Row
               Inherits BaseTypes.PS.STORAGE.STORST01View.STORST01Table.STORST01Row
                Public Sub New(table As STORST01Table)
                   MyBase.New(table)
                End Sub
            End Class

        End Class


        Public Class STORST01RowView
            Inherits BaseTypes.PS.STORAGE.STORST01View.STORST01RowView

            Public Sub New(container As STORST01View, innerRow As STORST01Table.STORST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class
End Namespace
