' Defines the document and the top-level view for the "P6.RGPO" model, mirroring the structure
' used for P6.MAGE. RGPODocument supplies RGPOView as its main row container and a GUI metadata
' environment. It also hands out a dispatcher captured once at construction. RGPOView builds its
' own RGPOTable, and that table's CreateChildTables attaches nine child tables with itself as
' parent. NewRow on the view wraps each RGPORow in an RGPORowView, and the RowType properties name
' those same classes.
Option Strict On
Option Explicit On

Imports ObroFen.Data.Specialized

Namespace P6.RGPO
    <ObroFen.ComponentModel.ModelDocumentAttribute("P6.RGPO")> _
    Public Class RGPODocument
        Inherits BaseTypes.P6.RGPO.RGPODocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Filled by a field initializer, so the dispatcher is obtained once per document during
        ''' construction and returned unchanged by the Dispatcher property.
        ''' </summary>
        Dim _Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
        ''' <summary>
        ''' Supplies the GUI form of the metadata environment, built around this document.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' The main container is a new RGPOView, which in turn creates a fresh RGPOTable for this
        ''' document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New RGPOView(Me)
        End Function

        ''' <summary>
        ''' Implements the GUI data environment's dispatcher member from the value stored at
        ''' construction.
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

    Public Class RGPOView
        Inherits BaseTypes.P6.RGPO.RGPOView

        ''' <summary>
        ''' MyClass.New calls this class's own table-based constructor, giving each view created
        ''' from a document its own new RGPOTable.
        ''' </summary>
        Sub New(ByVal document As RGPODocument)
            MyClass.New(New RGPOTable(document))
        End Sub

        Sub New(ByVal mt As RGPOTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent-row constructors accept either a row view or an inner row of this same table,
        ''' each forwarded to the base with its relation.
        ''' </summary>
        Sub New(ByVal parentRow As RGPORowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As RGPOTable.RGPORow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner row in an RGPORowView; CType throws InvalidCastException if the inner row
        ''' is not an RGPORow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New RGPORowView(Me, CType(innerRow, RGPOTable.RGPORow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RGPORowView)
            End Get
        End Property

        Public Class RGPOTable
            Inherits BaseTypes.P6.RGPO.RGPOView.RGPOTable

            ''' <summary>
            ''' Protected and parameterless so Clone can create an empty table without a document
            ''' before InitClone fills it.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As RGPODocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RGPOTable())
            End Function

            ''' <summary>
            ''' Each child table is constructed with Me as its parent. The first three use
            ''' RGPOST01View, RGPOST02View and MNGIDBERView from this namespace; the other six,
            ''' including the RGKO__RGKO table, are BaseTypes classes used directly.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim rgpost01Table As New RGPOST01View.RGPOST01Table(Me)
                Dim rgpost02Table As New RGPOST02View.RGPOST02Table(Me)
                Dim mngidberTable As New MNGIDBERView.MNGIDBERTable(Me)
                Dim gebonrTable As New BaseTypes.P6.RGPO.RGPOView.GEBONRTable(Me)
                Dim gruidTable As New BaseTypes.P6.RGPO.RGPOView.GRUIDTable(Me)
                Dim magekyTable As New BaseTypes.P6.RGPO.RGPOView.MAGEKYTable(Me)
                Dim userdataenidberTable As New BaseTypes.P6.RGPO.RGPOView.USERDATAENIDBERTable(Me)
                Dim userdatzuidberTable As New BaseTypes.P6.RGPO.RGPOView.USERDATZUIDBERTable(Me)
                Dim rgko__rgkoTable As New BaseTypes.P6.RGPO.RGPOView.RGKO__RGKOTable(Me)

            End Sub

            ''' <summary>
            ''' Both arguments are ignored; every call returns a new RGPOView over this table,
            ''' whatever parent is passed.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New RGPOView(Me)
            End Function

            ''' <summary>
            ''' Creates the derived RGPORow and passes it through InitRow, so new rows match the
            ''' type RowType reports.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New RGPORow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RGPORow)
                End Get
            End Property

            Public Class RGPORow
                Inherits BaseTypes.P6.RGPO.RGPOView.RGPOTable.RGPORow

                Public Sub New(ByVal table As RGPOTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class RGPORowView
            Inherits BaseTypes.P6.RGPO.RGPOView.RGPORowView

            Public Sub New(ByVal container As RGPOView, ByVal innerRow As RGPOTable.RGPORow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
