' Defines a typed data model for FRMO records. FRMOView exposes columns drawn from the FRMO master
' table and its PWRI child table, and wraps each underlying row in an FRMORowView. FRMOTable,
' built from an FRMODocument, creates its child tables first and then links each one by a relation
' from its PKEY to the child's REFPKEY. Typed row classes read and write cells through the column
' objects held by their owning table or view. Child rows are found through an index on REFPKEY
' keyed by the parent's PKEY, and the single-row accessors and the ensureRow indexers add missing
' child rows on demand, so a read can change the data.
Imports PO7DataClassLibrary
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections

Namespace BaseTypes.PS.FRMO
Partial Public Class FRMOView
    Inherits ObroFen.Data.Specialized.ModelView


#Region "View columns"

    ''' <summary>
    ''' Each view column is created in CreateColumns and stays Nothing until that override has run.
    ''' Names pair the source table with the column: FRMO_ for the master table, PWRI_ for its child
    ''' table.
    ''' </summary>
    Protected _FRMO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _FRMO_DEFAULTLANDOCUMENTColumn As ModelColumn(Of String, String)
    Protected _FRMO_PKEYColumn As ModelColumn(Of String, String)
    Protected _FRMO_STDCNSTPROFILEColumn As ModelColumn(Of String, String)
    Protected _FRMO_STDFNCTPROFILEColumn As ModelColumn(Of String, String)
    Protected _PWRI_VALUEColumn As ModelColumn(Of String, String)
    Protected _PWRI_VALUE1Column As ModelColumn(Of String, String)
    Protected _PWRI_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _PWRI_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PWRI_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PWRI_VALUEQMODEColumn As ModelColumn(Of String, String)


    ''' <summary>
    ''' BEZEICHNUNG
    ''' </summary>
    Public ReadOnly Property FRMO_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
        Get
            Return _FRMO_BEZEICHNUNGColumn
        End Get
    End Property
    ''' <summary>
    ''' DEFAULTLANDOCUMENT
    ''' </summary>
    Public ReadOnly Property FRMO_DEFAULTLANDOCUMENTColumn() As ModelColumn(Of String, String)
        Get
            Return _FRMO_DEFAULTLANDOCUMENTColumn
        End Get
    End Property
    ''' <summary>
    ''' PKEY
    ''' </summary>
    Public ReadOnly Property FRMO_PKEYColumn() As ModelColumn(Of String, String)
        Get
            Return _FRMO_PKEYColumn
        End Get
    End Property
    ''' <summary>
    ''' STDCNSTPROFILE
    ''' </summary>
    Public ReadOnly Property FRMO_STDCNSTPROFILEColumn() As ModelColumn(Of String, String)
        Get
            Return _FRMO_STDCNSTPROFILEColumn
        End Get
    End Property
    ''' <summary>
    ''' STDFNCTPROFILE
    ''' </summary>
    Public ReadOnly Property FRMO_STDFNCTPROFILEColumn() As ModelColumn(Of String, String)
        Get
            Return _FRMO_STDFNCTPROFILEColumn
        End Get
    End Property
    ''' <summary>
    ''' VALUE
    ''' </summary>
    Public ReadOnly Property PWRI_VALUEColumn() As ModelColumn(Of String, String)
        Get
            ' Read by FRMORowView.PWRI_VALUE, which the row view labels PWRI_DESC.
            Return _PWRI_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' VALUE1
    ''' </summary>
    Public ReadOnly Property PWRI_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _PWRI_VALUE1Column
        End Get
    End Property
    ''' <summary>
    ''' VALUEDB
    ''' </summary>
    Public ReadOnly Property PWRI_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            ' Read by FRMORowView.PWRI_VALUEDB, labelled PWRI in the row view, matching
            ' FRMORow.PWRI, which also reads VALUEDB.
            Return _PWRI_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' VALUEFIC
    ''' </summary>
    Public ReadOnly Property PWRI_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _PWRI_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property PWRI_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _PWRI_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' VALUEQMODE
    ''' </summary>
    Public ReadOnly Property PWRI_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _PWRI_VALUEQMODEColumn
        End Get
    End Property

#End Region

#Region "Constructors"


    ''' <summary>
    ''' Builds a new FRMOTable over the document and delegates to the table constructor, so the
    ''' table's child tables and relations are set up before the view is built on it.
    ''' </summary>
    Public Sub New(ByVal document As FRMODocument)
        Me.New(New FRMOView.FRMOTable(document))
    End Sub
    ''' <summary>
    ''' The view name FRMO is also the key under which CreateColumns expects the master table in
    ''' _tables.
    ''' </summary>
    Public Sub New(ByVal mt As FRMOView.FRMOTable)
        MyBase.New("FRMO", mt)
    End Sub
    ''' <summary>
    ''' Builds the view from a parent row view and a relation instead of a table; the base class
    ''' receives both under the same name FRMO.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRMORowView, ByVal relation As ModelRelation)
        MyBase.New("FRMO", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the previous constructor, but starts from a table row of type FRMORow rather than
    ''' from its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRMOView.FRMOTable.FRMORow, ByVal relation As ModelRelation)
        MyBase.New("FRMO", parentRow, relation)
    End Sub


#End Region

#Region "CreateColumns"
    ''' <summary>
    ''' Binds each view column to its source column: five come from the master table and six from
    ''' the PWRI child table, both fetched from _tables by name. DirectCast throws if either entry
    ''' is not of the expected table type, so these names must match the names the tables were
    ''' created with.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim _masterTable As FRMOView.FRMOTable = DirectCast(Me._tables.Value("FRMO"), FRMOView.FRMOTable)
        Dim _PWRITable As FRMOView.PWRITable = DirectCast(Me._tables.Value("PWRI"), FRMOView.PWRITable)
            ' Every view column is built the same way: a view name, the source table column, two
            ' Nothing arguments and an empty filter array, and then it is added to Columns.
            _FRMO_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("FRMO_BEZEICHNUNG", _masterTable.BEZEICHNUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_FRMO_BEZEICHNUNGColumn)
            _FRMO_DEFAULTLANDOCUMENTColumn = New ModelColumn(Of String, String)("FRMO_DEFAULTLANDOCUMENT", _masterTable.DEFAULTLANDOCUMENTColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_FRMO_DEFAULTLANDOCUMENTColumn)
            _FRMO_PKEYColumn = New ModelColumn(Of String, String)("FRMO_PKEY", _masterTable.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_FRMO_PKEYColumn)
            _FRMO_STDCNSTPROFILEColumn = New ModelColumn(Of String, String)("FRMO_STDCNSTPROFILE", _masterTable.STDCNSTPROFILEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_FRMO_STDCNSTPROFILEColumn)
            _FRMO_STDFNCTPROFILEColumn = New ModelColumn(Of String, String)("FRMO_STDFNCTPROFILE", _masterTable.STDFNCTPROFILEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_FRMO_STDFNCTPROFILEColumn)
            ' From here on the source is the PWRI table. Its PKEY, REFPKEY and IDX columns get no
            ' view column.
            _PWRI_VALUEColumn = New ModelColumn(Of String, String)("PWRI_VALUE", _PWRITable.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_PWRI_VALUEColumn)
            _PWRI_VALUE1Column = New ModelColumn(Of String, String)("PWRI_VALUE1", _PWRITable.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_PWRI_VALUE1Column)
            _PWRI_VALUEDBColumn = New ModelColumn(Of String, String)("PWRI_VALUEDB", _PWRITable.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_PWRI_VALUEDBColumn)
            _PWRI_VALUEFICColumn = New ModelColumn(Of String, String)("PWRI_VALUEFIC", _PWRITable.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_PWRI_VALUEFICColumn)
            _PWRI_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PWRI_VALUEINFOCONDPARAM", _PWRITable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_PWRI_VALUEINFOCONDPARAMColumn)
            _PWRI_VALUEQMODEColumn = New ModelColumn(Of String, String)("PWRI_VALUEQMODE", _PWRITable.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_PWRI_VALUEQMODEColumn)
    End Sub
#End Region

#Region "NewRow"

    ''' <summary>
    ''' The base hands in the inner table row. The cast throws unless that row is an FRMORow, the
    ''' type that FRMOTable.NewRow creates.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New FRMORowView(Me, DirectCast(innerRow, FRMOView.FRMOTable.FRMORow))
    End Function
    ''' <summary>
    ''' Reports the same type that NewRow creates, so callers can learn the row type without making
    ''' a row.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(FRMORowView)
        End Get
    End Property

#End Region

#Region "TableClasses"
''' <summary>
''' Master table of the model. It holds five string columns with PKEY as primary key and owns seven
''' child tables linked to it by PKEY. Its nested FRMORow gives typed access to the cells and to the
''' child rows.
''' </summary>
Public Class FRMOTable
     Inherits ObroFen.Data.Specialized.ModelTable

#Region "tableColumns"
    ''' <summary>
    ''' PKEY is the only column flagged IsPKey, and it is the parent side of every relation made in
    ''' the document constructor.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
    Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
    Public ReadOnly STDCNSTPROFILEColumn As New ModelColumn(Of String)("STDCNSTPROFILE", Nothing, New ModelColumnFilter() {})
    Public ReadOnly STDFNCTPROFILEColumn As New ModelColumn(Of String)("STDFNCTPROFILE", Nothing, New ModelColumnFilter() {})
    Public ReadOnly DEFAULTLANDOCUMENTColumn As New ModelColumn(Of String)("DEFAULTLANDOCUMENT", Nothing, New ModelColumnFilter() {})

#End Region

#Region "Constructors"
    ''' <summary>
    ''' Builds the bare column set without child tables or relations; Clone uses it as the empty
    ''' target passed to InitClone.
    ''' </summary>
    Protected Sub New()
        MyBase.New("FRMO")
        AddColumns()
        InitClass()
    End Sub
    ''' <summary>
    ''' Order matters here. Columns must exist before CreateRelation looks up PKEY, and
    ''' CreateChildTables must run before the relations because each relation looks up the child's
    ''' REFPKEY column by table name through MyBase.Column. InitClass runs after all of that.
    ''' </summary>
    Public Sub New(ByVal document As FRMODocument)
        MyBase.New("FRMO", document)
        AddColumns()
        CreateChildTables()
        ' Each relation maps this table's PKEY to the child's REFPKEY; FRMORow later finds child
        ' rows through a REFPKEY index keyed by the parent's PKEY. All seven relations receive the
        ' same True argument.
        CreateRelation("FRMO_FRMOST04", MyBase.Columns.Column("PKEY"), MyBase.Column("FRMOST04", "REFPKEY"), True)
        CreateRelation("FRMO_FRMOST03", MyBase.Columns.Column("PKEY"), MyBase.Column("FRMOST03", "REFPKEY"), True)
        CreateRelation("FRMO_FRMOST02", MyBase.Columns.Column("PKEY"), MyBase.Column("FRMOST02", "REFPKEY"), True)
        CreateRelation("FRMO_FRMOST01", MyBase.Columns.Column("PKEY"), MyBase.Column("FRMOST01", "REFPKEY"), True)
        CreateRelation("FRMO_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("FRMO_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("FRMO_PWRI", MyBase.Columns.Column("PKEY"), MyBase.Column("PWRI", "REFPKEY"), True)
        InitClass()
    End Sub
#End Region

#Region "clone"
    ''' <summary>
    ''' Starts from the protected constructor, so the new table has this table's columns but none of
    ''' the child tables or relations that the document constructor adds before InitClone is
    ''' applied.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New FRMOView.FRMOTable)
    End Function

#End Region

#Region "tableInit"
    ''' <summary>
    ''' Both constructors call this first, so the five columns exist before anything looks a column
    ''' up by name.
    ''' </summary>
    Protected Sub AddColumns()
    Me.Columns.Add(PKEYColumn)
    Me.Columns.Add(BEZEICHNUNGColumn)
    Me.Columns.Add(STDCNSTPROFILEColumn)
    Me.Columns.Add(STDFNCTPROFILEColumn)
    Me.Columns.Add(DEFAULTLANDOCUMENTColumn)

    End Sub
    ''' <summary>
    ''' Creates Child Tables for all ChildTable-Relations
    ''' </summary>
    ''' <remarks>New Child Tables of this Table must be added in this Function</remarks>
    Protected Overridable Sub CreateChildTables()
    ' Each child table receives this table as its parent through its constructor, and the locals
    ' are not read again; later code finds these tables by name, as FRMORow does with
    ' GetSafeChildTableProperties. Four of the child tables come from their own view classes, and
    ' the other three are nested in FRMOView.
    Dim FRMOST04_table As New FRMOST04View.FRMOST04Table(Me)
    Dim FRMOST03_table As New FRMOST03View.FRMOST03Table(Me)
    Dim FRMOST02_table As New FRMOST02View.FRMOST02Table(Me)
    Dim FRMOST01_table As New FRMOST01View.FRMOST01Table(Me)
    Dim USERDATAENIDBER_table As New FRMOView.USERDATAENIDBERTable(Me)
    Dim USERDATZUIDBER_table As New FRMOView.USERDATZUIDBERTable(Me)
    Dim PWRI_table As New PWRITable(Me)
    End Sub


#End Region

#Region "create view"

    ''' <summary>
    ''' Always returns a view built from this table alone; parentRelation and parentRow are not
    ''' passed on.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New FRMOView(Me)
    End Function

#End Region

#Region "row"

        ''' <summary>
        ''' Gives each new master row the shared initial key value from the base ModelTable, unlike
        ''' the child tables, which use the row's RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates a typed FRMORow and runs it through InitRow, so every row made here starts with
        ''' the initial primary key.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New FRMORow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FRMORow)
            End Get
        End Property
        ''' <summary>
        ''' Marks FRMO as the master kind, while its three nested child tables report
        ''' Attribute_Table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.Master
            End Get
        End Property

#End Region

#Region "rowClass"
''' <summary>
''' Typed row of FRMOTable. Each property casts _container back to FRMOTable to reach its column
''' objects, so the row must belong to an FRMOTable. The row also gives access to the rows of every
''' child table whose REFPKEY equals this row's PKEY.
''' </summary>
Public Class FRMORow
    Inherits ObroFen.Data.ModelRow


