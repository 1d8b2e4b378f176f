Imports ObroFen.Data

Namespace PO.XDOC

    ''' <summary>
    ''' The attribute names this document "PO.XDOC" for the model library. Renaming the class leaves
    ''' that name unchanged.
    ''' </summary>
    <ObroFen.ComponentModel.ModelDocumentAttribute("PO.XDOC")>
    Public Class XDOCDocument
        Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCDocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Evaluated once, when the document is constructed. Dispatcher returns this same instance
        ''' for the whole life of the document.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()

        #Region "ComponentModel"
        ''' <summary>
        ''' The metadata environment is the GUI variant, built around this document.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' The main row container is a root XDOCView over a fresh XDOCTable for this document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New XDOCView(Me)
        End Function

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
        #End Region

    End Class

    Public Class XDOCView
        Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCView

        ''' <summary>
        ''' Each call creates a new XDOCTable for the document, so two views built this way do not
        ''' share a table.
        ''' </summary>
        Public Sub New(ByVal document As Global.PO7DataClassLibrary.PO.XDOC.XDOCDocument)
            Me.New(New XDOCView.XDOCTable(document))
        End Sub

        ''' <summary>
        ''' Root view over an existing table. XDOCTable.CreateView uses this constructor.
        ''' </summary>
        Public Sub New(ByVal mt As XDOCView.XDOCTable)
            MyBase.New(mt)
        End Sub

        #Region "ComponentModel"
        ''' <summary>
        ''' Initializes a new instance of the <see cref="XDOCView"></see> instance for a detail table that is embedded into
        ''' a <see cref="XDOCRowView"></see> row.
        ''' </summary>
        ''' <param name="parentRow">Parent XDOCRowView row</param>
        ''' <param name="relation">Relation between parent and detail rows</param>
        Public Sub New(ByVal parentRow As XDOCView.XDOCRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As XDOCView.XDOCTable.XDOCRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Returns True if the view has a GUI interface, False otherwise.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Creates a new row-level object instance when data binding takes place
        ''' </summary>
        ''' <param name="innerRow">ModelRow instance that represents the row data values</param>
        ''' <returns>An object reference to the instance created</returns>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' innerRow must be an XDOCRow. Any other row type makes CType throw
            ' InvalidCastException.
            Return New XDOCRowView(Me, CType(innerRow, XDOCTable.XDOCRow))
        End Function

        ''' <summary>
        ''' Returns the type of row-level object instance that this view handles
        ''' </summary>
        ''' <value>Type object for GUI handling of row data values</value>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(XDOCView.XDOCRowView)
            End Get
        End Property
        #End Region

        Public Class XDOCTable
            Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCView.XDOCTable

            #Region "Construction"
            ''' <summary>
            ''' Table without a document. Only Clone uses it, and InitClone fills in the structure.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As PO7DataClassLibrary.PO.XDOC.XDOCDocument)
                MyBase.New(document)
            End Sub
            #End Region


            #Region "Methods that are overridden by the ComponentModel"
            ''' <summary>
            ''' Clones the structure of the table
            ''' </summary>
            ''' <returns>The type cast result of a Clone call to this method</returns>
            Public Overrides Function Clone() As ModelTable
                ' Creating the derived type keeps these overrides on the cloned structure.
                Return Me.InitClone(New XDOCView.XDOCTable())
            End Function

            ''' <summary>
            ''' Collects all child tables for a particular detail table. Is used in the scope of a Clone call.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                'Attach child tables to this detail table, if any
                Dim childTable_XDOCST03 As New XDOCST03View.XDOCST03Table(Me)
                ' Every child table here receives Me as its parent table. The constructor call
                ' does the attaching, as the FEGRUBERTable and STARTPARAMBERTable constructors
                ' pass it to MyBase.New.
                Dim childTable_XDOCST05 As New XDOCST05View.XDOCST05Table(Me)
                Dim childTable_XDOCST01 As New XDOCST01View.XDOCST01Table(Me)
                Dim childTable_XDOCST02 As New XDOCST02View.XDOCST02Table(Me)
                Dim childTable_XDOCST04 As New XDOCST04View.XDOCST04Table(Me)
                ' These two tables come from the model library's specialized namespace, not from
                ' this document's namespace.
                Dim childTable_USERDATZUIDBER As New XDOCView.USERDATZUIDBERTable(Me)
                Dim childTable_USERDATAENIDBER As New XDOCView.USERDATAENIDBERTable(Me)
                Dim childTable_STATE As New XDOCView.STATETable(Me)
                Dim childTable_CATEGORY As New XDOCView.CATEGORYTable(Me)
                Dim childTable_SCOPE As New XDOCView.SCOPETable(Me)
                Dim childTable_DATASOURCE As New XDOCView.DATASOURCETable(Me)
                ' FEGRUBERTable and STARTPARAMBERTable accept only an XDOCTable as parent, so this
                ' is where they get attached.
                Dim childTable_FEGRUBER As New FEGRUBERView.FEGRUBERTable(Me)
                Dim childTable_PASSAGES As New XDOCView.PASSAGESTable(Me)
                Dim childTable_S564PKEY As New XDOCView.S564PKEYTable(Me)
                Dim childTable_DOCTYPE As New XDOCView.DOCTYPETable(Me)
                Dim childTable_STORAGE As New XDOCView.STORAGETable(Me)
                Dim childTable_LAN As New XDOCView.LANTable(Me)
                Dim childTable_STARTPARAMBER As New STARTPARAMBERView.STARTPARAMBERTable(Me)
                Dim childTable_ORIGIN As New XDOCView.ORIGINTable(Me)
                Dim childTable_STATEUSER As New XDOCView.STATEUSERTable(Me)
                Dim childTable_PATTERNPKEY As New XDOCView.PATTERNPKEYTable(Me)
                Dim childTable_LAND As New XDOCView.LANDTable(Me)
                Dim childTable_RELA_RELA As New _RELA_RELAView._RELA_RELATable(Me)
                Dim childTable_PAIN_PAIN As New _PAIN_PAINView._PAIN_PAINTable(Me)
            End Sub

            ''' <summary>
            ''' Creates a new view instance for the first master table in a document data source.
            ''' </summary>
            ''' <param name="parentRelation">Relation where the table is a child role</param>
            ''' <param name="parentRow">Parent row of the relation</param>
            ''' <returns>An object reference to a ComponentModel view instance</returns>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' Always a root view: both arguments are ignored, whereas the detail tables
                ' dispatch on parentRow.
                Return New XDOCView(Me)
            End Function

            ''' <summary>
            ''' Creates and initializes a new row for this table
            ''' </summary>
            ''' <returns>A reference to a ModelRowBase object</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is bound to this table before InitRow prepares it.
                Return InitRow(New XDOCTable.XDOCRow(Me))
            End Function

            ''' <summary>
            ''' Defines a reference to the row-level type for this table
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Must match the type that NewRow creates.
                    Return GetType(XDOCTable.XDOCRow)
                End Get
            End Property

            #End Region

            Public Class XDOCRow
                Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCView.XDOCTable.XDOCRow

                #Region "Construction"
                Public Sub New(ByVal table As XDOCTable)
                    MyBase.New(table)
                End Sub
                #End Region

            End Class
        End Class

        ''' <summary>
        ''' Wrapper that XDOCView.NewRow creates for each bound XDOCRow.
        ''' </summary>
        Public Class XDOCRowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCView.XDOCRowView

            ''' <summary>
            ''' Creates any type of row-level object instance that is added to a DataView instance
            ''' </summary>
            ''' <param name="container">Parent <see cref="XDOCView"></see> view that holds the row</param>
            ''' <param name="innerRow">Row to be handled by this object instance</param>
            Public Sub New(ByVal container As XDOCView, ByVal innerRow As XDOCView.XDOCTable.XDOCRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class
End Namespace
