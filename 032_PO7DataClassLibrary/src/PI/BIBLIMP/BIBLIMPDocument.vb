' Defines the BIBLIMP model document and its top-level view. The document uses a BIBLIMPOView as
' its main row container, and that view's table builds twelve child tables. Each row view of
' BIBLIMPOView can lazily build a two-table BIBLDATEN/BiblValues model layout. Besides the model,
' the document holds plain System.Data tables, biblTable and progressTable, each created on first
' read inside a DataSet of its own. It also holds I565DS, which CreateI565DS fills by copying a
' table and every table reachable through its child relations, and then rebuilding those relations
' by table and column name.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Generic
Imports ObroFen.Data.Specialized.Interfaces
Imports System.Windows.Threading
Imports ObroFen.ComponentModel

Namespace PI.BIBLIMP

<ModelDocument("PI.BIBLIMP")> Public Class BIBLIMPDocument
    Inherits BaseTypes.PI.BIBLIMP.BIBLIMPDocument
    Implements IGUIDataEnvironment

#Region "Constructors"
    Public Sub New()
    End Sub
#End Region 'Constructors

#Region "Fields"
    ''' <summary>
    ''' Field initializers run during construction, before the constructor body, so the dispatcher
    ''' is taken once per document; no member here assigns it again.
    ''' </summary>
    Private _Dispatcher As Dispatcher = GetDispatcher()
    ''' <summary>
    ''' Both start as Nothing and are created by their properties on first access.
    ''' </summary>
    Private _biblTable, _progressTable As System.Data.DataTable
    ''' <summary>
    ''' Stays Nothing until CreateI565DS runs.
    ''' </summary>
    Private _I565DS As DataSet

#End Region 'Fields

#Region "Properties"

#End Region 'Properties

#Region "Methods"

    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        ' A new environment bound to this document is created on every call.
        Return New GUIMetadataEnvironment(Me)
    End Function

#End Region 'Methods

#Region "Abstract interface implementierungen"

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        ' A fresh BIBLIMPOView is created here, and it builds its own BIBLIMPOTable for this
        ' document.
        Return New BIBLIMPOView(Me)
    End Function

#End Region 'Abstract interface implementierungen

#Region "IGUIDataEnvironment implementation"

    Public ReadOnly Property Dispatcher() As Global.System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
        Get
            ' Same dispatcher object on every call, the one captured when the document was
            ' constructed.
            Return Me._Dispatcher
        End Get
    End Property

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region 'IGUIDataEnvironment implementation

#Region "Properties"

    Public Property biblTable As System.Data.DataTable
        Get

            ' On first read, an empty table named BIBLDATEN is created and put in a new DataSet,
            ' so the table's DataSet is set from the start.
            If _biblTable Is Nothing Then
                _biblTable = New DataTable("BIBLDATEN")
                Dim ds As New DataSet
                ds.Tables.Add(_biblTable)
            End If
            Return _biblTable
        End Get
        Set(value As System.Data.DataTable)
            ' If the field is Nothing, a default table is made, and the following assignment
            ' overwrites it with value. After a set to Nothing, the next read builds a fresh empty
            ' BIBLDATEN table. This setter raises no change notification.
            If _biblTable Is Nothing Then
                _biblTable = New DataTable("BIBLDATEN")
                Dim ds As New DataSet
                ds.Tables.Add(_biblTable)
            End If

            _biblTable = value
        End Set
    End Property
    Public Property progressTable As System.Data.DataTable
        Get
            ' Same lazy pattern as biblTable, with a table named progress.
            If _progressTable Is Nothing Then
                _progressTable = New DataTable("progress")
                Dim ds As New DataSet
                ds.Tables.Add(_progressTable)
            End If
            Return _progressTable
        End Get
        Set(value As System.Data.DataTable)
            If _progressTable Is Nothing Then
                _progressTable = New DataTable("progress")
                Dim ds As New DataSet
                ds.Tables.Add(_progressTable)
            End If

            _progressTable = value
            ' The change is reported with Nothing as the old value and the newly stored table as
            ' the new one; a set to Nothing reports Nothing for both.
            OnPropertyChanged("progressTable", Nothing, _progressTable)
        End Set
    End Property
    Public ReadOnly Property I565DS() As System.Data.DataSet
        Get
            ' Returns Nothing before CreateI565DS is called, and after that the set from the
            ' latest call.
            Return _I565DS
        End Get
    End Property

#End Region