#Region "Constructors"

    Public Sub New(ByVal table As FRMOTable)
        MyBase.New(table)
    End Sub


#End Region

#Region "Columns"


     ''' <summary>
     ''' The child accessors below look children up by this value in REFPKEY, so they only find rows
     ''' whose REFPKEY equals the current PKEY.
     ''' </summary>
     Public Property PKEY() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOTable).PKEYColumn, value)
            End Set
        End Property

     Public Property BEZEICHNUNG() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOTable).BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOTable).BEZEICHNUNGColumn, value)
            End Set
        End Property

     Public Property STDCNSTPROFILE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOTable).STDCNSTPROFILEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOTable).STDCNSTPROFILEColumn, value)
            End Set
        End Property

     Public Property STDFNCTPROFILE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOTable).STDFNCTPROFILEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOTable).STDFNCTPROFILEColumn, value)
            End Set
        End Property

     Public Property DEFAULTLANDOCUMENT() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOTable).DEFAULTLANDOCUMENTColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOTable).DEFAULTLANDOCUMENTColumn, value)
            End Set
        End Property

#End Region

#Region "Childs"
    ''' <summary>
    ''' Default indexed property returning the FRMOST04 child at position rowIndex among the rows
    ''' whose REFPKEY equals this PKEY. When fewer rows exist and ensureRow is True, it appends rows
    ''' until that position exists and returns the last one added; otherwise it returns Nothing.
    ''' </summary>
    Default Public ReadOnly Property FRMOST04_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FRMOST04View.FRMOST04Table.FRMOST04Row
            Get
                Dim childTable As FRMOST04View.FRMOST04Table = DirectCast(Me.GetSafeChildTableProperties("FRMOST04"), FRMOST04View.FRMOST04Table)
                    ' The REFPKEY index yields all child rows of this parent. The loop below
                    ' re-reads rowColl.Count after each AddRow, so it relies on this collection
                    ' growing as rows are added.
                    Dim rowColl As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

                ' Example: with 2 existing children, rowIndex 1 returns the second one; rowIndex 4
                ' with ensureRow adds rows with IDX 2, 3 and 4 and returns the one with IDX 4.
                If rowColl.Count > rowIndex Then
                    Return DirectCast(rowColl(rowIndex), FRMOST04View.FRMOST04Table.FRMOST04Row)
                ElseIf ensureRow Then
                    Dim result As FRMOST04View.FRMOST04Table.FRMOST04Row
                    Do
                          result = DirectCast(childTable.NewRow(), FRMOST04View.FRMOST04Table.FRMOST04Row)
                          ' The key is a new GUID in N format, 32 hex digits without hyphens, and
                          ' it replaces the value that InitRow set.
                          result.PKEY = System.Guid.NewGuid.ToString("N")
                          result.REFPKEY = Me.PKEY
                          ' IDX is the count before the add, so new rows continue numbering from
                          ' the existing ones.
                          result.IDX = rowColl.Count
                          childTable.AddRow(result)
                    Loop While (rowColl.Count <= rowIndex)
                    Return result
                Else
                    Return Nothing
                End If
            End Get
    End Property
    ''' <summary>
    ''' Lists this parent's FRMOST04 rows from the same REFPKEY index; unlike the indexer, it never
    ''' adds rows.
    ''' </summary>
    Public ReadOnly Property FRMOST04_Rows() As IEnumerable(Of FRMOST04View.FRMOST04Table.FRMOST04Row)
            Get
                Dim childTable As FRMOST04View.FRMOST04Table = DirectCast(Me.GetSafeChildTableProperties("FRMOST04"), FRMOST04View.FRMOST04Table)
                Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of FRMOST04View.FRMOST04Table.FRMOST04Row)
            End Get
    End Property
    ''' <summary>
    ''' Same lookup and fill-up logic as FRMOST04_Row, applied to the FRMOST03 child table, but not
    ''' as the default property.
    ''' </summary>
    Public ReadOnly Property FRMOST03_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FRMOST03View.FRMOST03Table.FRMOST03Row
            Get
                Dim childTable As FRMOST03View.FRMOST03Table = DirectCast(Me.GetSafeChildTableProperties("FRMOST03"), FRMOST03View.FRMOST03Table)
                    Dim rowColl As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

                If rowColl.Count > rowIndex Then
                    Return DirectCast(rowColl(rowIndex), FRMOST03View.FRMOST03Table.FRMOST03Row)
                ElseIf ensureRow Then
                    Dim result As FRMOST03View.FRMOST03Table.FRMOST03Row
                    Do
                          result = DirectCast(childTable.NewRow(), FRMOST03View.FRMOST03Table.FRMOST03Row)
                          result.PKEY = System.Guid.NewGuid.ToString("N")
                          result.REFPKEY = Me.PKEY
                          result.IDX = rowColl.Count
                          childTable.AddRow(result)
                    Loop While (rowColl.Count <= rowIndex)
                    Return result
                Else
                    Return Nothing
                End If
            End Get
    End Property
    ''' <summary>
    ''' Read-only listing of this parent's FRMOST03 rows; it never adds rows.
    ''' </summary>
    Public ReadOnly Property FRMOST03_Rows() As IEnumerable(Of FRMOST03View.FRMOST03Table.FRMOST03Row)
            Get
                Dim childTable As FRMOST03View.FRMOST03Table = DirectCast(Me.GetSafeChildTableProperties("FRMOST03"), FRMOST03View.FRMOST03Table)
                Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of FRMOST03View.FRMOST03Table.FRMOST03Row)
            End Get
    End Property
    ''' <summary>
    ''' Same lookup and fill-up logic as FRMOST04_Row, applied to the FRMOST02 child table.
    ''' </summary>
    Public ReadOnly Property FRMOST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FRMOST02View.FRMOST02Table.FRMOST02Row
            Get
                Dim childTable As FRMOST02View.FRMOST02Table = DirectCast(Me.GetSafeChildTableProperties("FRMOST02"), FRMOST02View.FRMOST02Table)
                    Dim rowColl As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

                If rowColl.Count > rowIndex Then
                    Return DirectCast(rowColl(rowIndex), FRMOST02View.FRMOST02Table.FRMOST02Row)
                ElseIf ensureRow Then
                    Dim result As FRMOST02View.FRMOST02Table.FRMOST02Row
                    Do
                          result = DirectCast(childTable.NewRow(), FRMOST02View.FRMOST02Table.FRMOST02Row)
                          result.PKEY = System.Guid.NewGuid.ToString("N")
                          result.REFPKEY = Me.PKEY
                          result.IDX = rowColl.Count
                          childTable.AddRow(result)
                    Loop While (rowColl.Count <= rowIndex)
                    Return result
                Else
                    Return Nothing
                End If
            End Get
    End Property
    ''' <summary>
    ''' Read-only listing of this parent's FRMOST02 rows; it never adds rows.
    ''' </summary>
    Public ReadOnly Property FRMOST02_Rows() As IEnumerable(Of FRMOST02View.FRMOST02Table.FRMOST02Row)
            Get
                Dim childTable As FRMOST02View.FRMOST02Table = DirectCast(Me.GetSafeChildTableProperties("FRMOST02"), FRMOST02View.FRMOST02Table)
                Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of FRMOST02View.FRMOST02Table.FRMOST02Row)
            End Get
    End Property
    ''' <summary>
    ''' Same lookup and fill-up logic as FRMOST04_Row, applied to the FRMOST01 child table.
    ''' </summary>
    Public ReadOnly Property FRMOST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FRMOST01View.FRMOST01Table.FRMOST01Row
            Get
                Dim childTable As FRMOST01View.FRMOST01Table = DirectCast(Me.GetSafeChildTableProperties("FRMOST01"), FRMOST01View.FRMOST01Table)
                    Dim rowColl As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

                If rowColl.Count > rowIndex Then
                    Return DirectCast(rowColl(rowIndex), FRMOST01View.FRMOST01Table.FRMOST01Row)
                ElseIf ensureRow Then
                    Dim result As FRMOST01View.FRMOST01Table.FRMOST01Row
                    Do
                          result = DirectCast(childTable.NewRow(), FRMOST01View.FRMOST01Table.FRMOST01Row)
                          result.PKEY = System.Guid.NewGuid.ToString("N")
                          result.REFPKEY = Me.PKEY
                          result.IDX = rowColl.Count
                          childTable.AddRow(result)
                    Loop While (rowColl.Count <= rowIndex)
                    Return result
                Else
                    Return Nothing
                End If
            End Get
    End Property
    ''' <summary>
    ''' Read-only listing of this parent's FRMOST01 rows; it never adds rows.
    ''' </summary>
    Public ReadOnly Property FRMOST01_Rows() As IEnumerable(Of FRMOST01View.FRMOST01Table.FRMOST01Row)
            Get
                Dim childTable As FRMOST01View.FRMOST01Table = DirectCast(Me.GetSafeChildTableProperties("FRMOST01"), FRMOST01View.FRMOST01Table)
                Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of FRMOST01View.FRMOST01Table.FRMOST01Row)
            End Get
    End Property

    ''' <summary>
    ''' USERDATAENIDBERTable: USERDATAENIDBER
    ''' </summary>
    ''' <returns>row</returns>
    Public ReadOnly Property USERDATAENIDBER_Row() As FRMOView.USERDATAENIDBERTable.USERDATAENIDBERRow
        Get
            ' Treats USERDATAENIDBER as a one-row attribute of this record. The first matching row
            ' is returned, and if there is none, a row is created and added, so even a read can
            ' add data.
            Dim childTable As FRMOView.USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), FRMOView.USERDATAENIDBERTable)

            Dim rowColl As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

            ' Only index 0 is used; any further rows with the same REFPKEY are ignored here.
            If rowColl.Count <> 0 Then Return DirectCast(rowColl(0), FRMOView.USERDATAENIDBERTable.USERDATAENIDBERRow)

            ' Only PKEY and REFPKEY are set below, so the new row's IDX keeps the column default
            ' 0.
            Dim result As FRMOView.USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(childTable.NewRow(), FRMOView.USERDATAENIDBERTable.USERDATAENIDBERRow)

            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY

            childTable.AddRow(result)
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Last Modified by (USERDATAENIDBER.VALUEDB)
    ''' </summary>
    ''' <returns>string</returns>
    Public Property LastModifiedBy() As String
        Get
            ' Goes through USERDATAENIDBER_Row, so reading this on a record without that child row
            ' first adds one and then returns that new row's VALUEDB.
            Return USERDATAENIDBER_Row.VALUEDB
         End Get
        Set(Value As String)
        ' Fetches the row once, so the compare and both writes hit the same row.
        Dim row As FRMOView.USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
        ' Writes only when Compare.String reports a difference, so assigning the current value
        ' leaves the row untouched. A write sets VALUE to the same text as VALUEDB.
        If ( Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB,Value)) Then
            row.VALUEDB = Value : row.VALUE = Value
        End If
        End Set
    End Property

    ''' <summary>
    ''' Returns VALUE, which the setter above fills together with VALUEDB; this read also creates
    ''' the child row if it is missing.
    ''' </summary>
    Public ReadOnly Property LastModifiedBy_DESC() As String
        Get
            Return USERDATAENIDBER_Row.VALUE
         End Get
    End Property


    ''' <summary>
    ''' USERDATZUIDBERTable: USERDATZUIDBER
    ''' </summary>
    ''' <returns>row</returns>
    Public ReadOnly Property USERDATZUIDBER_Row() As FRMOView.USERDATZUIDBERTable.USERDATZUIDBERRow
        Get
            ' Same find-or-create logic as USERDATAENIDBER_Row, applied to the USERDATZUIDBER
            ' child table.
            Dim childTable As FRMOView.USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), FRMOView.USERDATZUIDBERTable)

            Dim rowColl As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

            If rowColl.Count <> 0 Then Return DirectCast(rowColl(0), FRMOView.USERDATZUIDBERTable.USERDATZUIDBERRow)

            Dim result As FRMOView.USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(childTable.NewRow(), FRMOView.USERDATZUIDBERTable.USERDATZUIDBERRow)

            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY

            childTable.AddRow(result)
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Author (USERDATZUIDBER.VALUEDB)
    ''' </summary>
    ''' <returns>string</returns>
    Public Property Author() As String
        Get
            Return USERDATZUIDBER_Row.VALUEDB
         End Get
        Set(Value As String)
        Dim row As FRMOView.USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
        ' Same rule as LastModifiedBy: no write on an equal value; otherwise VALUEDB and VALUE
        ' both take the new text.
        If ( Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB,Value)) Then
            row.VALUEDB = Value : row.VALUE = Value
        End If
        End Set
    End Property

    ''' <summary>
    ''' Returns VALUE of the USERDATZUIDBER row, creating that row first if it is missing.
    ''' </summary>
    Public ReadOnly Property Author_DESC() As String
        Get
            Return USERDATZUIDBER_Row.VALUE
         End Get
    End Property


    ''' <summary>
    ''' PWRITable: PWRI
    ''' </summary>
    ''' <returns>row</returns>
    Public ReadOnly Property PWRI_Row() As PWRITable.PWRIRow
        Get
            ' Find-or-create for the PWRI child; this is the same table that CreateColumns pulls
            ' the PWRI_ view columns from.
            Dim childTable As PWRITable = DirectCast(Me.GetSafeChildTableProperties("PWRI"), PWRITable)

            Dim rowColl As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

            If rowColl.Count <> 0 Then Return DirectCast(rowColl(0), PWRITable.PWRIRow)

            Dim result As PWRITable.PWRIRow = DirectCast(childTable.NewRow(), PWRITable.PWRIRow)

            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY

            childTable.AddRow(result)
            Return result
        End Get
    End Property

    ''' <summary>
    ''' PWRI (PWRI.VALUEDB)
    ''' </summary>
    ''' <returns>string</returns>
    Public Property PWRI() As String
        Get
            Return PWRI_Row.VALUEDB
         End Get
        Set(Value As String)
        Dim row As PWRITable.PWRIRow = PWRI_Row
        ' Unlike the two user fields, a changed PWRI also clears VALUE1 to Nothing, so a VALUE1
        ' left from the previous value does not survive the change.
        If ( Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB,Value)) Then
            row.VALUEDB = Value : row.VALUE = Value : row.VALUE1 = Nothing
        End If
        End Set
    End Property

    ''' <summary>
    ''' Returns VALUE, which the row view exposes under the display name PWRI_DESC.
    ''' </summary>
    Public ReadOnly Property PWRI_DESC() As String
        Get
            Return PWRI_Row.VALUE
         End Get
    End Property


