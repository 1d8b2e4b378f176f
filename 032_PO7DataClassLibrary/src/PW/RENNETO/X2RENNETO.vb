' Provides the GUI layer for the P5RENNETO record: a document that captures a WPF Dispatcher at
' construction, a main view and root table for P5RENNETO, and a child view and table for BV_AUFT.
' Creating the document's main container builds a new P5RENNETOView, whose constructor builds a
' new P5RENNETOTable tied to the document. That table's CreateChildTables builds nineteen child
' tables with itself as parent, and one of them, BV_AUFTTable, builds four tables of its own.
' Views wrap raw table rows into row-view types through NewRow, while tables create raw rows
' through InitRow. Child tables pick a view constructor by the runtime type of the parent row,
' whereas the root table always returns a root view.
Imports System.Windows.Threading

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.Data.Motor
Imports ObroFen.ComponentModel


Namespace PW.RENNETO
  ''' <summary>
  ''' GUI document for the P5RENNETO record. It exposes the dispatcher that IGUIDataEnvironment
  ''' requires and a GUI metadata environment.
  ''' </summary>
  <ModelDocument("PW.RENNETO")>
  Public Class P5RENNETODocument
    Inherits PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETODocument
    Implements IGUIDataEnvironment

    Private _Dispatcher As Dispatcher

    Public Sub New()
      ' Taken once, here. No other line in the class assigns the field, so the Dispatcher property
      ' returns this same object for the whole life of the document.
      _Dispatcher = ModelDocument.GetDispatcher()
    End Sub

    ''' <summary>
    ''' Each call creates a new GUIMetadataEnvironment that receives this document as its argument.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
      Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' Builds a new P5RENNETOTable and a new view over it on every call. The main container is never
    ''' reused between calls.
    ''' </summary>
    Protected Overloads Overrides Function CreateMainRowContainer() As ModelRowContainer
      Return New P5RENNETOView(Me)
    End Function

    ''' <summary>
    ''' Implements IGUIDataEnvironment.Dispatcher by returning the field set in the constructor.
    ''' Nothing is looked up again on read.
    ''' </summary>
    Public ReadOnly Property Dispatcher As Dispatcher _
    Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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

  ''' <summary>
  ''' Main view of the document. Its rows are P5RENNETORowView wrappers around P5RENNETORow.
  ''' </summary>
  Public Class P5RENNETOView
    Inherits PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView

    ''' <summary>
    ''' Creates the root table for the document, so each view built this way owns its own
    ''' P5RENNETOTable.
    ''' </summary>
    Public Sub New(document As P5RENNETODocument)
      Me.New(New P5RENNETOTable(document))
    End Sub
    Public Sub New(mt As P5RENNETOTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Parent constructors accept a P5RENNETO record either as a row view or as a raw table row.
    ''' </summary>
    Public Sub New(parentRow As P5RENNETORowView, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As P5RENNETOTable.P5RENNETORow, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' CType throws InvalidCastException when innerRow is not a P5RENNETORow.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New P5RENNETORowView(Me, CType(innerRow, P5RENNETOTable.P5RENNETORow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type P5RENNETORowView, whereas P5RENNETOTable.RowType reports the raw
    ''' P5RENNETORow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(P5RENNETORowView)
      End Get
    End Property

    '*******************************************************************************************************
    '*******************************************************************************************************
    Public Class P5RENNETOTable
      Inherits PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.P5RENNETOTable

      ''' <summary>
      ''' Used by Clone to create an empty copy that is not built from a document.
      ''' </summary>
      Protected Sub New()
      End Sub

      ''' <summary>
      ''' Binds the table to the document passed in. P5RENNETOView(document) supplies it when the
      ''' main container is created.
      ''' </summary>
      Public Sub New(document As P5RENNETODocument)
        MyBase.New(document)
      End Sub

      ''' <summary>
      ''' Only Expressions and ExtendedProperties are copied into the new table, which is made with
      ''' the parameterless constructor and so gets no document.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim MyClone As New P5RENNETOTable()
        Expressions.CopyTo(MyClone.Expressions)
        ExtendedProperties.CopyTo(MyClone.ExtendedProperties)
        Return MyClone
      End Function

      ''' <summary>
      ''' Builds each child table with this table as its parent, nineteen in all. Four of them
      ''' (BV_AUFT, BV_BETRAEGE, FEGRU and VIELZWIDBER) are named without the base-library prefix,
      ''' such as BV_AUFTView below. The other fifteen are base-library tables used as they are.
      ''' </summary>
      Protected Overloads Overrides Sub CreateChildTables()
        Dim AKTETable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.RT_AKTETable
        AKTETable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.RT_AKTETable(Me)
        Dim AUFTTable As BV_AUFTView.BV_AUFTTable
        ' BV_AUFTTable is the child table defined in this file. Its constructor is the one that
        ' takes a P5RENNETOTable, and its own CreateChildTables adds four more tables beneath it.
        AUFTTable = New BV_AUFTView.BV_AUFTTable(Me)
        Dim BETRAEGETable As BV_BETRAEGEView.BV_BETRAEGETable
        BETRAEGETable = New BV_BETRAEGEView.BV_BETRAEGETable(Me)
        Dim FEGRUTable As FEGRUView.FEGRUTable
        FEGRUTable = New FEGRUView.FEGRUTable(Me)
        Dim VIELZWIDBERTable As VIELZWIDBERView.VIELZWIDBERTable
        VIELZWIDBERTable = New VIELZWIDBERView.VIELZWIDBERTable(Me)
        Dim BUTYPTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.BUTYPTable
        BUTYPTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.BUTYPTable(Me)
        Dim GEBONRTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.GEBONRTable
        GEBONRTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.GEBONRTable(Me)
        Dim ABRCDTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.ABRCDTable
        ABRCDTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.ABRCDTable(Me)
        Dim BEAIDTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.BEAIDTable
        BEAIDTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.BEAIDTable(Me)
        Dim BEZDATSEGTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.BEZDATSEGTable
        BEZDATSEGTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.BEZDATSEGTable(Me)
        Dim KOSTENSTELLETable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.KOSTENSTELLETable
        KOSTENSTELLETable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.KOSTENSTELLETable(Me)
        Dim UZTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.UZTable
        UZTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.UZTable(Me)
        Dim ADRSTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.ADRSTable
        ADRSTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.ADRSTable(Me)
        Dim FOERDERAKTETable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.FOERDERAKTETable
        FOERDERAKTETable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.FOERDERAKTETable(Me)
        Dim ZHLARTTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.ZHLARTTable
        ZHLARTTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.ZHLARTTable(Me)
        Dim ZHLVERANLUIDTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.ZHLVERANLUIDTable
        ZHLVERANLUIDTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.ZHLVERANLUIDTable(Me)
        Dim WBELASTETUIDTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.WBELASTETUIDTable
        WBELASTETUIDTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.WBELASTETUIDTable(Me)
        Dim WBELASTENUIDTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.WBELASTENUIDTable
        WBELASTENUIDTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.WBELASTENUIDTable(Me)
        Dim WBELSTSLTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.WBELSTSLTable
        WBELSTSLTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.WBELSTSLTable(Me)
      End Sub


      ''' <summary>
      ''' Ignores both parentRelation and parentRow and always returns a new root view over this
      ''' table. Unlike the child tables, it does not dispatch on the parent row's type.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New P5RENNETOView(Me)
      End Function

      ''' <summary>
      ''' Rows pass through InitRow before they are returned. Constructing P5RENNETORow directly skips
      ''' that call.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New P5RENNETORow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(P5RENNETORow)
        End Get
      End Property

      Public Class P5RENNETORow
        Inherits PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.P5RENNETOTable.P5RENNETORow

        Public Sub New(table As P5RENNETOTable)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    '*******************************************************************************************************
    '*******************************************************************************************************
    Public Class P5RENNETORowView
      Inherits PO7DataClassLibrary.BaseTypes.PW.RENNETO.P5RENNETOView.P5RENNETORowView

      ''' <summary>
      ''' Wraps one P5RENNETORow for the view given as container. P5RENNETOView.NewRow creates these
      ''' from the table's raw rows.
      ''' </summary>
      Public Sub New(container As P5RENNETOView, innerRow As P5RENNETOTable.P5RENNETORow)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

  '*******************************************************************************************************
  '*******************************************************************************************************
  '*******************************************************************************************************
  '*******************************************************************************************************
  Public Class BV_AUFTView
    Inherits PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView
    ''' <summary>
    ''' GUI view over the BV_AUFT table beneath a P5RENNETO record. This constructor gives a view over
    ''' every row, with no parent filter.
    ''' </summary>
    Public Sub New(mt As BV_AUFTTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent may be a P5RENNETO record or a BV_AUFT record, each as a row view or as a raw row.
    ''' CreateView selects the constructor by runtime type.
    ''' </summary>
    Public Sub New(parentRow As P5RENNETOView.P5RENNETORowView, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As P5RENNETOView.P5RENNETOTable.P5RENNETORow, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As BV_AUFTRowView, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As BV_AUFTTable.BV_AUFTRow, relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Wraps the raw row in a BV_AUFTRowView. A row of any other type makes CType raise
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New BV_AUFTRowView(Me, CType(innerRow, BV_AUFTTable.BV_AUFTRow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type BV_AUFTRowView. BV_AUFTTable.RowType reports the raw BV_AUFTRow
    ''' instead.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BV_AUFTRowView)
      End Get
    End Property

    '*******************************************************************************************************
    '*******************************************************************************************************
    Public Class BV_AUFTTable
      Inherits PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTTable
      ''' <summary>
      ''' Used by Clone to make a copy without a parent table.
      ''' </summary>
      Protected Sub New()

      End Sub

      ''' <summary>
      ''' P5RENNETOTable.CreateChildTables calls this constructor and passes itself as parentTable.
      ''' </summary>
      Public Sub New(parentTable As P5RENNETOView.P5RENNETOTable)
        MyBase.New(parentTable)
      End Sub
      ''' <summary>
      ''' From this method the clone receives only this table's Expressions and ExtendedProperties.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim newTable As New BV_AUFTTable()
        Expressions.CopyTo(newTable.Expressions)
        ExtendedProperties.CopyTo(newTable.ExtendedProperties)
        Return newTable
      End Function

      ''' <summary>
      ''' Creates the four tables that sit beneath BV_AUFT, each with this table as parent. All four
      ''' are base-library types.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim AUFTBETRAGBERTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable

        AUFTBETRAGBERTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTBETRAGBERTable(Me)
        Dim AUFTKENNZBERTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable

        AUFTKENNZBERTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTKENNZBERTable(Me)
        Dim AUFTPERSONBERTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable

        AUFTPERSONBERTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTPERSONBERTable(Me)
        Dim AUFTUSTBERTable As PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable

        AUFTUSTBERTable = New PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.AUFTUSTBERTable(Me)
      End Sub


      ''' <summary>
      ''' Picks the view constructor by parentRow's runtime type. Nothing gives a view over this
      ''' table. A P5RENNETO or BV_AUFT row or row view gets the matching parent constructor with
      ''' parentRelation. Any other type goes to MyBase.CreateView. For example, a P5RENNETORowView
      ''' matches the first TypeOf test and yields New BV_AUFTView(thatRowView, parentRelation).
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim modelView As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          modelView = New BV_AUFTView(Me)
        ElseIf TypeOf parentRow Is P5RENNETOView.P5RENNETORowView Then
          modelView = New BV_AUFTView(CType(parentRow, P5RENNETOView.P5RENNETORowView), parentRelation)
        ElseIf TypeOf parentRow Is P5RENNETOView.P5RENNETOTable.P5RENNETORow Then
          modelView = New BV_AUFTView(CType(parentRow, P5RENNETOView.P5RENNETOTable.P5RENNETORow), parentRelation)
        ElseIf TypeOf parentRow Is BV_AUFTView.BV_AUFTRowView Then
          modelView = New BV_AUFTView(CType(parentRow, BV_AUFTView.BV_AUFTRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_AUFTView.BV_AUFTTable.BV_AUFTRow Then
          modelView = New BV_AUFTView(CType(parentRow, BV_AUFTView.BV_AUFTTable.BV_AUFTRow), parentRelation)
        Else
          modelView = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return modelView
      End Function

      ''' <summary>
      ''' As with the root table, a new row is returned only after InitRow has processed it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_AUFTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_AUFTRow)
        End Get
      End Property


      Public Class BV_AUFTRow
        Inherits PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTTable.BV_AUFTRow
        Public Sub New(table As BV_AUFTTable)
          MyBase.New(table)

        End Sub

      End Class
    End Class

    '*******************************************************************************************************
    '*******************************************************************************************************
    Public Class BV_AUFTRowView
      Inherits PO7DataClassLibrary.BaseTypes.PW.RENNETO.BV_AUFTView.BV_AUFTRowView
      ''' <summary>
      ''' Wraps one BV_AUFTRow for the given view. BV_AUFTView.NewRow creates these from the table's
      ''' raw rows.
      ''' </summary>
      Public Sub New(container As BV_AUFTView, innerRow As BV_AUFTTable.BV_AUFTRow)
        MyBase.New(container, innerRow)

      End Sub

    End Class
  End Class


End Namespace
