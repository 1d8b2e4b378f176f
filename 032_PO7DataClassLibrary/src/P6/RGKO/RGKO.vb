' Defines the RGKO document and the view, table, row and row-view subclasses for its main table
' and three of its child tables, so that the base library's factory methods yield these derived
' types. A RGKODocument creates its main container as an RGKOView, which builds a new RGKOTable
' for that document. That table instantiates its child tables in CreateChildTables, and each child
' table's CreateView picks a view constructor from the runtime type of the parent row. Every view
' here wraps its table rows in the matching row view through NewRow and reports IsGUICompatible as
' True. RGKORowView adds a lazily built list of data-segment choices and a formatted label text.
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace P6.RGKO

''' <summary>
''' Tags the document class with the key "P6.RGKO" through ModelDocumentAttribute. On top of its
''' base, the class adds factory overrides, a dispatcher and the GUI flag.
''' </summary>
<ModelDocumentAttribute("P6.RGKO")> _
Public Class RGKODocument
    Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKODocument
    Implements IGUIDataEnvironment

    ''' <summary>
    ''' Returns a new GUIMetadataEnvironment bound to this document on each call.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' The main row container is an RGKOView built with this document's constructor, which creates
    ''' a new RGKOTable, so each call yields a separate table.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New RGKOView(Me)
    End Function

    ''' <summary>
    ''' Because this is a field initializer, GetDispatcher runs when the document is constructed.
    ''' The Dispatcher property returns this stored value rather than calling GetDispatcher again.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher = ModelDocument.GetDispatcher()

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