#End Region


End Class

#End Region

End Class

#End Region

#Region "TableClasses"

    ''' <summary>
    ''' Child table holding a master row's PWRI values. PKEY identifies the row, REFPKEY points to
    ''' the master's PKEY, and VALUE, VALUEDB, VALUE1 and three more string columns carry the data.
    ''' </summary>
    Public Class PWRITable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "tableColumns"
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' IDX is the only non-string column and defaults to 0; PWRI_Row never sets it, so rows it
        ''' creates keep 0.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0, New ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Clone uses this parameterless form, which gives the table no parent.
    ''' </summary>
    Protected Sub New()
        MyBase.New("PWRI")
        AddColumns()
        InitClass()
    End Sub
    ''' <summary>
    ''' Registers the table under the name PWRI with the master as its parent; that name is what the
    ''' master's relation and GetSafeChildTableProperties look up.
    ''' </summary>
    Public Sub New(ByVal parentTable As FRMOTable)
        MyBase.New("PWRI", parentTable)
        AddColumns()
        InitClass()
    End Sub
#End Region

#Region "clone"
    ''' <summary>
    ''' Clones into a parentless PWRITable built by the protected constructor.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New FRMOView.PWRITable)
    End Function

#End Region

#Region "tableInit"
    ''' <summary>
    ''' Both constructors run this before InitClass, so the columns exist by the time InitClass
    ''' runs.
    ''' </summary>
    Protected Sub AddColumns()
    Me.Columns.Add(PKEYColumn)
    Me.Columns.Add(REFPKEYColumn)
    Me.Columns.Add(IDXColumn)
    Me.Columns.Add(VALUEColumn)
    Me.Columns.Add(VALUEFICColumn)
    Me.Columns.Add(VALUEQMODEColumn)
    Me.Columns.Add(VALUEINFOCONDPARAMColumn)
    Me.Columns.Add(VALUEDBColumn)
    Me.Columns.Add(VALUE1Column)

    End Sub