#Region "Methods"
    Public Sub CreateI565DS(ByVal dt As DataTable)
        ' Each call starts from an empty DataSet, so tables from an earlier call are gone; a
        ' reference taken earlier from I565DS still points to the old set.
        _I565DS = New DataSet()


        ' dt must not be Nothing, because FillI565DS reads dt.TableName first.
        FillI565DS(dt)
    End Sub
    Private Sub FillI565DS(ByVal dt As DataTable)
        ' Copy takes schema and rows and leaves the copy outside any DataSet, so it can be added
        ' here. A table without a DataSet has no child relations, so then only that table is
        ' copied. A table that is already in the data set is not copied again.
        If Me._I565DS.Tables.Contains(dt.TableName) Then Return
        Me._I565DS.Tables.Add(dt.Copy)
        For Each rel As DataRelation In dt.ChildRelations
            Dim tab As DataTable = rel.ChildTable
            ' The recursion runs before the relation is added, because the relation looks up the
            ' child copy in _I565DS by name and that copy must already exist. A relation from a
            ' table to itself ends the recursion at once, since the table is already present.
            FillI565DS(tab)
            ' All key columns of each side are linked. With createConstraints True,
            ' existing rows must satisfy the new unique and foreign key constraints or Add throws.
            ' A child table reached by two relations is copied once and gets both relations.
            ' Example: BIBLDATEN with a relation to BiblValues
            ' copies BIBLDATEN, then BiblValues, then links BIBLDATEN.PKEY to BiblValues.REFPKEY.
            _I565DS.Relations.Add(rel.RelationName, Array.ConvertAll(Of System.Data.DataColumn, System.Data.DataColumn)(rel.ParentColumns, Function(c) _I565DS.Tables(rel.ParentTable.TableName).Columns(c.ColumnName)), Array.ConvertAll(Of System.Data.DataColumn, System.Data.DataColumn)(rel.ChildColumns, Function(c) _I565DS.Tables(rel.ChildTable.TableName).Columns(c.ColumnName)), True)

        Next
    End Sub
#End Region 'Methods
End Class 'BIBLIMPDocument

#Region "Index BIBLIMPOView"

''' <summary>
''' Top-level view of the document: it accepts only parent rows of its own types, and its table is
''' built from a document rather than from a parent table.
''' </summary>
Public Class BIBLIMPOView
    Inherits BaseTypes.PI.BIBLIMP.BIBLIMPOView

  
#Region "Constructors"
    Public Sub New(ByVal document As BIBLIMPDocument)
        ' Each view made this way owns a new table built for the document, passed on to the table
        ' constructor.
        Me.New(New BIBLIMPOView.BIBLIMPOTable(document))
    End Sub
    'View erzeugt Tabelle mit dieser View
    Public Sub New(ByVal mt As BIBLIMPOView.BIBLIMPOTable)
        MyBase.New(mt)
    End Sub
    'View erzeugt Tabelle mit dieser View
    Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    'View erzeugt Tabelle mit dieser View
    Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region 'Constructors

#Region "Methods"
#End Region 'Methods

#Region "IGUIModelObject implementation"
    ' IsGUICompatible: the one copy stands with the IGUIDataEnvironment members above.
#End Region 'IGUIModelObject implementation

#Region "Abstract interface implementierungen"
    'Table type als Row erzeugen
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' Throws InvalidCastException unless innerRow is a BIBLIMPORow.
        Return New BIBLIMPORowView(Me, DirectCast(innerRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BIBLIMPOView.BIBLIMPORowView)
        End Get
    End Property


#End Region 'Abstract interface implementierungen

#Region "class BIBLIMPOTable"

    Public Class BIBLIMPOTable
        Inherits BaseTypes.PI.BIBLIMP.BIBLIMPOView.BIBLIMPOTable
#Region "Constructors"
        Protected Sub New()
        End Sub

        'bottom up Table erzeugen direkte Spalten so definieren wie sie als nutzbar erkannt werden
        Public Sub New(ByVal document As BIBLIMPDocument)
          ' The base constructor receives the document itself instead of a parent table.
          MyBase.New(document)


        End Sub
#End Region 'Constructors

#Region "Methods"
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The new instance passed in keeps the clone's type as BIBLIMPOTable.
            Return MyBase.InitClone(New BIBLIMPOTable())
        End Function

#End Region 'Methods

#Region "Abstract interface implementierungen"
        'child Tabellen
        Protected Overrides Sub CreateChildTables()
            Dim tab As ObroFen.Data.ModelTable = Nothing
            ' Twelve child tables are built in total: the seven ST table types in the order ST05,
            ' ST01, ST06, ST02, ST07, ST03, ST04, then five table types nested in BIBLIMPOView.
            ' Each receives this table as its parent.
            tab = New BIBLIMPOST05View.BIBLIMPOST05Table(Me)
            tab = New BIBLIMPOST01View.BIBLIMPOST01Table(Me)
            tab = New BIBLIMPOST06View.BIBLIMPOST06Table(Me)
            tab = New BIBLIMPOST02View.BIBLIMPOST02Table(Me)
            tab = New BIBLIMPOST07View.BIBLIMPOST07Table(Me)
            tab = New BIBLIMPOST03View.BIBLIMPOST03Table(Me)
            tab = New BIBLIMPOST04View.BIBLIMPOST04Table(Me)
            tab = New BIBLIMPOView.USERDATZUIDBERTable(Me)
            tab = New BIBLIMPOView.USERDATAENIDBERTable(Me)
            tab = New BIBLIMPOView.BIBLPATTERNTable(Me)
            tab = New BIBLIMPOView.UPDATEQERYTable(Me)
            tab = New BIBLIMPOView.FAMLQERYTable(Me)
        End Sub

        'View erzeugen mit dieser Table als struktureller Basis
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' Both arguments are ignored; any parent row or relation yields a view over the whole
            ' table.
            Return New BIBLIMPOView(Me)
        End Function

        'Row erzeugen als Ableger dieser Table
        Public Overrides Function NewRow() As ModelRowBase
            ' The row is bound to this table before InitRow is applied.
            Return MyBase.InitRow(New BIBLIMPOTable.BIBLIMPORow(Me))
        End Function

        'Typangebahe der Row 
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BIBLIMPOTable.BIBLIMPORow)
            End Get
        End Property

