' Defines a detail data view over ADRSST07ST01 rows that flattens each row's KANWLAND child record
' into the view's own KANWLAND_ columns. ADRSST07ST01Table holds the detail rows. When it is built
' under an ADRSST07Table parent, it creates a KANWLANDTable child and relates the child's REFPKEY
' to its own PKEY. CreateView picks the view constructor that matches the parent row's type. Each
' detail row reaches its KANWLAND record through KANWLAND_Row, which finds it by REFPKEY or adds
' one, and ADRSST07ST01RowView exposes the same child fields through view columns that
' CreateColumns binds to the child table's columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants
Namespace BaseTypes.PO.ADRS
	
Partial Public Class ADRSST07ST01View
    Inherits ObroFen.Data.Specialized.ModelView

    #Region " Columns (Generate from ADRSST07VIEW_STRUCTURE) "

    ''' <summary>
    ''' Each view column here is bound in CreateColumns to the KANWLAND child column of the same
    ''' suffix, with the prefix KANWLAND_ added. They stay Nothing until CreateColumns runs.
    ''' </summary>
    Protected _KANWLAND_VALUEColumn As ModelColumn(Of String, String)
    Protected _KANWLAND_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _KANWLAND_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _KANWLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _KANWLAND_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _KANWLAND_VALUE1Column As ModelColumn(Of String, String)
    Protected _KANWLAND_VALUE2Column As ModelColumn(Of String, String)