#End Region

#Region "row"

        ''' <summary>
        ''' A new child row takes its own RowIdentifier as primary key; the find-or-create accessors
        ''' in FRMORow then replace it with a GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) =  result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row made here passes through InitRow, so its key is set before any caller sees the
        ''' row.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New PWRIRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(PWRIRow)
            End Get
        End Property
        ''' <summary>
        ''' Attribute_Table marks this table as a child of the master rather than a master of its
        ''' own.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.Attribute_Table
            End Get
        End Property

#End Region

#Region "rowClass"
''' <summary>
''' Typed row of PWRITable. Every accessor casts _container to PWRITable, so the row has to belong
''' to that table.
''' </summary>
Public Class PWRIRow
    Inherits ObroFen.Data.ModelRow


#Region "Constructors"

    Public Sub New(ByVal table As PWRITable)
        MyBase.New(table)
    End Sub


#End Region

#Region "Columns"


     Public Property PKEY() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, PWRITable).PKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, PWRITable).PKEYColumn, value)
            End Set
        End Property

     ''' <summary>
     ''' REFPKEY holds the owning FRMO row's PKEY; FRMORow finds PWRI rows by this value.
     ''' </summary>
     Public Property REFPKEY() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, PWRITable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, PWRITable).REFPKEYColumn, value)
            End Set
        End Property

     Public Property IDX() As Int32
            Get
                Return Me.Get(Of Int32)(DirectCast(Me._container, PWRITable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
                Me.Set(Of Int32)(DirectCast(Me._container, PWRITable).IDXColumn, value)
            End Set
        End Property

     Public Property VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, PWRITable).VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, PWRITable).VALUEColumn, value)
            End Set
        End Property

     Public Property VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, PWRITable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, PWRITable).VALUEFICColumn, value)
            End Set
        End Property

     Public Property VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, PWRITable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, PWRITable).VALUEQMODEColumn, value)
            End Set
        End Property

     Public Property VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, PWRITable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, PWRITable).VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

     ''' <summary>
     ''' FRMORow.PWRI reads this value and compares against it on set; that setter changes VALUE and
     ''' VALUE1 alongside it.
     ''' </summary>
     Public Property VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, PWRITable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, PWRITable).VALUEDBColumn, value)
            End Set
        End Property

     ''' <summary>
     ''' FRMORow.PWRI clears this value whenever PWRI changes.
     ''' </summary>
     Public Property VALUE1() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, PWRITable).VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, PWRITable).VALUE1Column, value)
            End Set
        End Property

#End Region

End Class

#End Region

End Class

    ''' <summary>
    ''' Child table behind FRMORow.LastModifiedBy. Besides the key columns, it holds an ID group and
    ''' a VALUE group of five string columns each, of which FRMORow sets only VALUE and VALUEDB.
    ''' </summary>
    Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "tableColumns"
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0, New ModelColumnFilter() {})
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Clone uses this form, which builds the table with no parent.
    ''' </summary>
    Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        AddColumns()
        InitClass()
    End Sub
    ''' <summary>
    ''' The name USERDATAENIDBER must match the one used in the master's CreateRelation and in
    ''' GetSafeChildTableProperties.
    ''' </summary>
    Public Sub New(ByVal parentTable As FRMOTable)
        MyBase.New("USERDATAENIDBER", parentTable)
        AddColumns()
        InitClass()
    End Sub
