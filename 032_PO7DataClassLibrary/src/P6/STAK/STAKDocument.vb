' Defines the document type registered under the key "P6.STAK", with its main view, table, row and
' row-view classes. The document's main row container is a STAKView, whose constructor creates a
' new STAKTable for the document. That table builds seven child tables, DARSTBER among them, and
' passes itself to each as parent. The view wraps every STAKRow in a STAKRowView. A WPF Dispatcher
' is captured once per document, and both document and view report GUI compatibility.
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized.Interfaces
Imports System.Windows.Threading

Namespace P6.STAK
<ModelDocumentAttribute("P6.STAK")>
Public Class STAKDocument
    Inherits BaseTypes.P6.STAK.STAKDocument
    Implements IGUIDataEnvironment
    Public Sub New()
        MyBase.New

    End Sub

    ''' <summary>
    ''' Returns a newly built GUI metadata environment around this document on each call.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
        Return New STAKView(Me)
    End Function

    ''' <summary>
    ''' Fetched once, after the base constructor completes, as VB orders field initializers; the
    ''' Dispatcher property simply returns it.
    ''' </summary>
    Private _Dispatcher As Global.System.Windows.Threading.Dispatcher = GetDispatcher()

    Public ReadOnly Property Dispatcher As Global.System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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

Public Class STAKView
    Inherits BaseTypes.P6.STAK.STAKView


    ''' <summary>
    ''' Each view created from a document gets its own fresh STAKTable, not a shared one.
    ''' </summary>
    Public Sub New(document As STAKDocument)
        Me.New(New STAKTable(document))
    End Sub

    Public Sub New(mt As STAKView.STAKTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As STAKRowView, relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As STAKTable.STAKRow, relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
        ' DirectCast raises InvalidCastException for anything but a STAKRow; RowType below must
        ' report the same STAKRowView type.
        Return New STAKRowView(Me, DirectCast(innerRow, STAKTable.STAKRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(STAKRowView)
        End Get
    End Property


    Public Class STAKTable
        Inherits BaseTypes.P6.STAK.STAKView.STAKTable


        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(document As STAKDocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            ' Uses the protected parameterless constructor, because the public one requires a
            ' document.
            Return InitClone(New STAKView.STAKTable)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' Five child tables come from their own view classes and two are nested in STAKView;
            ' each receives this table as parent, and the locals are unused after construction.
            Dim FILTERBEZBER = New FILTERBEZBERView.FILTERBEZBERTable(Me)
            Dim DARSTBER = New DARSTBERView.DARSTBERTable(Me)
            Dim FILTERIDBER = New FILTERIDBERView.FILTERIDBERTable(Me)
            Dim FIXPROG1BER = New FIXPROG1BERView.FIXPROG1BERTable(Me)
            Dim FEGRU = New FEGRUView.FEGRUTable(Me)
            Dim USERDATZUIDBER = New STAKView.USERDATZUIDBERTable(Me)
            Dim USERDATAENIDBER = New STAKView.USERDATAENIDBERTable(Me)

        End Sub

        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Neither argument affects the result: the returned view always covers the whole
            ' table.
            Return New STAKView(Me)
        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New STAKRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(STAKRow)
            End Get
        End Property

        Public Class STAKRow
            Inherits BaseTypes.P6.STAK.STAKView.STAKTable.STAKRow


            Public Sub New(table As STAKTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class STAKRowView
        Inherits BaseTypes.P6.STAK.STAKView.STAKRowView

        Public Sub New(container As STAKView, innerRow As STAKTable.STAKRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