#End Region

    ''' <summary>
    ''' Builds the view directly over a detail table with no parent row. CreateView uses it when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST07ST01Table)
        MyBase.New("ADRSST07_ADRSST07ST01", mt)
    End Sub

    ''' <summary>
    ''' Scopes the view to one parent row and the relation leading to it. All five constructors pass
    ''' the same view name, ADRSST07_ADRSST07ST01, and differ only in the parent row type.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST07View.ADRSST07RowView, ByVal relation As ModelRelation)
        MyBase.New("ADRSST07_ADRSST07ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSST07View.ADRSST07Table.ADRSST07Row, ByVal relation As ModelRelation)
        MyBase.New("ADRSST07_ADRSST07ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a row of this same detail view as parent, so the view can also be opened below
    ''' another ADRSST07ST01 row, not only below ADRSST07 rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST07ST01RowView, ByVal relation As ModelRelation)
        MyBase.New("ADRSST07_ADRSST07ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSST07ST01Table.ADRSST07ST01Row, ByVal relation As ModelRelation)
        MyBase.New("ADRSST07_ADRSST07ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches the KANWLAND child table by name from _tables and creates one view column per child
    ''' column, so view rows show KANWLAND fields as their own. The CType throws if that entry is
    ''' not a KANWLANDTable.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        Dim t = CType(_tables("KANWLAND"), KANWLANDTable)
        _KANWLAND_VALUEColumn = New ModelColumn(Of String, String)("KANWLAND_VALUE", t.VALUEColumn)
        Columns.Add(_KANWLAND_VALUEColumn)
        _KANWLAND_VALUEFICColumn = New ModelColumn(Of String, String)("KANWLAND_VALUEFIC", t.VALUEFICColumn)
        Columns.Add(_KANWLAND_VALUEFICColumn)
        _KANWLAND_VALUEQMODEColumn = New ModelColumn(Of String, String)("KANWLAND_VALUEQMODE", t.VALUEQMODEColumn)
        Columns.Add(_KANWLAND_VALUEQMODEColumn)
        _KANWLAND_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KANWLAND_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
        Columns.Add(_KANWLAND_VALUEINFOCONDPARAMColumn)
        ' Example of the mapping: the view column KANWLAND_VALUEDB points at the child's VALUEDB
        ' column, and ADRSST07ST01RowView.KANWLAND_VALUEDB reads and writes through it.
        _KANWLAND_VALUEDBColumn = New ModelColumn(Of String, String)("KANWLAND_VALUEDB", t.VALUEDBColumn)
        Columns.Add(_KANWLAND_VALUEDBColumn)
        _KANWLAND_VALUE1Column = New ModelColumn(Of String, String)("KANWLAND_VALUE1", t.VALUE1Column)
        Columns.Add(_KANWLAND_VALUE1Column)
        _KANWLAND_VALUE2Column = New ModelColumn(Of String, String)("KANWLAND_VALUE2", t.VALUE2Column)
        Columns.Add(_KANWLAND_VALUE2Column)
    End Sub

    ''' <summary>
    ''' (ADRSST0710) KANWLAND VALUE
    ''' </summary>
    Public ReadOnly Property KANWLAND_VALUEColumn As ModelColumn(Of String, String)
        Get
            ' These getters return the fields set in CreateColumns. Called before that, they
            ' return Nothing.
            Return _KANWLAND_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' (ADRSST0710) KANWLAND VALUEFIC
    ''' </summary>
    Public ReadOnly Property KANWLAND_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _KANWLAND_VALUEFICColumn
        End Get
    End Property
    ''' <summary>
    ''' (ADRSST0710) KANWLAND VALUEQMODE
    ''' </summary>
    Public ReadOnly Property KANWLAND_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _KANWLAND_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' (ADRSST0710) KANWLAND VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property KANWLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _KANWLAND_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' (ADRSST0710) KANWLAND VALUEDB
    ''' </summary>
    Public ReadOnly Property KANWLAND_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _KANWLAND_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' (ADRSST0710) KANWLAND VALUE1
    ''' </summary>
    Public ReadOnly Property KANWLAND_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _KANWLAND_VALUE1Column
        End Get
    End Property
    ''' <summary>
    ''' (ADRSST0710) KANWLAND VALUE2
    ''' </summary>
    Public ReadOnly Property KANWLAND_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _KANWLAND_VALUE2Column
        End Get
    End Property

    ''' <summary>
    ''' Wraps each inner table row in an ADRSST07ST01RowView. The CType throws for any innerRow that
    ''' is not an ADRSST07ST01Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New ADRSST07ST01RowView(Me, CType(innerRow, ADRSST07ST01Table.ADRSST07ST01Row))
    End Function

    ''' <summary>
    ''' Reports the wrapper type that NewRow produces, so the two must be changed together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(ADRSST07ST01RowView)
        End Get
    End Property

#Region " CustomTable "

    ''' <summary>
    ''' Detail table of ADRSST07ST01 rows keyed by PKEY. When built under a parent table, it owns a
    ''' KANWLANDTable child whose REFPKEY points back at PKEY.
    ''' </summary>
    Public Class ADRSST07ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        #Region " Columns  (Generate from ADRSST07_STRUCTURE) "

        ''' <summary>
        ''' Primary key. InitRow fills it with the row's RowIdentifier on creation, and KANWLAND
        ''' child rows reference it through REFPKEY.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

        #End Region

        ''' <summary>
        ''' Builds a bare table that has only its columns: no parent, no KANWLAND child table and no
        ''' relation. Clone uses this constructor to make the instance it passes to InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSST07ST01")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Order matters here. AddColumns must run before CreateRelation looks up PKEY, and the
        ''' KANWLAND child must exist before Column("KANWLAND", "REFPKEY") can resolve. InitClass
        ''' runs last, on the complete table.
        ''' </summary>
        Public Sub New(ByVal parentTable As ADRSST07View.ADRSST07Table)
            MyBase.New("ADRSST07ST01", parentTable)
            AddColumns()
            CreateChildTables()
            ' Links each detail row's PKEY to the REFPKEY of KANWLAND rows. KANWLAND_Row searches
            ' the child index with the same key pair.
            CreateRelation("ADRSST07ST01_KANWLAND", Columns.Column("PKEY"), Column("KANWLAND", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone starts from the parameterless constructor, so it begins without the KANWLAND
        ''' child and the relation that the parent-taking constructor sets up.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New ADRSST07ST01Table())
        End Function

        ''' <summary>
        ''' Adds the same field instances that the row properties reach through their container
        ''' cast, so this list and the fields above must stay in step.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
        End Sub

        ''' <summary>
        ''' The new KANWLANDTable is not kept in a field. Later code reaches it only by the name
        ''' KANWLAND, through Column in the constructor and GetSafeChildTableProperties in the row.
        ''' An override must still provide a child of that name with a REFPKEY column, because the
        ''' relation setup and KANWLAND_Row look for it.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' Child
            Dim t = New KANWLANDTable(Me)
        End Sub

        ''' <summary>
        ''' Defines the ModelViewClass for the Data
        ''' </summary>
        ''' <param name="parentRelation"></param>
        ''' <param name="parentRow"></param>
        ''' <returns></returns>
        ''' <remarks>wird von der Innteren Datenhaltung aufgerufen </remarks>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' The checks run in order. No parent row gives a table-level view; otherwise the first
            ' matching parent type picks the constructor, and any other row type falls through to
            ' the base implementation.
            If parentRow Is Nothing Then
                Return New ADRSST07ST01View(Me)
            ElseIf TypeOf parentRow Is ADRSST07View.ADRSST07RowView Then
                Return New ADRSST07ST01View(CType(parentRow, ADRSST07View.ADRSST07RowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST07View.ADRSST07Table.ADRSST07Row Then
                Return New ADRSST07ST01View(CType(parentRow, ADRSST07View.ADRSST07Table.ADRSST07Row), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST07ST01RowView Then
                Return New ADRSST07ST01View(CType(parentRow, ADRSST07ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST07ST01Table.ADRSST07ST01Row Then
                Return New ADRSST07ST01View(CType(parentRow, ADRSST07ST01Table.ADRSST07ST01Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Gives every new detail row a primary key taken from its RowIdentifier. Because NewRow
        ''' calls this, rows created there already carry a PKEY that KANWLAND child rows can
        ''' reference.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

#Region " RowClass "

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSST07ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(ADRSST07ST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as Detail, whereas its KANWLAND child reports Lookup.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Detail
            End Get
        End Property

        Public Class ADRSST07ST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ADRSST07ST01Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Every accessor casts _container to ADRSST07ST01Table to reach its column field, so
            ''' these rows only work inside a table of that type.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, ADRSST07ST01Table).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, ADRSST07ST01Table).PKEYColumn, Value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As String
                Get
                    Return [Get](CType(_container, ADRSST07ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, ADRSST07ST01Table).USERDATZUIDBERColumn, Value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As String
                Get
                    Return [Get](CType(_container, ADRSST07ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, ADRSST07ST01Table).USERDATAENIDBERColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, ADRSST07ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, ADRSST07ST01Table).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](CType(_container, ADRSST07ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, ADRSST07ST01Table).REFPKEYMAINColumn, Value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, ADRSST07ST01Table).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](CType(_container, ADRSST07ST01Table).IDXColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Returns this row's KANWLAND child and creates it on demand. Even a read can
            ''' therefore add a row to the child table.
            ''' </summary>
            Public ReadOnly Property KANWLAND_Row As KANWLANDTable.KANWLANDRow
                Get
                    Dim t = CType(GetSafeChildTableProperties("KANWLAND"), KANWLANDTable)
                    ' Looks up child rows whose REFPKEY equals this row's PKEY, using the index
                    ' built on the REFPKEY column.
                    Dim ri = t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                    ' A nonzero Count converts to True. If several children share the key, only
                    ' the first is returned.
                    If ri.Count Then
                        Return CType(ri.Item(0), KANWLANDTable.KANWLANDRow)
                    Else
                        ' NewRow runs InitRow, which sets PKEY to the RowIdentifier. The next line
                        ' replaces that with a fresh GUID in N format: 32 hex digits with no
                        ' hyphens.
                        Dim r = CType(t.NewRow, KANWLANDTable.KANWLANDRow)
                        r.PKEY = Guid.NewGuid.ToString("N")
                        ' Setting REFPKEY before AddRow gives the new row the key that the index
                        ' lookup above searches for.
                        r.REFPKEY = PKEY
                        t.AddRow(r)
                        Return r
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Reads and writes the code held in the child's VALUEDB. The getter, like
            ''' KANWLAND_DESC, goes through KANWLAND_Row and may create the child row.
            ''' </summary>
            Public Property [KANWLAND]() As String
                Get
                    Return KANWLAND_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim r As KANWLANDTable.KANWLANDRow = KANWLAND_Row
                    ' The fields are touched only when Compare.String reports a difference, so
                    ' writing the same code again keeps VALUE1 and VALUE2. Example: if VALUEDB
                    ' holds A and B is written, VALUEDB and VALUE become B, and VALUE1 and VALUE2
                    ' become Nothing.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(r.VALUEDB, value) Then
                        r.VALUEDB = value
                        ' VALUE is overwritten with the raw code as well, so KANWLAND_DESC returns
                        ' the code itself until something else sets VALUE.
                        r.VALUE = value
                        r.VALUE1 = Nothing
                        r.VALUE2 = Nothing
                    End If
                    r = Nothing
                End Set
            End Property

            ''' <summary>
            ''' Returns the child's VALUE column, which the KANWLAND setter fills with the code.
            ''' </summary>
            Public ReadOnly Property [KANWLAND_DESC]() As String
                Get
                    Return KANWLAND_Row.VALUE
                End Get
            End Property


        End Class

#End Region

    End Class

    ''' <summary>
    ''' KANWLAND 1-Code Sprache German SAP
    ''' </summary>
    Public Class KANWLANDTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns (from ADRSST07ST01KANWLAND1_STRUCTURE_DE, ADRSST07ST01KANWLAND1_STRUCTURE_EN) "

        'Pflicht
        ''' <summary>
        ''' PKEY
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Reference PKEY of Parent IDBPKEY
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX (Laufende Nummer)
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
        ''' <summary>
        ''' KANWLAND DB-Wert
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        ''' <summary>
        ''' KANWLAND FIC-Wert
        ''' </summary>
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        ''' <summary>
        ''' KANWLAND QMODE -Wert
        ''' </summary>
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        ''' <summary>
        ''' KANWLAND INFOCONDPARAM-Wert
        ''' </summary>
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' KANWLAND VALUEDB-Wert
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
        ''' <summary>
        ''' KANWLAND VALUE1-Wert
        ''' </summary>
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
        ''' <summary>
        ''' KANWLAND VALUE2-Wert
        ''' </summary>
        Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

#End Region

        ''' <summary>
        ''' Parameterless form used by Clone. The table has no parent here.
        ''' </summary>
        Protected Sub New()
            MyBase.New("KANWLAND")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from ADRSST07ST01Table.CreateChildTables with the detail table as parent. The
        ''' name KANWLAND given here is the one the parent and its rows use to look the table up.
        ''' </summary>
        Public Sub New(ByVal parentTable As ADRSST07ST01Table)
            MyBase.New("KANWLAND", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New KANWLANDTable())
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            Columns.Add(VALUE1Column)
            ' Tags VALUE1 and VALUE2 in ExtendedProperties under ColFunction as DESC1 and DESC2.
            ' These are the two columns that the KANWLAND setter clears when the code changes.
            VALUE1Column.ExtendedProperties("ColFunction") = "DESC1"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "DESC2"

        End Sub

        ''' <summary>
        ''' Seeds the key the same way as the detail table. For rows made by KANWLAND_Row, this
        ''' value is replaced by a GUID right afterward.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

#Region " RowClass "

        ''' <summary>
        ''' Returns a row that has already passed through InitRow, so it carries a PKEY before any
        ''' caller sets its fields.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New KANWLANDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(KANWLANDRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Lookup
            End Get
        End Property


        ''' <summary>
        ''' Typed row for KANWLAND records. Each accessor casts _container to KANWLANDTable to reach
        ''' its column, so these rows only work inside that table.
        ''' </summary>
        Public Class KANWLANDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As KANWLANDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, KANWLANDTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, KANWLANDTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, KANWLANDTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, KANWLANDTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, KANWLANDTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](CType(_container, KANWLANDTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, KANWLANDTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, KANWLANDTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, KANWLANDTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, KANWLANDTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, KANWLANDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, KANWLANDTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, KANWLANDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, KANWLANDTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB holds the code that ADRSST07ST01Row.KANWLAND returns and compares against on
            ''' write.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, KANWLANDTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, KANWLANDTable).VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 and VALUE2 are reset to Nothing by ADRSST07ST01Row.KANWLAND whenever the code
            ''' changes.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return [Get](CType(_container, KANWLANDTable).VALUE1Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, KANWLANDTable).VALUE1Column, Value)
                End Set
            End Property

            Public Property VALUE2() As String
                Get
                    Return [Get](CType(_container, KANWLANDTable).VALUE2Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, KANWLANDTable).VALUE2Column, Value)
                End Set
            End Property


        End Class

#End Region

    End Class

    Partial Public Class ADRSST07ST01RowView
        Inherits ModelRowView

        ''' <summary>
        ''' 0710 KANWLAND 1-Code Sprache German SAP
        ''' </summary>
        <System.ComponentModel.DisplayName("KANWLAND_DESC")>
        Public Property KANWLAND_VALUE() As String
            Get
                ' Goes through the view column bound to the child's VALUE. The DisplayName
                ' KANWLAND_DESC matches the row property that reads the same column.
                Return [Get](CType(_container, ADRSST07ST01View).KANWLAND_VALUEColumn)
            End Get
            Set(ByVal Value As String)
                [Set](CType(_container, ADRSST07ST01View).KANWLAND_VALUEColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' 0710 KANWLAND 1-Code Sprache German SAP
        ''' </summary>
        <System.ComponentModel.DisplayName("KANWLAND_VALUEFIC")>
        Public Property KANWLAND_VALUEFIC() As String
            Get
                ' This property and the ones below read and write the KANWLAND child column of the
                ' same suffix through the view. Here the DisplayName equals the property name,
                ' unlike for VALUE and VALUEDB.
                Return [Get](CType(_container, ADRSST07ST01View).KANWLAND_VALUEFICColumn)
            End Get
            Set(ByVal Value As String)
                [Set](CType(_container, ADRSST07ST01View).KANWLAND_VALUEFICColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' 0710 KANWLAND 1-Code Sprache German SAP
        ''' </summary>
        <System.ComponentModel.DisplayName("KANWLAND_VALUEQMODE")>
        Public Property KANWLAND_VALUEQMODE() As String
            Get
                Return [Get](CType(_container, ADRSST07ST01View).KANWLAND_VALUEQMODEColumn)
            End Get
            Set(ByVal Value As String)
                [Set](CType(_container, ADRSST07ST01View).KANWLAND_VALUEQMODEColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' 0710 KANWLAND 1-Code Sprache German SAP
        ''' </summary>
        <System.ComponentModel.DisplayName("KANWLAND_VALUEINFOCONDPARAM")>
        Public Property KANWLAND_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(_container, ADRSST07ST01View).KANWLAND_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal Value As String)
                [Set](CType(_container, ADRSST07ST01View).KANWLAND_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' 0710 KANWLAND 1-Code Sprache German SAP
        ''' </summary>
        <System.ComponentModel.DisplayName("KANWLAND")>
        Public Property KANWLAND_VALUEDB() As String
            Get
                ' The DisplayName KANWLAND matches ADRSST07ST01Row.KANWLAND, which also reads
                ' VALUEDB. This setter writes the view column directly, so the KANWLAND setter,
                ' which also resets VALUE, VALUE1 and VALUE2, is not called on this path.
                Return [Get](CType(_container, ADRSST07ST01View).KANWLAND_VALUEDBColumn)
            End Get
            Set(ByVal Value As String)
                [Set](CType(_container, ADRSST07ST01View).KANWLAND_VALUEDBColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' 0710 KANWLAND 1-Code Sprache German SAP
        ''' </summary>
        <System.ComponentModel.DisplayName("KANWLAND_VALUE1")>
        Public Property KANWLAND_VALUE1() As String
            Get
                Return [Get](CType(_container, ADRSST07ST01View).KANWLAND_VALUE1Column)
            End Get
            Set(ByVal Value As String)
                [Set](CType(_container, ADRSST07ST01View).KANWLAND_VALUE1Column, Value)
            End Set
        End Property
        ''' <summary>
        ''' 0710 KANWLAND 1-Code Sprache German SAP
        ''' </summary>
        <System.ComponentModel.DisplayName("KANWLAND_VALUE2")>
        Public Property KANWLAND_VALUE2() As String
            Get
                ' VALUE2 is the child column tagged DESC2 in KANWLANDTable.AddColumns.
                Return [Get](CType(_container, ADRSST07ST01View).KANWLAND_VALUE2Column)
            End Get
            Set(ByVal Value As String)
                [Set](CType(_container, ADRSST07ST01View).KANWLAND_VALUE2Column, Value)
            End Set
        End Property

    End Class

#End Region

End Class

End Namespace