#End Region

#Region "clone"
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New FRMOView.USERDATAENIDBERTable)
    End Function

#End Region

#Region "tableInit"
    ''' <summary>
    ''' Adds all thirteen columns; USERDATZUIDBERTable uses the same set and order.
    ''' </summary>
    Protected Sub AddColumns()
    Me.Columns.Add(PKEYColumn)
    Me.Columns.Add(REFPKEYColumn)
    Me.Columns.Add(IDXColumn)
    Me.Columns.Add(IDColumn)
    Me.Columns.Add(IDFICColumn)
    Me.Columns.Add(IDQMODEColumn)
    Me.Columns.Add(IDINFOCONDPARAMColumn)
    Me.Columns.Add(IDDBColumn)
    Me.Columns.Add(VALUEColumn)
    Me.Columns.Add(VALUEFICColumn)
    Me.Columns.Add(VALUEQMODEColumn)
    Me.Columns.Add(VALUEINFOCONDPARAMColumn)
    Me.Columns.Add(VALUEDBColumn)

    End Sub

#End Region

#Region "row"

        ''' <summary>
        ''' Sets the key to the row's RowIdentifier, like PWRITable; USERDATAENIDBER_Row overwrites
        ''' it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) =  result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.Attribute_Table
            End Get
        End Property