Public Class RGKOView
    Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView

    ''' <summary>
    ''' Creates the document's RGKOTable inline and delegates to the table constructor. The table
    ''' must be built inside the Me.New call, because Me.New has to be the first statement.
    ''' </summary>
    Public Sub New(ByVal document As RGKODocument)
        Me.New(New RGKOTable(document))
    End Sub

    Public Sub New(ByVal mt As RGKOTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Scoping under another RGKO row, given as a row view or as a plain row, is the only
    ''' parent-row form here. No constructor takes a foreign parent, since RGKOTable is built from
    ''' the document rather than from a parent table.
    ''' </summary>
    Public Sub New(ByVal parentRow As RGKORowView, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RGKOTable.RGKORow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Wraps each RGKORow in an RGKORowView bound to this view; DirectCast throws
    ''' InvalidCastException for any other row type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New RGKORowView(Me, DirectCast(innerRow, RGKOTable.RGKORow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(RGKORowView)
        End Get
    End Property

    Public Class RGKOTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.RGKOTable

        ''' <summary>
        ''' Used by Clone to obtain an empty instance of this derived type without a document.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal document As RGKODocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New RGKOTable)
        End Function

        ''' <summary>
        ''' Instantiates one child table per line, passing Me as the parent table. The method keeps
        ''' no reference of its own, because tbl is overwritten on every line. The first five types
        ''' are named without qualification. The rest come straight from the base library's RGKOView
        ''' types.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim tbl As ObroFen.Data.ModelTable
            tbl = New RGKOST01View.RGKOST01Table(Me)
            tbl = New RGKOST02View.RGKOST02Table(Me)
            tbl = New SEKTIONBERView.SEKTIONBERTable(Me)
            tbl = New UIDBEABERView.UIDBEABERTable(Me)
            tbl = New VARFLDIDBERView.VARFLDIDBERTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.ADRSAPTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.ADRSNRTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.AUFBREGSLTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.BERSLTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.BEZFAKTNRTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.BUTYPTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.CONTEXTTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.EMPFLANDSLTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.MWSTSLTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.RGTYPTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.SPRSLTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.SRECNRTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.STANDORTTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.STATUSTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.TAXKYTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.USERDATAENIDBERTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.USERDATZUIDBERTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.UZTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.VGARTTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.VORAUSZHLMWSTSLTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.ZIELLANDSLTable(Me)
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.ZTABRFRMBRTable(Me)
        End Sub

        ''' <summary>
        ''' Unlike the child tables' CreateView, this one ignores both arguments. Every request gets
        ''' a fresh view over the whole table, even when a parent relation or row is given.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New RGKOView(Me)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Creates an RGKORow owned by this table and passes it through the base InitRow before
            ' returning it; RowType below reports the same type.
            Return MyBase.InitRow(New RGKORow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RGKORow)
            End Get
        End Property

        Public Class RGKORow
            Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.RGKOTable.RGKORow

            Public Sub New(ByVal table As RGKOTable)
                MyBase.New(table)
            End Sub
        End Class

    End Class

    Public Class RGKORowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOView.RGKORowView
        ''' <summary>
        ''' Backing field for DataSegements; it stays Nothing until the first read fills it.
        ''' </summary>
        Private _DataSegements As System.Collections.ObjectModel.ObservableCollection(Of BezDatSeg)
        Public Sub New(ByVal container As RGKOView, ByVal innerRow As RGKOTable.RGKORow)
            MyBase.new(container, innerRow)
        End Sub

        ''' <summary>
        ''' Immutable pair of a key and a display text, both set once in the constructor. If Nothing
        ''' is passed, the property returns Nothing despite the String.Empty defaults.
        ''' </summary>
        Public Class BezDatSeg
            Private _pkey As String = String.Empty
            Private _bezeichnung As String = String.Empty

            Public Sub New(ByVal pkey As String, ByVal bezeichnung As String)
                _pkey = pkey
                _bezeichnung = bezeichnung
            End Sub

            Public ReadOnly Property PKEY As String
                Get
                    Return _pkey
                End Get
            End Property

            Public ReadOnly Property BEZEICHNUNG As String
                Get
                    Return _bezeichnung
                End Get
            End Property
        End Class

        Public ReadOnly Property DataSegements() As System.Collections.ObjectModel.ObservableCollection(Of BezDatSeg)
            Get
                ' Built on first access and then cached per row view, so later reads return the
                ' same collection, including any items callers have added or removed. For example,
                ' the first read creates three entries keyed "C", "W" and "-", in that order.
                If _DataSegements Is Nothing Then
                    _DataSegements = New System.Collections.ObjectModel.ObservableCollection(Of BezDatSeg)
                    _DataSegements.Add(New BezDatSeg("C", "Aktendaten"))
                    _DataSegements.Add(New BezDatSeg("W", "U.-Akten"))
                    _DataSegements.Add(New BezDatSeg("-", "kein Datensegment"))
                End If
                Return _DataSegements
            End Get
        End Property

        Public ReadOnly Property RGKO_LABELWÄHRKURS() As String
            Get
                ' Recomputed on every read from RGKO_EXTRGWÄHRSL and RGKO_OPWÄHRSL. For values "A"
                ' and "B" it gives "Umrechnungskurs A => B"; a Nothing value formats as an empty
                ' string.
                Return String.Format("Umrechnungskurs {0} => {1}", RGKO_EXTRGWÄHRSL, RGKO_OPWÄHRSL)
            End Get
        End Property

    End Class

End Class

Public Class RGKOST01View
    Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOST01View


    Public Sub New(ByVal mt As RGKOST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' A view can hang under an RGKO row, given as a row view or as a plain row, or under a row of
    ''' this same table; the relation goes to the base unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As RGKOView.RGKORowView, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RGKOView.RGKOTable.RGKORow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RGKOST01RowView, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RGKOST01Table.RGKOST01Row, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' DirectCast accepts only RGKOST01Row instances, the type RGKOST01Table.NewRow creates;
        ' any other row raises InvalidCastException.
        Return New RGKOST01RowView(Me, DirectCast(innerRow, RGKOST01Table.RGKOST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(RGKOST01RowView)
        End Get
    End Property

    Public Class RGKOST01Table
        Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOST01View.RGKOST01Table

        Protected Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Ties this table to the RGKO main table; RGKOTable.CreateChildTables calls this
        ''' constructor with itself as the parent.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGKOView.RGKOTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New RGKOST01Table)
        End Function

        ''' <summary>
        ''' RGKOST01 has one child table of its own, built from the base library's IDTable type with
        ''' this table as its parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim tbl As ObroFen.Data.ModelTable
            tbl = New PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOST01View.IDTable(Me)
        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' A null parent row yields a view over the whole table. Otherwise the chain tests RGKO
            ' row views, RGKO rows and then rows of this table, and the first match decides the
            ' constructor. For example, an RGKORowView parent gives a view scoped by
            ' parentRelation under that RGKO record. Unknown row types go to the base CreateView.
            If parentRow Is Nothing Then
                Return New RGKOST01View(Me)
            ElseIf TypeOf parentRow Is RGKOView.RGKORowView Then
                Return New RGKOST01View(DirectCast(parentRow, RGKOView.RGKORowView), parentRelation)
            ElseIf TypeOf parentRow Is RGKOView.RGKOTable.RGKORow Then
                Return New RGKOST01View(DirectCast(parentRow, RGKOView.RGKOTable.RGKORow), parentRelation)
            ElseIf TypeOf parentRow Is RGKOST01RowView Then
                Return New RGKOST01View(DirectCast(parentRow, RGKOST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is RGKOST01Table.RGKOST01Row Then
                Return New RGKOST01View(DirectCast(parentRow, RGKOST01Table.RGKOST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Creates an RGKOST01Row for this table and runs it through InitRow. RowType reports
            ' the same type, so the two must change together.
            Return MyBase.InitRow(New RGKOST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RGKOST01Row)
            End Get
        End Property

        Public Class RGKOST01Row
            Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOST01View.RGKOST01Table.RGKOST01Row

            Public Sub New(ByVal table As RGKOST01Table)
                MyBase.New(table)
            End Sub
        End Class

    End Class

    Public Class RGKOST01RowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOST01View.RGKOST01RowView
        Public Sub New(ByVal container As RGKOST01View, ByVal innerRow As RGKOST01Table.RGKOST01Row)
            MyBase.new(container, innerRow)
        End Sub

    End Class

End Class

Public Class RGKOST02View
    Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOST02View


    Public Sub New(ByVal mt As RGKOST02Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Same parent forms as RGKOST01View: an RGKO row view or row, or a row of this same table.
    ''' </summary>
    Public Sub New(ByVal parentRow As RGKOView.RGKORowView, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RGKOView.RGKOTable.RGKORow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RGKOST02RowView, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RGKOST02Table.RGKOST02Row, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Casts to RGKOST02Row; any other inner row type raises InvalidCastException.
        Return New RGKOST02RowView(Me, DirectCast(innerRow, RGKOST02Table.RGKOST02Row))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(RGKOST02RowView)
        End Get
    End Property

    Public Class RGKOST02Table
        Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOST02View.RGKOST02Table

        Protected Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Child of the RGKO main table, created from RGKOTable.CreateChildTables.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGKOView.RGKOTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Unlike RGKOST01Table, this table does not override CreateChildTables, so it adds no
            ' child tables of its own here.
            Return MyBase.InitClone(New RGKOST02Table)
        End Function

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' A null parent row gives a whole-table view. Otherwise the first matching type among
            ' RGKO row view, RGKO row, RGKOST02 row view and RGKOST02 row selects the constructor,
            ' and any other type is handed to the base.
            If parentRow Is Nothing Then
                Return New RGKOST02View(Me)
            ElseIf TypeOf parentRow Is RGKOView.RGKORowView Then
                Return New RGKOST02View(DirectCast(parentRow, RGKOView.RGKORowView), parentRelation)
            ElseIf TypeOf parentRow Is RGKOView.RGKOTable.RGKORow Then
                Return New RGKOST02View(DirectCast(parentRow, RGKOView.RGKOTable.RGKORow), parentRelation)
            ElseIf TypeOf parentRow Is RGKOST02RowView Then
                Return New RGKOST02View(DirectCast(parentRow, RGKOST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is RGKOST02Table.RGKOST02Row Then
                Return New RGKOST02View(DirectCast(parentRow, RGKOST02Table.RGKOST02Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Creates an RGKOST02Row through InitRow, matching the RowType reported below.
            Return MyBase.InitRow(New RGKOST02Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RGKOST02Row)
            End Get
        End Property

        Public Class RGKOST02Row
            Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOST02View.RGKOST02Table.RGKOST02Row

            Public Sub New(ByVal table As RGKOST02Table)
                MyBase.New(table)
            End Sub
        End Class

    End Class

    Public Class RGKOST02RowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.RGKOST02View.RGKOST02RowView
        Public Sub New(ByVal container As RGKOST02View, ByVal innerRow As RGKOST02Table.RGKOST02Row)
            MyBase.new(container, innerRow)
        End Sub

    End Class

End Class

Public Class SEKTIONBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.SEKTIONBERView


    Public Sub New(ByVal mt As SEKTIONBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Same parent forms as the other RGKO child views: an RGKO row view or row, or a row of this
    ''' same table.
    ''' </summary>
    Public Sub New(ByVal parentRow As RGKOView.RGKORowView, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RGKOView.RGKOTable.RGKORow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As SEKTIONBERRowView, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As SEKTIONBERTable.SEKTIONBERRow, _
                   ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Casts to SEKTIONBERRow; any other inner row type raises InvalidCastException.
        Return New SEKTIONBERRowView(Me, DirectCast(innerRow, SEKTIONBERTable.SEKTIONBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(SEKTIONBERRowView)
        End Get
    End Property

    Public Class SEKTIONBERTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.SEKTIONBERView.SEKTIONBERTable

        Protected Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Child of the RGKO main table; like RGKOST02Table, it defines no CreateChildTables
        ''' override.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGKOView.RGKOTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New SEKTIONBERTable)
        End Function

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' A null parent row gives a whole-table view. Otherwise the first matching type among
            ' RGKO row view, RGKO row, SEKTIONBER row view and SEKTIONBER row selects the
            ' constructor, and anything else goes to the base.
            If parentRow Is Nothing Then
                Return New SEKTIONBERView(Me)
            ElseIf TypeOf parentRow Is RGKOView.RGKORowView Then
                Return New SEKTIONBERView(DirectCast(parentRow, RGKOView.RGKORowView), parentRelation)
            ElseIf TypeOf parentRow Is RGKOView.RGKOTable.RGKORow Then
                Return New SEKTIONBERView(DirectCast(parentRow, RGKOView.RGKOTable.RGKORow), parentRelation)
            ElseIf TypeOf parentRow Is SEKTIONBERRowView Then
                Return New SEKTIONBERView(DirectCast(parentRow, SEKTIONBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is SEKTIONBERTable.SEKTIONBERRow Then
                Return New SEKTIONBERView(DirectCast(parentRow, SEKTIONBERTable.SEKTIONBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Creates a SEKTIONBERRow through InitRow; RowType below reports the same type.
            Return MyBase.InitRow(New SEKTIONBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(SEKTIONBERRow)
            End Get
        End Property

        Public Class SEKTIONBERRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow

            Public Sub New(ByVal table As SEKTIONBERTable)
                MyBase.New(table)
            End Sub
        End Class

    End Class

    Public Class SEKTIONBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.RGKO.SEKTIONBERView.SEKTIONBERRowView
        ''' <summary>
        ''' Binds the row view to its container view and the wrapped SEKTIONBERRow;
        ''' SEKTIONBERView.NewRow is where these are created.
        ''' </summary>
        Public Sub New(ByVal container As SEKTIONBERView, ByVal innerRow As SEKTIONBERTable.SEKTIONBERRow)
            MyBase.new(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
