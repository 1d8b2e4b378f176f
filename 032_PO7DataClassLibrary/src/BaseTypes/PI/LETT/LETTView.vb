' Holds LETT records in a typed table and presents them, together with columns from a FAMILYID
' child table, as a flat view. LETTTable owns the LETT rows and, when built from a LETTDocument,
' creates eight child tables and links LETT.PKEY to each child's REFPKEY. Five of the child tables
' are LETTST tables defined in their own view classes. FAMILYIDTable, USERDATZUIDBERTable and
' USERDATAENIDBERTable are declared in this class. LETTRow reaches its child rows by looking up
' its PKEY in each child table's REFPKEY index, creating child rows on demand, while LETTView
' builds ten view columns in CreateColumns and LETTRowView reads and writes through them.
Imports System.ComponentModel
Imports ObroFen.Collections.Generic
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PI.LETT

Partial Public Class LETTView
    Inherits Global.ObroFen.Data.Specialized.ModelView

    '====================================================================
    '== Column Names
    Protected _LETT_APLDATEColumn As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' Each column field maps one source column of LETTTable or FAMILYIDTable. All ten stay Nothing
    ''' until CreateColumns assigns them. LETTRowView reads these fields directly rather than
    ''' through the public accessors.
    ''' </summary>
    Protected _LETT_APLNUMBERColumn As ModelColumn(Of String, String)
    Protected _LETT_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _LETT_PKEYColumn As ModelColumn(Of String, String)
    Protected _LETT_PUBDATEColumn As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' The FAMILYID_ fields take their source columns from FAMILYIDTable rather than LETTTable, so
    ''' the view carries family values next to the LETT values.
    ''' </summary>
    Protected _FAMILYID_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUEDB is the column LETTRow.FAMILYID reads and writes. LETTRowView shows it under the
    ''' display name FAMILYID, while VALUE is shown as FAMILYID_DESC.
    ''' </summary>
    Protected _FAMILYID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FAMILYID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FAMILYID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FAMILYID_VALUEQMODEColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a fresh LETTTable from the document, which also creates the child tables and
    ''' relations, and hands it to the table constructor below through MyClass.
    ''' </summary>
    Public Sub New(document As LETTDocument)
        MyClass.New(New LETTTable(document))
    End Sub

    ''' <summary>
    ''' Passes the name LETT to the base. CreateColumns looks the table up in _tables under that
    ''' same name.
    ''' </summary>
    Public Sub New(mt As LETTTable)
        MyBase.New("LETT", mt)
    End Sub
    ''' <summary>
    ''' Variant for a view tied to a parent row view and a relation; both are passed to the base
    ''' unchanged, together with the name LETT.
    ''' </summary>
    Public Sub New(parentRow As LETTRowView, relation As ModelRelation)
        MyBase.New("LETT", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the previous constructor, but the parent is a raw LETTRow instead of a row view.
    ''' </summary>
    Public Sub New(parentRow As LETTTable.LETTRow, relation As ModelRelation)
        MyBase.New("LETT", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches the LETT and FAMILYID tables from _tables, then builds one view column per exposed
    ''' source column and adds it to Columns. The columns go in a fixed order: five LETT columns,
    ''' then five FAMILYID columns. Both lookups expect the entries to exist and to hold exactly
    ''' these table types; any other type makes the CType cast throw.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' _tables is cast to PeerToPeerDictionary to reach Value by key. The key LETT is the same
        ' name the constructors pass to the base.
        Dim mt As LETTTable = CType(CType(_tables, PeerToPeerDictionary(Of String, Global.ObroFen.Data.ModelTable)).Value("LETT"), LETTTable)
        ' FAMILYID is fetched separately because these columns belong to the child table, so the
        ' FAMILYID table must be present in _tables as well.
        Dim mtFAMILYID As FAMILYIDTable = CType(CType(_tables, PeerToPeerDictionary(Of String, Global.ObroFen.Data.ModelTable)).Value("FAMILYID"), FAMILYIDTable)

        '------------------------------------------------------------
        '-- LETT_APLDATE
        _LETT_APLDATEColumn = New ModelColumn(Of Date, Date)("LETT_APLDATE", mt.APLDATEColumn, Nothing)
        ' Each view column name is the source table name plus the source column name, here
        ' LETT_APLDATE. This keeps LETT and FAMILYID names apart in one Columns collection.
        Columns.Add(_LETT_APLDATEColumn)

        '------------------------------------------------------------
        '-- LETT_APLNUMBER
        _LETT_APLNUMBERColumn = New ModelColumn(Of String, String)("LETT_APLNUMBER", mt.APLNUMBERColumn, Nothing)
        Columns.Add(_LETT_APLNUMBERColumn)

        '------------------------------------------------------------
        '-- LETT_BEZEICHNUNG
        _LETT_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("LETT_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing)
        Columns.Add(_LETT_BEZEICHNUNGColumn)

        '------------------------------------------------------------
        '-- LETT_PKEY
        _LETT_PKEYColumn = New ModelColumn(Of String, String)("LETT_PKEY", mt.PKEYColumn, Nothing)
        ' The LETT key is exposed as an ordinary view column. Child rows store this same value in
        ' REFPKEY.
        Columns.Add(_LETT_PKEYColumn)

        '------------------------------------------------------------
        '-- LETT_PUBDATE
        _LETT_PUBDATEColumn = New ModelColumn(Of Date, Date)("LETT_PUBDATE", mt.PUBDATEColumn, Nothing)
        ' The two Date columns come from LETTTable columns declared with Date.MinValue where the
        ' string columns use Nothing.
        Columns.Add(_LETT_PUBDATEColumn)

        '------------------------------------------------------------
        '-- FAMILYID_VALUE
        _FAMILYID_VALUEColumn = New ModelColumn(Of String, String)("FAMILYID_VALUE", mtFAMILYID.VALUEColumn, Nothing)
        ' From here on the source is mtFAMILYID, the child table that LETTRow reaches through
        ' FAMILYID_Row using its first matching row.
        Columns.Add(_FAMILYID_VALUEColumn)

        '------------------------------------------------------------
        '-- FAMILYID_VALUEDB
        _FAMILYID_VALUEDBColumn = New ModelColumn(Of String, String)("FAMILYID_VALUEDB", mtFAMILYID.VALUEDBColumn, Nothing)
        ' VALUEDB and VALUE are the pair that the LETTRow.FAMILYID setter writes together.
        Columns.Add(_FAMILYID_VALUEDBColumn)

        '------------------------------------------------------------
        '-- FAMILYID_VALUEFIC
        _FAMILYID_VALUEFICColumn = New ModelColumn(Of String, String)("FAMILYID_VALUEFIC", mtFAMILYID.VALUEFICColumn, Nothing)
        ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE are exposed here, but the LETTRow.FAMILYID
        ' setter leaves them as they are.
        Columns.Add(_FAMILYID_VALUEFICColumn)

        '------------------------------------------------------------
        '-- FAMILYID_VALUEINFOCONDPARAM
        _FAMILYID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FAMILYID_VALUEINFOCONDPARAM", mtFAMILYID.VALUEINFOCONDPARAMColumn, Nothing)
        Columns.Add(_FAMILYID_VALUEINFOCONDPARAMColumn)

        '------------------------------------------------------------
        '-- FAMILYID_VALUEQMODE
        _FAMILYID_VALUEQMODEColumn = New ModelColumn(Of String, String)("FAMILYID_VALUEQMODE", mtFAMILYID.VALUEQMODEColumn, Nothing)
        ' Adding a view column takes four steps: a field, a Columns.Add here, an accessor, and a
        ' LETTRowView property that reads the field.
        Columns.Add(_FAMILYID_VALUEQMODEColumn)
    End Sub

    '====================================================================
    '== Column Accessors
    Public ReadOnly Property LETT_APLDATEColumn As ModelColumn(Of Date, Date)
        Get
            ' Each accessor returns the field assigned in CreateColumns, so it yields Nothing if
            ' read before CreateColumns has run.
            Return _LETT_APLDATEColumn
        End Get
    End Property

    Public ReadOnly Property LETT_APLNUMBERColumn As ModelColumn(Of String, String)
        Get
            Return _LETT_APLNUMBERColumn
        End Get
    End Property

    Public ReadOnly Property LETT_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _LETT_BEZEICHNUNGColumn
        End Get
    End Property

    Public ReadOnly Property LETT_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _LETT_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property LETT_PUBDATEColumn As ModelColumn(Of Date, Date)
        Get
            Return _LETT_PUBDATEColumn
        End Get
    End Property

    Public ReadOnly Property FAMILYID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FAMILYID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FAMILYID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FAMILYID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property FAMILYID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FAMILYID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FAMILYID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FAMILYID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FAMILYID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FAMILYID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps a source row in a LETTRowView bound to this view. innerRow must be a
    ''' LETTTable.LETTRow; any other row type makes CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New LETTRowView(Me, CType(innerRow, LETTTable.LETTRow))
    End Function

    ''' <summary>
    ''' Reports LETTRowView, the class NewRow creates. If either one changes, both need to change
    ''' together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(LETTRowView)
        End Get
    End Property


    '====================================================================
    '== Table: LETT
    Public Class LETTTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The five columns of a LETT row. PKEY is flagged IsPKey, and it is the value every child
        ''' table matches through its REFPKEY column.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        Public ReadOnly APLNUMBERColumn As New ModelColumn(Of String)("APLNUMBER", Nothing)
        ''' <summary>
        ''' The Date columns take Date.MinValue as their second argument, where the string columns
        ''' take Nothing.
        ''' </summary>
        Public ReadOnly APLDATEColumn As New ModelColumn(Of Date)("APLDATE", Date.MinValue)
        Public ReadOnly PUBDATEColumn As New ModelColumn(Of Date)("PUBDATE", Date.MinValue)

        ''' <summary>
        ''' Bare constructor used by Clone. It adds the columns and calls InitClass, but it takes no
        ''' document and builds no child tables or relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LETT")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Full constructor. The steps run in order: columns, child tables, relations, then
        ''' InitClass. Each relation names a child table's REFPKEY column, so CreateChildTables runs
        ''' first to build the tables those names refer to.
        ''' </summary>
        Public Sub New(document As LETTDocument)
            MyBase.New("LETT", document)
            AddColumns()
            CreateChildTables()
            ' Each relation links LETT.PKEY to REFPKEY in one child table and is named LETT_ plus
            ' the child table name. A new child table needs a line like this one in addition to
            ' its entry in CreateChildTables.
            CreateRelation("LETT_LETTST02", Columns.Column("PKEY"), Column("LETTST02", "REFPKEY"), True)
            CreateRelation("LETT_LETTST03", Columns.Column("PKEY"), Column("LETTST03", "REFPKEY"), True)
            CreateRelation("LETT_LETTST04", Columns.Column("PKEY"), Column("LETTST04", "REFPKEY"), True)
            CreateRelation("LETT_LETTST05", Columns.Column("PKEY"), Column("LETTST05", "REFPKEY"), True)
            CreateRelation("LETT_LETTST01", Columns.Column("PKEY"), Column("LETTST01", "REFPKEY"), True)
            CreateRelation("LETT_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("LETT_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            ' The last relation ties in FAMILYID, the table LETTView draws five of its columns
            ' from.
            CreateRelation("LETT_FAMILYID", Columns.Column("PKEY"), Column("FAMILYID", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies through InitClone, starting from the bare constructor. The copy therefore begins
        ''' with the five columns but without the child tables and relations that the document
        ''' constructor builds.
        ''' </summary>
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return InitClone(New LETTTable())
        End Function

        ''' <summary>
        ''' Adds the columns in declaration order. Both constructors call it before any other step
        ''' that reads Columns, such as Columns.Column("PKEY") in the relations.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(APLNUMBERColumn)
            Columns.Add(APLDATEColumn)
            Columns.Add(PUBDATEColumn)
        End Sub

        ''' <summary>
        ''' Overridable, so a derived class can replace this set of tables. Each table added here
        ''' also needs a matching CreateRelation call in the document constructor.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim childTable As Object
            ' Each child table is constructed with this LETTTable as its parent. The five LETTST
            ' tables come from their own view classes; the other three are declared in LETTView.
            childTable = New LETTST02View.LETTST02Table(Me)
            childTable = New LETTST03View.LETTST03Table(Me)
            childTable = New LETTST04View.LETTST04Table(Me)
            childTable = New LETTST05View.LETTST05Table(Me)
            childTable = New LETTST01View.LETTST01Table(Me)
            childTable = New USERDATZUIDBERTable(Me)
            childTable = New USERDATAENIDBERTable(Me)
            childTable = New FAMILYIDTable(Me)
        End Sub

        ''' <summary>
        ''' Returns a LETTView over this table through the LETTTable constructor. parentRelation and
        ''' parentRow are not passed to the new view.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As Global.ObroFen.Data.ModelView
            Return New LETTView(Me)
        End Function

        ''' <summary>
        ''' Gives each new LETT row initialPrimaryKeyValue as its key. The three child tables in
        ''' this class use the row's RowIdentifier instead.
        ''' </summary>
        Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates a typed LETTRow and passes it through InitRow, so its key is set before the
        ''' caller receives it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New LETTRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(LETTRow)
            End Get
        End Property
        ''' <summary>
        ''' LETT reports PO7DataSource. The three child tables declared in this class report
        ''' PO7MasterDataValue.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.PO7DataSource
            End Get
        End Property

        ''' <summary>
        ''' Typed row for LETT. Its column properties cast _container to LETTTable, so the row works
        ''' only inside a LETTTable. Child rows are not held on the row: each access searches the
        ''' child table's REFPKEY index for this row's current PKEY.
        ''' </summary>
        Public Class LETTRow
            Inherits Global.ObroFen.Data.ModelRow

            Public Sub New(table As LETTTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Changing PKEY after child rows exist leaves those rows with the old value in
            ''' REFPKEY. The child lookups below match the current PKEY, so they will no longer find
            ''' them.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTTable).PKEYColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTTable).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTTable).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property APLNUMBER As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTTable).APLNUMBERColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTTable).APLNUMBERColumn, value)
                End Set
            End Property

            Public Property APLDATE As Date
                Get
                    Return Me.Get(Of Date)(CType(_container, LETTTable).APLDATEColumn)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(CType(_container, LETTTable).APLDATEColumn, value)
                End Set
            End Property

            Public Property PUBDATE As Date
                Get
                    Return Me.Get(Of Date)(CType(_container, LETTTable).PUBDATEColumn)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(CType(_container, LETTTable).PUBDATEColumn, value)
                End Set
            End Property

            '== LETTST02
            Default Public ReadOnly Property LETTST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As LETTST02View.LETTST02Table.LETTST02Row
                Get
                    ' Default property, so row(i) on a LETTRow means LETTST02_Row(i). It returns
                    ' the LETTST02 row at position rowIndex among those whose REFPKEY equals this
                    ' PKEY. If there are too few and ensureRow is True, it appends rows until that
                    ' position exists; otherwise it returns Nothing.
                    Dim row As LETTST02View.LETTST02Table.LETTST02Row
                    ' Gets the LETTST02 child table by name and casts it to its typed table class.
                    Dim childTable As LETTST02View.LETTST02Table = CType(GetSafeChildTableProperties("LETTST02"), LETTST02View.LETTST02Table)
                    ' The index is keyed on REFPKEY alone, and Rows takes the key values as an
                    ' array holding just PKEY. rowIndex counts positions in this collection; it is
                    ' not matched against the IDX column.
                    Dim rows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    ' Example: with 3 matching rows, rowIndex 0 to 2 return existing rows, while
                    ' rowIndex 3 falls through to the branches below.
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), LETTST02View.LETTST02Table.LETTST02Row)
                    ElseIf ensureRow Then
                        ' Each pass adds one row, and the loop repeats while rows.Count <=
                        ' rowIndex, so it relies on rows counting the rows just added. Example: 1
                        ' existing row, rowIndex 3, ensureRow True: rows with IDX 1, 2 and 3 are
                        ' added, and the one with IDX 3 is returned.
                        Do
                            row = CType(childTable.NewRow(), LETTST02View.LETTST02Table.LETTST02Row)
                            ' The child key is a new GUID in format N, which is 32 hex digits
                            ' without hyphens. It replaces whatever key NewRow gave the row.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            ' IDX is the count before this row is added, so new rows are numbered
                            ' upward from the current count.
                            row.IDX = rows.Count
                            ' AddRow is called on the child table through its ModelTable type. The
                            ' new row then matches this PKEY in later lookups.
                            CType(childTable, Global.ObroFen.Data.ModelTable).AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        ' No row at rowIndex and ensureRow False: the property returns Nothing and
                        ' adds nothing.
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Returns every LETTST02 row for this PKEY from the same index lookup, without
            ''' creating any rows. The result is empty when there are none.
            ''' </summary>
            Public ReadOnly Property LETTST02_Rows As IEnumerable(Of LETTST02View.LETTST02Table.LETTST02Row)
                Get
                    Dim childTable As LETTST02View.LETTST02Table = CType(GetSafeChildTableProperties("LETTST02"), LETTST02View.LETTST02Table)
                    Return CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of LETTST02View.LETTST02Table.LETTST02Row)()
                End Get
            End Property

            '== LETTST03
            Public ReadOnly Property LETTST03_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As LETTST03View.LETTST03Table.LETTST03Row
                Get
                    ' Same find-or-append logic as LETTST02_Row. This property is not Default, so
                    ' it must be called by name, for example row.LETTST03_Row(0, True).
                    Dim row As LETTST03View.LETTST03Table.LETTST03Row
                    Dim childTable As LETTST03View.LETTST03Table = CType(GetSafeChildTableProperties("LETTST03"), LETTST03View.LETTST03Table)
                    Dim rows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), LETTST03View.LETTST03Table.LETTST03Row)
                    ElseIf ensureRow Then
                        Do
                            row = CType(childTable.NewRow(), LETTST03View.LETTST03Table.LETTST03Row)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            ' Example: no existing LETTST03 rows and rowIndex 0: one row with IDX
                            ' 0 is added and returned.
                            row.IDX = rows.Count
                            CType(childTable, Global.ObroFen.Data.ModelTable).AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the LETTST03 rows of this LETT row without creating any.
            ''' </summary>
            Public ReadOnly Property LETTST03_Rows As IEnumerable(Of LETTST03View.LETTST03Table.LETTST03Row)
                Get
                    Dim childTable As LETTST03View.LETTST03Table = CType(GetSafeChildTableProperties("LETTST03"), LETTST03View.LETTST03Table)
                    Return CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of LETTST03View.LETTST03Table.LETTST03Row)()
                End Get
            End Property

            '== LETTST04
            Public ReadOnly Property LETTST04_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As LETTST04View.LETTST04Table.LETTST04Row
                Get
                    ' LETTST04 follows the same pattern; only the child table name and the row
                    ' types differ.
                    Dim row As LETTST04View.LETTST04Table.LETTST04Row
                    Dim childTable As LETTST04View.LETTST04Table = CType(GetSafeChildTableProperties("LETTST04"), LETTST04View.LETTST04Table)
                    Dim rows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), LETTST04View.LETTST04Table.LETTST04Row)
                    ElseIf ensureRow Then
                        Do
                            row = CType(childTable.NewRow(), LETTST04View.LETTST04Table.LETTST04Row)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            row.IDX = rows.Count
                            CType(childTable, Global.ObroFen.Data.ModelTable).AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            Public ReadOnly Property LETTST04_Rows As IEnumerable(Of LETTST04View.LETTST04Table.LETTST04Row)
                Get
                    Dim childTable As LETTST04View.LETTST04Table = CType(GetSafeChildTableProperties("LETTST04"), LETTST04View.LETTST04Table)
                    Return CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of LETTST04View.LETTST04Table.LETTST04Row)()
                End Get
            End Property

            '== LETTST05
            Public ReadOnly Property LETTST05_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As LETTST05View.LETTST05Table.LETTST05Row
                Get
                    ' rowIndex counts from 0, so rowIndex 4 with ensureRow True needs five
                    ' matching LETTST05 rows and appends rows up to that count.
                    Dim row As LETTST05View.LETTST05Table.LETTST05Row
                    Dim childTable As LETTST05View.LETTST05Table = CType(GetSafeChildTableProperties("LETTST05"), LETTST05View.LETTST05Table)
                    Dim rows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), LETTST05View.LETTST05Table.LETTST05Row)
                    ElseIf ensureRow Then
                        Do
                            row = CType(childTable.NewRow(), LETTST05View.LETTST05Table.LETTST05Row)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            row.IDX = rows.Count
                            CType(childTable, Global.ObroFen.Data.ModelTable).AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            Public ReadOnly Property LETTST05_Rows As IEnumerable(Of LETTST05View.LETTST05Table.LETTST05Row)
                Get
                    Dim childTable As LETTST05View.LETTST05Table = CType(GetSafeChildTableProperties("LETTST05"), LETTST05View.LETTST05Table)
                    Return CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of LETTST05View.LETTST05Table.LETTST05Row)()
                End Get
            End Property

            '== LETTST01
            Public ReadOnly Property LETTST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As LETTST01View.LETTST01Table.LETTST01Row
                Get
                    ' LETTST01 uses the same find-or-append rule. It is listed last here, as it is
                    ' in CreateChildTables and in the relation list.
                    Dim row As LETTST01View.LETTST01Table.LETTST01Row
                    Dim childTable As LETTST01View.LETTST01Table = CType(GetSafeChildTableProperties("LETTST01"), LETTST01View.LETTST01Table)
                    Dim rows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count > rowIndex Then
                        row = CType(rows(rowIndex), LETTST01View.LETTST01Table.LETTST01Row)
                    ElseIf ensureRow Then
                        Do
                            row = CType(childTable.NewRow(), LETTST01View.LETTST01Table.LETTST01Row)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            row.IDX = rows.Count
                            CType(childTable, Global.ObroFen.Data.ModelTable).AddRow(row)
                        Loop While rows.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            Public ReadOnly Property LETTST01_Rows As IEnumerable(Of LETTST01View.LETTST01Table.LETTST01Row)
                Get
                    Dim childTable As LETTST01View.LETTST01Table = CType(GetSafeChildTableProperties("LETTST01"), LETTST01View.LETTST01Table)
                    Return CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of LETTST01View.LETTST01Table.LETTST01Row)()
                End Get
            End Property

            '== USERDATZUIDBER
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    ' Single-row child. It returns the first USERDATZUIDBER row for this PKEY and,
                    ' if none exists, creates and adds one, even on a plain read. Unlike the
                    ' indexed properties, it has no ensureRow switch and does not set IDX.
                    Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Dim childTable As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    Dim rows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    ' Only rows(0) is used. Any further rows with the same REFPKEY are not reached
                    ' by this property or by Author.
                    If rows.Count <> 0 Then
                        row = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        row = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        ' The new row gets a GUID key in format N, and its REFPKEY ties it to this
                        ' LETT row, so the next call finds it through the index instead of
                        ' creating another.
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        CType(childTable, Global.ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Author reads VALUEDB of the USERDATZUIDBER row. Reading it adds that child row if it
            ''' is missing.
            ''' </summary>
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With USERDATZUIDBER_Row
                        ' Writes only when Compare.String reports a difference, and then sets
                        ' VALUEDB and VALUE to the same text, so after a set Author and
                        ' Author_DESC agree. The With block fetches the child row once, so both
                        ' writes go to the same row.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Author_DESC reads VALUE. It can differ from Author if VALUE or VALUEDB is written
            ''' directly on the child row.
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property

            '== USERDATAENIDBER
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    ' Same find-or-create rule as USERDATZUIDBER_Row, applied to the
                    ' USERDATAENIDBER child table.
                    Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Dim childTable As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    Dim rows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        row = CType(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        CType(childTable, Global.ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' LastModifiedBy maps to VALUEDB of the USERDATAENIDBER row, so reading it can add
            ''' that row.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With USERDATAENIDBER_Row
                        ' The child row is evaluated once for the whole With block. This holds
                        ' even when this call is the one that creates the row.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE, which the setter above keeps equal to VALUEDB.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            '== FAMILYID
            Public ReadOnly Property FAMILYID_Row As FAMILYIDTable.FAMILYIDRow
                Get
                    ' Finds or creates the FAMILYID child row the same way as the other single-row
                    ' children. LETTView takes its five FAMILYID_ columns from this table.
                    Dim row As FAMILYIDTable.FAMILYIDRow
                    Dim childTable As FAMILYIDTable = CType(GetSafeChildTableProperties("FAMILYID"), FAMILYIDTable)
                    Dim rows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = CType(rows(0), FAMILYIDTable.FAMILYIDRow)
                    Else
                        row = CType(childTable.NewRow(), FAMILYIDTable.FAMILYIDRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        CType(childTable, Global.ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' FAMILYID reads and writes VALUEDB. The setter leaves VALUEFIC, VALUEQMODE and
            ''' VALUEINFOCONDPARAM of the row as they are.
            ''' </summary>
            Public Property FAMILYID As String
                Get
                    Return FAMILYID_Row.VALUEDB
                End Get
                Set(value As String)
                    With FAMILYID_Row
                        ' Example: VALUEDB is "A" and value is "B": both VALUEDB and VALUE become
                        ' "B". If Compare.String counts the old and new text as equal, nothing is
                        ' written.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE. LETTRowView shows the same source column under the display name
            ''' FAMILYID_DESC.
            ''' </summary>
            Public ReadOnly Property FAMILYID_DESC As String
                Get
                    Return FAMILYID_Row.VALUE
                End Get
            End Property
        End Class
    End Class

    '====================================================================
    '== Table: FAMILYID
    Public Class FAMILYIDTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Child table columns. PKEY is the row's own key, REFPKEY holds the parent LETT PKEY, and
        ''' IDX is an Integer column declared with 0; LETTRow never sets IDX for this table.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' VALUE and VALUEDB are the two columns that LETTRow.FAMILYID keeps in step. The other
        ''' VALUE columns are exposed through LETTView.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Bare constructor for Clone. It has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FAMILYID")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the table under the name FAMILYID with the LETT table as parent.
        ''' LETTRow.FAMILYID_Row and CreateColumns both look the table up by this name.
        ''' </summary>
        Public Sub New(parentTable As LETTTable)
            MyBase.New("FAMILYID", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone starts from the bare constructor, so the copy begins without a parent table.
        ''' </summary>
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return InitClone(New FAMILYIDTable())
        End Function

        ''' <summary>
        ''' Columns go in order: keys, IDX, then the VALUE columns.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' New rows take their RowIdentifier as primary key. LETTRow.FAMILYID_Row then overwrites
        ''' it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The typed row is built first, so InitRow can set its key before it is returned.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FAMILYIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(FAMILYIDRow)
            End Get
        End Property
        ''' <summary>
        ''' Reported as PO7MasterDataValue, like the other two child tables declared in this class.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.PO7MasterDataValue
            End Get
        End Property

        ''' <summary>
        ''' Typed row. Each property casts _container to FAMILYIDTable, so the row works only inside
        ''' that table.
        ''' </summary>
        Public Class FAMILYIDRow
            Inherits Global.ObroFen.Data.ModelRow

            Public Sub New(table As FAMILYIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, FAMILYIDTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, FAMILYIDTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY is matched against LETT.PKEY by the index lookup in LETTRow.FAMILYID_Row.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, FAMILYIDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, FAMILYIDTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' LETTRow never sets IDX on FAMILYID rows.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, FAMILYIDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, FAMILYIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, FAMILYIDTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, FAMILYIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, FAMILYIDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, FAMILYIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, FAMILYIDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, FAMILYIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, FAMILYIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, FAMILYIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the value LETTRow.FAMILYID returns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, FAMILYIDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, FAMILYIDTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    '====================================================================
    '== Table: USERDATZUIDBER
    Public Class USERDATZUIDBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Same key columns as FAMILYIDTable, plus five ID columns placed ahead of the five VALUE
        ''' columns, thirteen columns in all.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' Author and Author_DESC use only VALUEDB and VALUE. The ID columns are reached through
        ''' this row's own properties.
        ''' </summary>
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Constructed by LETTTable.CreateChildTables with the LETT table as parent, under the name
        ''' that USERDATZUIDBER_Row looks up.
        ''' </summary>
        Public Sub New(parentTable As LETTTable)
            MyBase.New("USERDATZUIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
        End Function

        ''' <summary>
        ''' Columns are added in field order. A new column needs a field, an entry here and a row
        ''' property.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' The row key starts as RowIdentifier and is replaced by a GUID when LETTRow creates the
        ''' row.
        ''' </summary>
        Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Reports PO7MasterDataValue.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.PO7MasterDataValue
            End Get
        End Property

        ''' <summary>
        ''' Typed row for the table behind Author. Its properties cast _container to
        ''' USERDATZUIDBERTable.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits Global.ObroFen.Data.ModelRow

            Public Sub New(table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY links the row to the PKEY of one LETT row.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the value LETTRow.Author returns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    '====================================================================
    '== Table: USERDATAENIDBER
    Public Class USERDATAENIDBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Same thirteen columns as USERDATZUIDBERTable. This table backs LETTRow.LastModifiedBy.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Constructed by CreateChildTables under the name USERDATAENIDBER, which
        ''' USERDATAENIDBER_Row uses to find it.
        ''' </summary>
        Public Sub New(parentTable As LETTTable)
            MyBase.New("USERDATAENIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable())
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' The row key comes from RowIdentifier, as in the other two child tables declared in this
        ''' class.
        ''' </summary>
        Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.PO7MasterDataValue
            End Get
        End Property

        ''' <summary>
        ''' Typed row for the LastModifiedBy child. Its properties cast _container to
        ''' USERDATAENIDBERTable.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits Global.ObroFen.Data.ModelRow

            Public Sub New(table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is what LastModifiedBy returns; the setter there writes it together with
            ''' VALUE.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    '====================================================================
    '== RowView: LETT
    Partial Public Class LETTRowView
        Inherits Global.ObroFen.Data.ModelRowView

        '== LETT_APLDATE
        <DisplayName("APLDATE")>
        Public Property LETT_APLDATE As Date
            Get
                ' Each property casts _container to LETTView and passes one of its protected
                ' column fields, so the row view must belong to a LETTView. The fields are filled
                ' only once CreateColumns has run.
                Return Me.Get(Of Date)(CType(_container, LETTView)._LETT_APLDATEColumn)
            End Get
            Set(value As Date)
                ' The bracketed [Set] form calls the same method as Me.Set in the other setters.
                Me.[Set](Of Date)(CType(_container, LETTView)._LETT_APLDATEColumn, value)
            End Set
        End Property
        '== LETT_APLNUMBER
        <DisplayName("APLNUMBER")>
        Public Property LETT_APLNUMBER As String
            Get
                Return Me.Get(Of String)(CType(_container, LETTView)._LETT_APLNUMBERColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, LETTView)._LETT_APLNUMBERColumn, value)
            End Set
        End Property
        '== LETT_BEZEICHNUNG
        <DisplayName("BEZEICHNUNG")>
        Public Property LETT_BEZEICHNUNG As String
            Get
                Return Me.Get(Of String)(CType(_container, LETTView)._LETT_BEZEICHNUNGColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, LETTView)._LETT_BEZEICHNUNGColumn, value)
            End Set
        End Property
        '== LETT_PKEY
        <DisplayName("PKEY")>
        Public Property LETT_PKEY As String
            Get
                ' Maps to the LETT key column, the value child rows carry in REFPKEY.
                Return Me.Get(Of String)(CType(_container, LETTView)._LETT_PKEYColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, LETTView)._LETT_PKEYColumn, value)
            End Set
        End Property
        '== LETT_PUBDATE
        <DisplayName("PUBDATE")>
        Public Property LETT_PUBDATE As Date
            Get
                Return Me.Get(Of Date)(CType(_container, LETTView)._LETT_PUBDATEColumn)
            End Get
            Set(value As Date)
                Me.Set(Of Date)(CType(_container, LETTView)._LETT_PUBDATEColumn, value)
            End Set
        End Property

        '== FAMILYID_VALUE
        <DisplayName("FAMILYID_DESC")>
        Public Property FAMILYID_VALUE As String
            Get
                ' The display name is FAMILYID_DESC, matching LETTRow.FAMILYID_DESC, which also
                ' reads VALUE.
                Return Me.Get(Of String)(CType(_container, LETTView)._FAMILYID_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, LETTView)._FAMILYID_VALUEColumn, value)
            End Set
        End Property

        '== FAMILYID_VALUEDB
        <DisplayName("FAMILYID")>
        Public Property FAMILYID_VALUEDB As String
            Get
                ' Shown as FAMILYID, the name of the LETTRow property that reads and writes
                ' VALUEDB.
                Return Me.Get(Of String)(CType(_container, LETTView)._FAMILYID_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, LETTView)._FAMILYID_VALUEDBColumn, value)
            End Set
        End Property

        '== FAMILYID_VALUEFIC
        <DisplayName("FAMILYID_VALUEFIC")>
        Public Property FAMILYID_VALUEFIC As String
            Get
                ' The remaining FAMILYID properties use their own names as display names.
                Return Me.Get(Of String)(CType(_container, LETTView)._FAMILYID_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, LETTView)._FAMILYID_VALUEFICColumn, value)
            End Set
        End Property

        '== FAMILYID_VALUEINFOCONDPARAM
        <DisplayName("FAMILYID_VALUEINFOCONDPARAM")>
        Public Property FAMILYID_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(_container, LETTView)._FAMILYID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, LETTView)._FAMILYID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        '== FAMILYID_VALUEQMODE
        <DisplayName("FAMILYID_VALUEQMODE")>
        Public Property FAMILYID_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(_container, LETTView)._FAMILYID_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, LETTView)._FAMILYID_VALUEQMODEColumn, value)
            End Set
        End Property

    End Class

End Class

End Namespace