#End Region

#Region "rowClass"
''' <summary>
''' Typed row of USERDATAENIDBERTable; each accessor casts _container to that table to reach its
''' column.
''' </summary>
Public Class USERDATAENIDBERRow
    Inherits ObroFen.Data.ModelRow


#Region "Constructors"

    Public Sub New(ByVal table As USERDATAENIDBERTable)
        MyBase.New(table)
    End Sub


#End Region

#Region "Columns"


     Public Property PKEY() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
            End Set
        End Property

     ''' <summary>
     ''' Links to the FRMO row; USERDATAENIDBER_Row looks rows up by this value.
     ''' </summary>
     Public Property REFPKEY() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
            End Set
        End Property

     Public Property IDX() As Int32
            Get
                Return Me.Get(Of Int32)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
                Me.Set(Of Int32)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
            End Set
        End Property

     Public Property ID() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
            End Set
        End Property

     Public Property IDFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
            End Set
        End Property

     Public Property IDQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
            End Set
        End Property

     Public Property IDINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
            End Set
        End Property

     Public Property IDDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
            End Set
        End Property

     Public Property VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
            End Set
        End Property

     Public Property VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
            End Set
        End Property

     Public Property VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
            End Set
        End Property

     Public Property VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

     ''' <summary>
     ''' FRMORow.LastModifiedBy reads this value and compares against it before writing.
     ''' </summary>
     Public Property VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
            End Set
        End Property

