' Defines the document for the PS.USERAPDX model and the typed classes for its root level. The
' document stores a dispatcher at construction and builds its main row container as a
' USERAPDXView, which creates a fresh USERAPDXTable for that document. When the table creates its
' child tables, it constructs four of them with itself as parent, among them the APDFBERTable from
' the USERAPDX folder. Rows flow from the table's NewRow into USERAPDXRowView wrappers made by the
' view's NewRow.
Imports System.Windows.Threading
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace PS.USERAPDX
    ''' <summary>
    ''' Tagged with the key PS.USERAPDX, matching its namespace.
    ''' </summary>
    <ModelDocumentAttribute("PS.USERAPDX")>
    Public Class USERAPDXDocument
       Inherits BaseTypes.PS.USERAPDX.USERAPDXDocument
       Implements IGUIDataEnvironment

        Sub New()
        MyBase.New()

        ' The dispatcher is fetched once, after MyBase.New, and kept. The Dispatcher property only
        ' returns this kept value, so it stays the one obtained at construction.
        _Dispatcher = GetDispatcher()

    End Sub


    Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Every call builds a new USERAPDXView and, through it, a new USERAPDXTable for this
        ''' document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New USERAPDXView(Me)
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

    Public Class USERAPDXView
        Inherits BaseTypes.PS.USERAPDX.USERAPDXView

        ''' <summary>
        ''' Delegates to the table constructor, so a document-based view always creates its own root
        ''' table.
        ''' </summary>
        Public Sub New(ByVal document As USERAPDXDocument)
        Me.New(New USERAPDXTable(document))
    End Sub

    Public Sub New(mt As USERAPDXTable)
            MyBase.New(mt)
        End Sub


        Public Sub New(parentRow As USERAPDXRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As USERAPDXTable.USERAPDXRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The cast throws InvalidCastException for any inner row other than a USERAPDXRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New USERAPDXRowView(Me, CType(innerRow, USERAPDXTable.USERAPDXRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERAPDXRowView)
            End Get
        End Property


        Public Class USERAPDXTable
            Inherits BaseTypes.PS.USERAPDX.USERAPDXView.USERAPDXTable

            ''' <summary>
            ''' Empty-instance constructor that Clone passes to InitClone, avoiding the document
            ''' argument.
            ''' </summary>
            Protected Sub New()

            End Sub

            Public Sub New(ByVal document As USERAPDXDocument)
            MyBase.New(document)
        End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New USERAPDXTable())
            End Function

            ''' <summary>
            ''' Each of the four child tables is constructed with this table as parent, so every
            ''' root table gets its own set. APDFBERTable is the class from APDFBERView; DASBTable
            ''' comes from BaseTypes.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

            Dim zuid = new USERAPDXView.USERDATZUIDBERTable(Me)
            Dim enid = new USERAPDXView.USERDATAENIDBERTable(Me)
            Dim pdf = New APDFBERView.APDFBERTable(Me)
            Dim dasb = New BaseTypes.PS.USERAPDX.USERAPDXView.DASBTable(Me)

        End Sub

            ''' <summary>
            ''' Ignores both arguments and always returns a new view over this whole table; only the
            ''' child tables choose their view by the parent row's type.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New USERAPDXView(Me)

            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New USERAPDXRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType As System.Type
                Get                
                Return GetType(USERAPDXRow)
                End Get
            End Property


            Public Class USERAPDXRow
            Inherits BaseTypes.PS.USERAPDX.USERAPDXView.USERAPDXTable.USERAPDXRow


                Public Sub New(ByVal table As USERAPDXTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class USERAPDXRowView
            Inherits BaseTypes.PS.USERAPDX.USERAPDXView.USERAPDXRowView

            Public Sub New(ByVal container As USERAPDXView, ByVal innerRow As USERAPDXView.USERAPDXTable.USERAPDXRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
End Namespace
