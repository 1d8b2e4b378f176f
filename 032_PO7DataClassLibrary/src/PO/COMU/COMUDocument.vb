' Root document for the PO.COMU model, marked with ModelDocumentAttribute("PO.COMU"), together
' with the COMU view, table, row and row-view classes it is built on. When created, the document
' takes a Dispatcher from ModelDocument.GetDispatcher and exposes it through IGUIDataEnvironment.
' Its main row container is a COMUView, which builds a new COMUTable for the document, and that
' table creates the child tables beneath it.
Imports System.ComponentModel
Imports ObroFen.ComponentModel
Imports ObroFen.Schemas
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports System.Windows.Threading


Namespace PO.COMU
    '# Customized Class

    <ModelDocumentAttribute("PO.COMU")>
    Public Class COMUDocument
        Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUDocument
        Implements IGUIDataEnvironment

        '# SharedContext
        Public ReadOnly Property Dispatcher As Dispatcher Implements IGUIDataEnvironment.Dispatcher

        ''' <summary>
        ''' The Dispatcher is fetched once here and stored in the read-only auto-property's backing
        ''' field _Dispatcher, so the document keeps whatever GetDispatcher returned at
        ''' construction.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me._Dispatcher = ModelDocument.GetDispatcher()
        End Sub

        '# End Customized Class
        '# Attributes come after this line

        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            ' The metadata environment is a GUIMetadataEnvironment built around this document.
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            ' Each call creates a new COMUView and, through the COMUView(document) constructor, a
            ' new COMUTable for this document.
            Return New COMUView(Me)
        End Function

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
    End Class


    Public Class COMUView
        Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUView

        Public Sub New(ByVal document As COMUDocument)
            ' Chains to the table-based constructor with a freshly built COMUTable, so a view made
            ' from a document always gets a new table.
            Me.New(New COMUTable(document))
        End Sub

        Public Sub New(ByVal mt As COMUTable)
            MyBase.New(mt)
        End Sub
        Public Sub New(ByVal parentRow As COMURowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As COMUTable.COMURow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' CType throws InvalidCastException unless innerRow is a COMUTable.COMURow.
            Return New COMURowView(Me, CType(innerRow, COMUTable.COMURow))

        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMURowView)
            End Get
        End Property

        Public Class COMUTable
            Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUView.COMUTable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As COMUDocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New COMUTable())
            End Function

            ''' <summary>
            ''' Creates eight child tables with this table as parent. The first five use shorter
            ''' type paths: the COMUST04, COMUST01 and COMUST02 tables and the two USERDAT tables
            ''' reached through COMUView. STATUSTable, SENDERTable and BASEIDTable use the full
            ''' base-namespace path, and no local is read afterwards.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim COMUST04Table As New COMUST04View.COMUST04Table(Me)
                Dim COMUST01Table As New COMUST01View.COMUST01Table(Me)
                Dim COMUST02Table As New COMUST02View.COMUST02Table(Me)
                Dim USERDATZUIDBERTable As New COMUView.USERDATZUIDBERTable(Me)
                Dim USERDATAENIDBERTable As New COMUView.USERDATAENIDBERTable(Me)
                Dim STATUSTable As New PO7DataClassLibrary.BaseTypes.PO.COMU.COMUView.STATUSTable(Me)
                Dim SENDERTable As New PO7DataClassLibrary.BaseTypes.PO.COMU.COMUView.SENDERTable(Me)
                Dim BASEIDTable As New PO7DataClassLibrary.BaseTypes.PO.COMU.COMUView.BASEIDTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both arguments and returns a view over this whole table, so views made here
            ''' are never scoped to a parent row or relation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New COMUView(Me)
            End Function

            ''' <summary>
            ''' Passes the new COMURow through InitRow before returning it; RowType below names the
            ''' same class.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New COMUTable.COMURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMUTable.COMURow)
                End Get
            End Property

            Public Class COMURow
                Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUView.COMUTable.COMURow

                Public Sub New(ByVal table As COMUTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class COMURowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMUView.COMURowView
            Public Sub New(ByVal container As COMUView, ByVal innerRow As COMUView.COMUTable.COMURow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