#End Region

End Class

#End Region

End Class

    ''' <summary>
    ''' Child table behind FRMORow.Author. It has the same thirteen columns as USERDATAENIDBERTable
    ''' but is registered under USERDATZUIDBER.
    ''' </summary>
    Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "tableColumns"
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0, New ModelColumnFilter() {})
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
#End Region

#Region "Constructors"
    Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        AddColumns()
        InitClass()
    End Sub
    ''' <summary>
    ''' The name passed here is the key that the master's relation and FRMORow.USERDATZUIDBER_Row
    ''' use to find this table.
    ''' </summary>
    Public Sub New(ByVal parentTable As FRMOTable)
        MyBase.New("USERDATZUIDBER", parentTable)
        AddColumns()
        InitClass()
    End Sub
#End Region

#Region "clone"
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New FRMOView.USERDATZUIDBERTable)
    End Function

#End Region

#Region "tableInit"
    Protected Sub AddColumns()
    Me.Columns.Add(PKEYColumn)
    Me.Columns.Add(REFPKEYColumn)
    Me.Columns.Add(IDXColumn)
    Me.Columns.Add(IDColumn)
    Me.Columns.Add(IDFICColumn)
    Me.Columns.Add(IDQMODEColumn)
    Me.Columns.Add(IDINFOCONDPARAMColumn)
    Me.Columns.Add(IDDBColumn)
    Me.Columns.Add(VALUEColumn)
    Me.Columns.Add(VALUEFICColumn)
    Me.Columns.Add(VALUEQMODEColumn)
    Me.Columns.Add(VALUEINFOCONDPARAMColumn)
    Me.Columns.Add(VALUEDBColumn)

    End Sub

