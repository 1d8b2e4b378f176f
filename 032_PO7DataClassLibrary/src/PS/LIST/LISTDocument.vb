' Top-level document for the PS.LIST model, registered under the key "PS.LIST" by
' ModelDocumentAttribute, together with its typed main view, table, row and row view. The document
' takes its dispatcher from ModelDocument when it is constructed and exposes it through
' IGUIDataEnvironment. It hands the framework a LISTView as its main row container, and that view
' creates a new LISTTable bound to the document. The table builds six child tables under itself.
' Each LISTRowView creates a row color table helper on first use and disposes it with the row
' view.
Namespace PS.LIST

<ObroFen.ComponentModel.ModelDocumentAttribute("PS.LIST")>
Public Class LISTDocument
    Inherits BaseTypes.PS.LIST.LISTDocument
    'Fisso qui per avere l istanza tipizzata
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment


    Public Sub New()
        ' Stores the dispatcher returned by ModelDocument.GetDispatcher in the backing field of
        ' the read-only Dispatcher property; it is captured once, when the document is created.
        _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        ' The metadata environment is a GUIMetadataEnvironment that receives this document.
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' Every call creates a new LISTView, and through the constructor below a new LISTTable,
        ' for this document.
        Return New LISTView(Me)
    End Function

    ''' <summary>
    ''' Auto-implemented read-only property; its only assignment in this file is in the constructor
    ''' above.
    ''' </summary>
    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

End Class

Public Class LISTView
    Inherits BaseTypes.PS.LIST.LISTView

    ''' <summary>
    ''' Chains to the table constructor after building a new LISTTable bound to the document.
    ''' </summary>
    Public Sub New(document As LISTDocument)
        Me.New(New LISTView.LISTTable(document))
    End Sub

    Public Sub New(mt As LISTTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As LISTRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As LISTTable.LISTRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' innerRow must be a LISTRow, otherwise DirectCast throws InvalidCastException;
    ''' LISTTable.NewRow builds rows of that type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New LISTView.LISTRowView(Me, DirectCast(innerRow, LISTView.LISTTable.LISTRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(LISTView.LISTRowView)
        End Get
    End Property

    Public Class LISTTable
        Inherits BaseTypes.PS.LIST.LISTView.LISTTable


        ''' <summary>
        ''' Protected and empty so Clone can create an unattached instance.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(document As LISTDocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Passing a new LISTTable to InitClone keeps the clone's type LISTTable.
            Return InitClone(New LISTView.LISTTable())
        End Function

        ''' <summary>
        ''' Each child table gets this table as its parent: two typed LISTST tables, two typed
        ''' USERDAT tables nested in LISTView, and the CONTEXT and QUICKVIEW tables taken directly
        ''' from the base types.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim listst02Table As New LISTST02View.LISTST02Table(Me)
            Dim listst01Table As New LISTST01View.LISTST01Table(Me)

            Dim userdatzuidberTable As New LISTView.USERDATZUIDBERTable(Me)
            Dim userdataenidberTable As New LISTView.USERDATAENIDBERTable(Me)

            Dim dContext = New BaseTypes.PS.LIST.LISTView.CONTEXTTable(Me)
            Dim dQuickview = New BaseTypes.PS.LIST.LISTView.QUICKVIEWTable(Me)
        End Sub

        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Both arguments are ignored; the result is always an unparented LISTView over this
            ' table.
            Return New LISTView(Me)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New LISTView.LISTTable.LISTRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LISTView.LISTTable.LISTRow)
            End Get
        End Property

        Public Class LISTRow
            Inherits BaseTypes.PS.LIST.LISTView.LISTTable.LISTRow

            Public Sub New(ByVal table As LISTTable)
                MyBase.New(table)
            End Sub

        End Class
    End Class


    Public Class LISTRowView
        Inherits BaseTypes.PS.LIST.LISTView.LISTRowView


        ''' <summary>
        ''' Created on first access to ROWCOLORDEFTable, then reused by later reads until Dispose
        ''' clears it.
        ''' </summary>
        Private _rowColorhelper As ColorDefHelper 'GridHelper per ROWCOLORDEF
        Public ReadOnly Property ROWCOLORDEFTable As ObroFen.Data.ModelTable
            Get
                ' Lazy creation: the helper, keyed "LIST_ROWCOLORDEF", is built only when the
                ' table is first requested.
                If Me._rowColorhelper Is Nothing Then
                    Me._rowColorhelper = New ColorDefHelper(Me, "LIST_ROWCOLORDEF")
                End If
                Return Me._rowColorhelper.GetTable
            End Get
        End Property
        Protected Overrides Sub Dispose(disposing As Boolean)
            ' The base class is disposed first and the helper after it; setting the field to
            ' Nothing makes a repeated Dispose skip the helper.
            MyBase.Dispose(disposing)
            If Me._rowColorhelper IsNot Nothing Then
                Me._rowColorhelper.Dispose()
                Me._rowColorhelper = Nothing
            End If
        End Sub

        Public Sub New(ByVal container As LISTView, ByVal innerRow As LISTView.LISTTable.LISTRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class


End Class


End Namespace
