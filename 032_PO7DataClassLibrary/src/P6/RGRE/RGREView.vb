' Provides the GUI-capable document for "P6.RGRE" and its top-level view, table, row and row view.
' RGREDocument creates an RGREView as its main row container. That view builds its own RGRETable
' from the document. RGRETable.CreateChildTables then builds eight child tables with the RGRETable
' as their parent, among them the BV_ANWEISUNGENBER and BV_POSZUBER tables. The document stores a
' dispatcher obtained from ModelDocument.GetDispatcher for IGUIDataEnvironment.
Imports System.ComponentModel

Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Interfaces

Namespace P6.RGRE

    ''' <summary>
    ''' The attribute ties this class to the document key "P6.RGRE".
    ''' </summary>
    <ModelDocumentAttribute("P6.RGRE")>
    Public Class RGREDocument
        Inherits BaseTypes.P6.RGRE.RGREDocument
        Implements IGUIDataEnvironment


        ''' <summary>
        ''' Supplies a GUIMetadataEnvironment for this document instead of the base metadata
        ''' environment.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' The main container is a new RGREView, whose document constructor in turn creates a new
        ''' RGRETable for this document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer

            Return New RGREView(Me)

        End Function


        ''' <summary>
        ''' Read-only auto property; its backing field _Dispatcher is set once, in the constructor.
        ''' </summary>
        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher

        Public Sub New()
            MyBase.New()
            ' Assigned after MyBase.New has returned, so Dispatcher is Nothing during the base
            ' constructor.
            _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


    End Class

    Public Class RGREView
        Inherits BaseTypes.P6.RGRE.RGREView


        ''' <summary>
        ''' Creates a fresh RGRETable for the document and chains to the table constructor.
        ''' </summary>
        Public Sub New(ByVal document As RGREDocument)
            Me.New(New RGRETable(document))
        End Sub

        Public Sub New(ByVal mt As RGRETable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As RGRERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RGRETable.RGRERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Inner rows must be RGRERow; CType throws InvalidCastException otherwise.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New RGRERowView(Me, CType(innerRow, RGRETable.RGRERow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RGRERowView)
            End Get
        End Property


        Public Class RGRETable
            Inherits BaseTypes.P6.RGRE.RGREView.RGRETable

            ''' <summary>
            ''' Parentless constructor used only by Clone, which returns InitClone's result on the
            ''' new instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal document As RGREDocument)
                MyBase.new(document)
            End Sub


            Public Overrides Function Clone() As ModelTable

                Return Me.InitClone(New RGRETable())

            End Function

            ''' <summary>
            ''' Each child table is constructed with this table as its parent argument. The
            ''' BV_ANWEISUNGENBER and BV_POSZUBER tables build their own child tables in their own
            ''' CreateChildTables.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim l As New BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable(Me)
                Dim bv_poszuberTable As New BV_POSZUBERView.BV_POSZUBERTable(Me)
                Dim buchtypTable As New BUCHTYPTable(Me)
                Dim formbriefTable As New FORMBRIEFTable(Me)
                Dim rabtxbsTable As New RABTXBSTable(Me)
                Dim uebertrparTable As New UEBERTRPARTable(Me)
                Dim userdataenidberTable As New RGREView.USERDATAENIDBERTable(Me)
                Dim userdatzuidberTable As New RGREView.USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both arguments and always returns a view over this table, unlike the child
            ''' tables, which test the parent row type.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New RGREView(Me)
            End Function

            ''' <summary>
            ''' Rows are owned by this table and go through InitRow before being returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New RGRERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RGRERow)
                End Get
            End Property

            Public Class RGRERow
                Inherits BaseTypes.P6.RGRE.RGREView.RGRETable.RGRERow
                Public Sub New(ByVal table As RGRETable)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class RGRERowView
            Inherits BaseTypes.P6.RGRE.RGREView.RGRERowView
            Public Sub New(ByVal container As RGREView, ByVal innerRow As RGRETable.RGRERow)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class

End Namespace