#End Region

#Region "row"

        ''' <summary>
        ''' Same key rule as the other child tables: the RowIdentifier comes first and is replaced
        ''' by a GUID when USERDATZUIDBER_Row creates the row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) =  result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.Attribute_Table
            End Get
        End Property

#End Region

#Region "rowClass"
''' <summary>
''' Typed row of USERDATZUIDBERTable; each accessor casts _container to that table.
''' </summary>
Public Class USERDATZUIDBERRow
    Inherits ObroFen.Data.ModelRow


#Region "Constructors"

    Public Sub New(ByVal table As USERDATZUIDBERTable)
        MyBase.New(table)
    End Sub


#End Region

#Region "Columns"


     Public Property PKEY() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
            End Set
        End Property

     Public Property REFPKEY() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
            End Set
        End Property

     Public Property IDX() As Int32
            Get
                Return Me.Get(Of Int32)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
                Me.Set(Of Int32)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
            End Set
        End Property

     Public Property ID() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
            End Set
        End Property

     Public Property IDFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
            End Set
        End Property

     Public Property IDQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
            End Set
        End Property

     Public Property IDINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
            End Set
        End Property

     Public Property IDDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
            End Set
        End Property

     Public Property VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
            End Set
        End Property

     Public Property VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
            End Set
        End Property

     Public Property VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
            End Set
        End Property

     Public Property VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

     ''' <summary>
     ''' FRMORow.Author reads this value, and its setter writes it together with VALUE.
     ''' </summary>
     Public Property VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
            End Set
        End Property

#End Region

End Class

#End Region

End Class

#End Region

#Region "FRMORowView"
Partial Public Class FRMORowView
    Inherits ObroFen.Data.ModelRowView


#Region "Columns"

    ''' <summary>
    ''' The row view reads and writes through FRMOView's columns rather than the table's, casting
    ''' _container to FRMOView, so it must belong to that view. The DisplayName attribute sets the
    ''' name reported through System.ComponentModel.
    ''' </summary>
    <System.ComponentModel.DisplayName("BEZEICHNUNG")>
        Public Property FRMO_BEZEICHNUNG() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOView).FRMO_BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOView).FRMO_BEZEICHNUNGColumn,value)
            End Set
        End Property

    <System.ComponentModel.DisplayName("DEFAULTLANDOCUMENT")>
        Public Property FRMO_DEFAULTLANDOCUMENT() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOView).FRMO_DEFAULTLANDOCUMENTColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOView).FRMO_DEFAULTLANDOCUMENTColumn,value)
            End Set
        End Property

    ''' <summary>
    ''' Bound to the master table's PKEY column through FRMO_PKEYColumn.
    ''' </summary>
    <System.ComponentModel.DisplayName("PKEY")>
        Public Property FRMO_PKEY() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOView).FRMO_PKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOView).FRMO_PKEYColumn,value)
            End Set
        End Property

    <System.ComponentModel.DisplayName("STDCNSTPROFILE")>
        Public Property FRMO_STDCNSTPROFILE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOView).FRMO_STDCNSTPROFILEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOView).FRMO_STDCNSTPROFILEColumn,value)
            End Set
        End Property

    <System.ComponentModel.DisplayName("STDFNCTPROFILE")>
        Public Property FRMO_STDFNCTPROFILE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOView).FRMO_STDFNCTPROFILEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOView).FRMO_STDFNCTPROFILEColumn,value)
            End Set
        End Property

    ''' <summary>
    ''' Labelled PWRI_DESC, the same name as the FRMORow property that also returns the PWRI VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayName("PWRI_DESC")>
        Public Property PWRI_VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOView).PWRI_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOView).PWRI_VALUEColumn,value)
            End Set
        End Property

    ''' <summary>
    ''' Keeps its own view column name as its label; FRMORow.PWRI clears this value whenever PWRI
    ''' changes.
    ''' </summary>
    <System.ComponentModel.DisplayName("PWRI_VALUE1")>
        Public Property PWRI_VALUE1() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOView).PWRI_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOView).PWRI_VALUE1Column,value)
            End Set
        End Property

    ''' <summary>
    ''' Labelled PWRI because it carries VALUEDB, the column that FRMORow.PWRI reads. This setter
    ''' calls Set on the view column and not FRMORow.PWRI, so it does not itself update VALUE or
    ''' clear VALUE1.
    ''' </summary>
    <System.ComponentModel.DisplayName("PWRI")>
        Public Property PWRI_VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOView).PWRI_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOView).PWRI_VALUEDBColumn,value)
            End Set
        End Property

    <System.ComponentModel.DisplayName("PWRI_VALUEFIC")>
        Public Property PWRI_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOView).PWRI_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOView).PWRI_VALUEFICColumn,value)
            End Set
        End Property

    <System.ComponentModel.DisplayName("PWRI_VALUEINFOCONDPARAM")>
        Public Property PWRI_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOView).PWRI_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOView).PWRI_VALUEINFOCONDPARAMColumn,value)
            End Set
        End Property

    ''' <summary>
    ''' Like the other remaining PWRI columns, this one keeps its view column name as its label.
    ''' </summary>
    <System.ComponentModel.DisplayName("PWRI_VALUEQMODE")>
        Public Property PWRI_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, FRMOView).PWRI_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, FRMOView).PWRI_VALUEQMODEColumn,value)
            End Set
        End Property

#End Region

End Class

#End Region

End Class
End Namespace