#End Region 'Abstract interface implementierungen

#Region "class BIBLIMPORow"

        Public Class BIBLIMPORow
            Inherits BaseTypes.PI.BIBLIMP.BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow
#Region "Constructors"
            'Row is die realisierung konkreter spalten
            Public Sub New(ByVal table As BIBLIMPOTable)
                MyBase.New(table)
            End Sub
#End Region 'Constructors

        End Class 'BIBLIMPORow
#End Region 'class BIBLIMPORow

    End Class 'BIBLIMPOTable
#End Region 'class BIBLIMPOTable

#Region "class BIBLIMPORowView"

    Public Class BIBLIMPORowView
        Inherits BaseTypes.PI.BIBLIMP.BIBLIMPOView.BIBLIMPORowView
#Region "Constructors"
        Public Sub New(ByVal container As BIBLIMPOView, ByVal innerRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow)
            ' Both the view and the raw row are required, and they are supplied by
            ' BIBLIMPOView.NewRow.
            MyBase.New(container, innerRow)
        End Sub
#End Region 'Constructors
        ''' <summary>
        ''' Nothing until biblModelTable is first read or set; each row view holds its own instance.
        ''' </summary>
        Private _biblModelTable As ObroFen.Data.ModelTable
#Region "Properties"

        Public Property biblModelTable() As ObroFen.Data.ModelTable
            Get
                ' On first read, builds BIBLDATEN with three string columns, a child table
                ' BiblValues with four, and a relation BIBLDATEN_BiblValues from BIBLDATEN.PKEY to
                ' BiblValues.REFPKEY. Later reads return the same object.
                If _biblModelTable Is Nothing Then
                    _biblModelTable = New ObroFen.Data.ModelTable("BIBLDATEN")
                    Dim col As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", "")
                    _biblModelTable.Columns.Add(col)
                    col = New ObroFen.Data.Generic.ModelColumn(Of String)("TITLE", "")
                    _biblModelTable.Columns.Add(col)
                    col = New ObroFen.Data.Generic.ModelColumn(Of String)("PA", "")
                    _biblModelTable.Columns.Add(col)
                    Dim ttab As ObroFen.Data.ModelTable = New ObroFen.Data.ModelTable("BiblValues")
                    ' ToString("N") gives 32 hex digits without hyphens; NewGuid runs once, when
                    ' this column object is built, not on each read of the property.
                    col = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", System.Guid.NewGuid.ToString("N"))
                    ttab.Columns.Add(col)
                    col = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", "")
                    ttab.Columns.Add(col)
                    col = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", "")
                    ttab.Columns.Add(col)
                    col = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", "")
                    ttab.Columns.Add(col)
                    _biblModelTable.Tables.Add(ttab)
                    ' Both columns are fetched by name from the tables just built, so these names
                    ' must match the ones given to the columns above.
                    Dim rel As New ModelRelation("BIBLDATEN_BiblValues", _biblModelTable.Columns.Column("PKEY"), ttab.Columns.Column("REFPKEY"), True)
                    _biblModelTable.Relations.Add(rel)
                End If
                Return _biblModelTable
            End Get
            Set(value As ObroFen.Data.ModelTable)
                ' With a Nothing field, a three-column BIBLDATEN is made without BiblValues or the
                ' relation, and value then replaces it. After setting Nothing, the next read
                ' builds the full two-table layout.
                If _biblModelTable Is Nothing Then
                    _biblModelTable = New ObroFen.Data.ModelTable("BIBLDATEN")
                    Dim col As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", "")
                    _biblModelTable.Columns.Add(col)
                    col = New ObroFen.Data.Generic.ModelColumn(Of String)("TITLE", "")
                    _biblModelTable.Columns.Add(col)
                    col = New ObroFen.Data.Generic.ModelColumn(Of String)("PA", "")
                    _biblModelTable.Columns.Add(col)
                End If
                _biblModelTable = value
            End Set
        End Property
#End Region 'Properties
    End Class 'BIBLIMPORowView
#End Region 'class BIBLIMPORowView

End Class 'BIBLIMPOView
#End Region 'Index BIBLIMPOView

End Namespace 'PO7DataClassLibrary.PI.BIBLIMP
