' Binds the PS.APDF model document to GUI views, tables and rows. The document holds a dispatcher
' and a GUI metadata environment, and builds its main row container as an APDFView over a new
' APDFTable. Views turn raw table rows into row-view wrappers through NewRow.
' APDFTable.CreateChildTables builds the APDFST01 detail table, two more derived child tables and
' six child tables taken straight from the base-type library. APDFST01Table builds its own child
' table and picks a view constructor from the runtime type of the parent row.
Imports System.Windows.Threading
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen
Imports ObroFen.Data.Specialized.Interfaces

Namespace PS.APDF

''' <summary>
''' Registered under the key "PS.APDF". The class adds the GUI members to the base document.
''' </summary>
<ObroFen.ComponentModel.ModelDocumentAttribute("PS.APDF")> _
Public Class APDFDocument
    Inherits PO7DataClassLibrary.BaseTypes.PS.APDF.APDFDocument
    Implements IGUIDataEnvironment

#Region "BaseTypes"
    ''' <summary>
    ''' Filled once per instance from GetDispatcher while the constructor runs, and fixed from then
    ''' on because it is ReadOnly.
    ''' </summary>
    Private ReadOnly _Dispatcher As Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
#End Region ' BaseTypes

#Region "Constructor"

    Public Sub New()
    End Sub

#End Region ' Constructor

    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        ' The GUI metadata environment is created around this document instance.
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function ' CreateMetadataEnvironment

#Region "GUI View"

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        ' Each call gives a new APDFView, which in turn creates a new APDFTable for this document.
        Return New APDFView(Me)
    End Function

    ''' <summary>
    ''' Returns the dispatcher captured when the document was built.
    ''' </summary>
    Public ReadOnly Property Dispatcher() As Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return Me._Dispatcher
        End Get
    End Property

    ''' <summary>
    ''' Always True, so the document is treated as GUI-capable.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property


#End Region ' GUI View

End Class


''' <summary>
''' View over APDFTable. It exposes APDFRowView wrappers instead of raw APDFRow objects.
''' </summary>
Public Class APDFView
    Inherits PO7DataClassLibrary.BaseTypes.PS.APDF.APDFView

#Region "Constructor"
    Public Sub New(ByVal document As APDFDocument)
        ' Chains to the table overload with a new APDFTable, so a view built from a document never
        ' shares a table with another view.
        MyClass.New(New APDFTable(document))
    End Sub

    Public Sub New(ByVal mt As APDFTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Parent-bound overloads: one takes the wrapper row view, the other takes the raw row. Both
    ''' are passed on with the relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As APDFRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As APDFTable.APDFRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


#End Region ' Constructor

#Region "GUI View"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' The inner row must be an APDFRow, otherwise DirectCast throws InvalidCastException. The
        ' result pairs this view with that row.
        Return New APDFRowView(Me, DirectCast(innerRow, APDFTable.APDFRow))
    End Function

    ''' <summary>
    ''' Kept in step with NewRow: both name APDFRowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(APDFRowView)
        End Get
    End Property

#End Region 'GUI View

#Region "TableClass"

    Public Class APDFTable
        Inherits PO7DataClassLibrary.BaseTypes.PS.APDF.APDFView.APDFTable

#Region "Constructor"

        ''' <summary>
        ''' Parameterless and protected, so only this class and its subclasses can build an unbound
        ''' table. Clone uses it.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal document As APDFDocument)
            MyBase.new(document)
        End Sub
#End Region 'Constructor

#Region "Methods"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone fills a table that is not tied to any document, so the document
            ' constructor is skipped.
            Return MyBase.InitClone(New APDFTable())
        End Function

        Protected Overrides Sub CreateChildTables()
            ' The first three child tables use classes from this library. Each gets this table as
            ' parent.
            Dim apdfst01Table As New APDFST01View.APDFST01Table(Me)
            Dim userdataenidberTable As New APDFView.USERDATAENIDBERTable(Me)
            Dim userdatzuidberTable As New APDFView.USERDATZUIDBERTable(Me)

            ' These six child tables come straight from the base-type library, with no derived
            ' wrapper in this file. They take this table as parent in the same way.
            Dim APDF_APDX_CONTEXT As New PO7DataClassLibrary.BaseTypes.PS.APDF.APDFView.APDXCONTEXTTable(Me)
            Dim APDF_BASE_CONTEXT As New PO7DataClassLibrary.BaseTypes.PS.APDF.APDFView.BASECONTEXTTable(Me)
            Dim APDF_CORE_FUNCTION As New PO7DataClassLibrary.BaseTypes.PS.APDF.APDFView.COREFUNCTIONTable(Me)
            Dim APDF_ICON As New PO7DataClassLibrary.BaseTypes.PS.APDF.APDFView.ICONTable(Me)
            Dim APDF_LISTPKEY As New PO7DataClassLibrary.BaseTypes.PS.APDF.APDFView.LISTPKEYTable(Me)
            Dim APDF_QERY As New PO7DataClassLibrary.BaseTypes.PS.APDF.APDFView.QERYTable(Me)
        End Sub

        ''' <summary>
        ''' Both arguments are ignored. The view always spans this whole table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New APDFView(Me)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The new row is bound to this table and then passed through InitRow.
            Return MyBase.InitRow(New APDFRow(Me))
        End Function

        ''' <summary>
        ''' Must match the row class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(APDFRow)
            End Get
        End Property
#End Region 'Methods

#Region "RowClass"
        Public Class APDFRow
            Inherits PO7DataClassLibrary.BaseTypes.PS.APDF.APDFView.APDFTable.APDFRow
#Region "Constructor"
            Public Sub New(ByVal table As APDFTable)
                MyBase.new(table)
            End Sub
#End Region 'Constructor
        End Class
#End Region 'Rowclass

    End Class
#End Region 'TableClass

#Region "RowView"

    'wichtig: nicht von RowView ableiten
    Public Class APDFRowView
        Inherits PO7DataClassLibrary.BaseTypes.PS.APDF.APDFView.APDFRowView

#Region "Constructor"

        ''' <summary>
        ''' Receives the view and the raw row that APDFView.NewRow pairs up.
        ''' </summary>
        Public Sub New(ByVal container As APDFView, ByVal innerRow As APDFView.APDFTable.APDFRow)
            MyBase.New(container, innerRow)
        End Sub

