' Defines the document and the top-level view for the "P6.MAGE" model and wires them to the
' derived child classes. MAGEDocument supplies MAGEView as its main row container and a GUI
' metadata environment. It also exposes a dispatcher obtained once when the document is
' constructed. MAGEView builds its own MAGETable, whose CreateChildTables attaches twelve child
' tables with itself as parent. Three of those child tables come from the sibling AMT files in
' this namespace, so their factory overrides take effect; the others come straight from BaseTypes.
' The view's NewRow wraps each MAGERow in a MAGERowView.
Option Strict On
Option Explicit On

Imports ObroFen.Data.Specialized

Namespace P6.MAGE
    <ObroFen.ComponentModel.ModelDocumentAttribute("P6.MAGE")> _
    Public Class MAGEDocument
        Inherits BaseTypes.P6.MAGE.MAGEDocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Set by a field initializer, so it is fetched once per document during construction and
        ''' the Dispatcher property returns that same instance afterwards.
        ''' </summary>
        Dim _Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
        ''' <summary>
        ''' Returns the GUI variant of the metadata environment, constructed with this document.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' The main container is a new MAGEView, which creates a fresh MAGETable for this document
        ''' through its document constructor.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New MAGEView(Me)
        End Function

        ''' <summary>
        ''' Implements the GUI data environment's dispatcher member by returning the value captured
        ''' when the document was built.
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

    Public Class MAGEView
        Inherits BaseTypes.P6.MAGE.MAGEView

        ''' <summary>
        ''' MyClass.New chains to this class's own table constructor, so every view created from a
        ''' document gets its own new MAGETable.
        ''' </summary>
        Sub New(ByVal document As MAGEDocument)
            MyClass.New(New MAGETable(document))
        End Sub

        Sub New(ByVal mt As MAGETable)
            MyBase.New(mt)
        End Sub

        Sub New(ByVal parentRow As MAGERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As MAGETable.MAGERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps an underlying row in a MAGERowView; the CType throws InvalidCastException if the
        ''' inner row is not a MAGERow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New MAGERowView(Me, CType(innerRow, MAGETable.MAGERow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(MAGERowView)
            End Get
        End Property

        Public Class MAGETable
            Inherits BaseTypes.P6.MAGE.MAGEView.MAGETable

            ''' <summary>
            ''' Parameterless and protected for Clone, which needs an empty table without a document
            ''' before calling InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As MAGEDocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MAGETable())
            End Function

            ''' <summary>
            ''' Each table is constructed with Me as its parent table. The first three use the
            ''' derived classes from this namespace, so their CreateView, NewRow and Clone overrides
            ''' apply; the remaining nine use the BaseTypes classes directly.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim amtbetragberTable As New AMTBETRAGBERView.AMTBETRAGBERTable(Me)
                Dim amtcodeberTable As New AMTCODEBERView.AMTCODEBERTable(Me)
                Dim amtfaktorberTable As New AMTFAKTORBERView.AMTFAKTORBERTable(Me)
                ' From here on the child tables are BaseTypes classes without overrides in this
                ' namespace.
                Dim amtidTable As New BaseTypes.P6.MAGE.MAGEView.AMTIDTable(Me)
                Dim amtquiuidTable As New BaseTypes.P6.MAGE.MAGEView.AMTQUIUIDTable(Me)
                Dim amtzhlartTable As New BaseTypes.P6.MAGE.MAGEView.AMTZHLARTTable(Me)
                Dim amtzhlfreigabeTable As New BaseTypes.P6.MAGE.MAGEView.AMTZHLFREIGABETable(Me)
                Dim amtzhluidTable As New BaseTypes.P6.MAGE.MAGEView.AMTZHLUIDTable(Me)
                Dim gepabrstufeTable As New BaseTypes.P6.MAGE.MAGEView.GEPABRSTUFETable(Me)
                Dim regabrstufeTable As New BaseTypes.P6.MAGE.MAGEView.REGABRSTUFETable(Me)
                Dim userdataenidberTable As New BaseTypes.P6.MAGE.MAGEView.USERDATAENIDBERTable(Me)
                Dim userdatzuidberTable As New BaseTypes.P6.MAGE.MAGEView.USERDATZUIDBERTable(Me)

            End Sub

            ''' <summary>
            ''' Unlike the child tables, this ignores both parentRelation and parentRow and always
            ''' returns a new MAGEView over this table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New MAGEView(Me)
            End Function

            ''' <summary>
            ''' Creates the derived MAGERow and passes it through InitRow, matching the type RowType
            ''' reports.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New MAGERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(MAGERow)
                End Get
            End Property

            Public Class MAGERow
                Inherits BaseTypes.P6.MAGE.MAGEView.MAGETable.MAGERow

                Public Sub New(ByVal table As MAGETable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class MAGERowView
            Inherits BaseTypes.P6.MAGE.MAGEView.MAGERowView

            Public Sub New(ByVal container As MAGEView, ByVal innerRow As MAGETable.MAGERow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