#End Region ' Constructor

    End Class

#End Region ' RowView

End Class

''' <summary>
''' View over the APDFST01 detail table. It is opened on the whole table or below a parent row
''' through a relation.
''' </summary>
Public Class APDFST01View
    Inherits PO7DataClassLibrary.BaseTypes.PS.APDF.APDFST01View

#Region "Constructor"

    ''' <summary>
    ''' Create a new DataView on the specified table.
    ''' </summary>
    ''' <param name="mt"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal mt As APDFST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Create a new DataView on the table related to the specified parentRow.
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As APDFView.APDFRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Create a new DataView on the table related to the specified parentRow.
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As APDFView.APDFTable.APDFRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Create a new DataView on the table related to the specified parentRow.
    ''' </summary>
    ''' <param name="parentRow"></param>
    ''' <param name="relation"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parentRow As APDFST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a raw APDFST01Row act as parent, so a relation can lead from APDFST01 rows to rows of
    ''' the same table.
    ''' </summary>
    Public Sub New(ByVal parentRow As APDFST01View.APDFST01Table.APDFST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region ' Constructor

#Region "GUI View"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' An inner row of any type other than APDFST01Row throws InvalidCastException.
        Return New APDFST01RowView(Me, DirectCast(innerRow, APDFST01Table.APDFST01Row))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(APDFST01RowView)
        End Get
    End Property

#End Region 'GUI View

#Region "TableClass"

    Public Class APDFST01Table
        Inherits PO7DataClassLibrary.BaseTypes.PS.APDF.APDFST01View.APDFST01Table
#Region "Constructor"

        ''' <summary>
        ''' Empty constructor used by Clone.
        ''' </summary>
        Protected Sub New()
        End Sub

        ''' <summary>
        ''' The parent is the main APDFTable, whose CreateChildTables creates this table.
        ''' </summary>
        Public Sub New(ByVal parentTable As APDFView.APDFTable)
            MyBase.new(parentTable)
        End Sub
#End Region 'Constructor

#Region "Methods"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New APDFST01Table())
        End Function

        ''' <summary>
        ''' This detail table has one child table of its own, taken straight from the base-type
        ''' library with this table as parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim lfldPKey As New PO7DataClassLibrary.BaseTypes.PS.APDF.APDFST01View.LFLDPKEYTable(Me)
        End Sub

        ''' <summary>
        ''' Nothing as parent gives a view over the whole table. An APDFView.APDFRowView parent, for
        ''' example, leads to the row-view overload together with the given relation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New APDFST01View(Me)
            End If

            If TypeOf parentRow Is APDFView.APDFRowView Then
                Return New APDFST01View(CType(parentRow, APDFView.APDFRowView), parentRelation)
            End If
            If TypeOf parentRow Is APDFView.APDFTable.APDFRow Then
                Return New APDFST01View(CType(parentRow, APDFView.APDFTable.APDFRow), parentRelation)
            End If

            ' Parents from this same table lead to the overloads used for relations from APDFST01
            ' rows to APDFST01 rows.
            If TypeOf parentRow Is APDFST01RowView Then
                Return New APDFST01View(CType(parentRow, APDFST01RowView), parentRelation)
            End If
            If TypeOf parentRow Is APDFST01Table.APDFST01Row Then
                Return New APDFST01View(CType(parentRow, APDFST01Table.APDFST01Row), parentRelation)
            End If

            ' Parent types not matched above are passed to the base implementation unchanged.
            Return MyBase.CreateView(parentRelation, parentRow)

        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Built against this table and passed through InitRow before it is returned.
            Return MyBase.InitRow(New APDFST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(APDFST01Row)
            End Get
        End Property
#End Region 'Methods

#Region "RowClass"
        Public Class APDFST01Row
            Inherits PO7DataClassLibrary.BaseTypes.PS.APDF.APDFST01View.APDFST01Table.APDFST01Row
#Region "Constructor"
            Public Sub New(ByVal table As APDFST01Table)
                MyBase.new(table)
            End Sub
#End Region 'Constructor

        End Class
#End Region 'Rowclass
    End Class
#End Region 'TableClass

#Region "RowView"

    Public Class APDFST01RowView
        Inherits PO7DataClassLibrary.BaseTypes.PS.APDF.APDFST01View.APDFST01RowView

#Region "Constructor"

        Public Sub New(ByVal container As APDFST01View, ByVal innerRow As APDFST01View.APDFST01Table.APDFST01Row)
            ' The container and the inner row come from APDFST01View.NewRow.
            MyBase.New(container, innerRow)
        End Sub

#End Region ' Constructor

    End Class

#End Region ' RowView

End Class

End Namespace
