' Defines a data model for PJEVST01 records: a table owned by a PJEV parent, a one-per-row EAMSID
' sub-table, and a view that joins EAMSID and CUBEID value columns onto each PJEVST01 row. A
' PJEVST01Table built from a parent creates its PJEVST01ST01 and EAMSID child tables, then links
' each child's REFPKEY to its own PKEY. Row accessors use those REFPKEY indexes to find children,
' and some of them create missing children on demand. CreateView picks a PJEVST01View constructor
' from the parent row's runtime type. Each view row reads and writes through the ten named view
' columns built in CreateColumns.
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVView
Imports PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST01View
Imports PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST01ST01View
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions.Compare
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic
Imports System.ComponentModel

Namespace BaseTypes.PI.PJEV

Partial Public Class PJEVST01View
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' The five EAMSID-backed view columns are assigned in CreateColumns, so each property returns
    ''' Nothing until that override has run.
    ''' </summary>
    Protected _EAMSID_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property EAMSID_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _EAMSID_VALUEColumn
        End Get
    End Property
    Protected _EAMSID_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property EAMSID_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _EAMSID_VALUEDBColumn
        End Get
    End Property
    Protected _EAMSID_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property EAMSID_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _EAMSID_VALUEFICColumn
        End Get
    End Property
    Protected _EAMSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property EAMSID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _EAMSID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Protected _EAMSID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property EAMSID_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _EAMSID_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' The five CUBEID-backed columns mirror the EAMSID set one to one: VALUE, VALUEDB, VALUEFIC,
    ''' VALUEINFOCONDPARAM and VALUEQMODE.
    ''' </summary>
    Protected _CUBEID_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CUBEID_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _CUBEID_VALUEColumn
        End Get
    End Property
    Protected _CUBEID_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CUBEID_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _CUBEID_VALUEDBColumn
        End Get
    End Property
    Protected _CUBEID_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CUBEID_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _CUBEID_VALUEFICColumn
        End Get
    End Property
    Protected _CUBEID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CUBEID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _CUBEID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Protected _CUBEID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property CUBEID_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _CUBEID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Builds a view over the whole table with no parent filter; CreateView uses this when no
    ''' parent row is given.
    ''' </summary>
    Public Sub New(ByVal mt As PJEVST01Table)
        MyBase.New("PJEV_PJEVST01", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads pass the relation to the base, which scopes the view to the
    ''' children of that parent; they differ only in which parent row type they accept.
    ''' </summary>
    Public Sub New(ByVal parentRow As PJEVRowView, ByVal relation As ModelRelation)
        MyBase.New("PJEV_PJEVST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PJEVTable.PJEVRow, ByVal relation As ModelRelation)
        MyBase.New("PJEV_PJEVST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PJEVST01RowView, ByVal relation As ModelRelation)
        MyBase.New("PJEV_PJEVST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PJEVST01Table.PJEVST01Row, ByVal relation As ModelRelation)
        MyBase.New("PJEV_PJEVST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Each view column pairs a prefixed view name with a column of a joined table, and the prefix
    ''' keeps the equally named columns of EAMSID and CUBEID apart.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The joined tables are looked up by name and cast to their typed classes, so a table
        ' registered under "EAMSID" or "CUBEID" with another type makes this cast throw.
        Dim myEAMSIDTable As EAMSIDTable = DirectCast(_tables.Value("EAMSID"), EAMSIDTable)
        Dim mCUBEIDTable As CUBEIDTable = DirectCast(_tables.Value("CUBEID"), CUBEIDTable)
        ' Every column is both stored in its field, for the typed row-view properties, and added
        ' to Columns, so the base view sees it.
        _EAMSID_VALUEColumn = New ModelColumn(Of String, String)("EAMSID_VALUE", myEAMSIDTable.VALUEColumn)
        Columns.Add(_EAMSID_VALUEColumn)
        _EAMSID_VALUEDBColumn = New ModelColumn(Of String, String)("EAMSID_VALUEDB", myEAMSIDTable.VALUEDBColumn)
        Columns.Add(_EAMSID_VALUEDBColumn)
        _EAMSID_VALUEFICColumn = New ModelColumn(Of String, String)("EAMSID_VALUEFIC", myEAMSIDTable.VALUEFICColumn)
        Columns.Add(_EAMSID_VALUEFICColumn)
        _EAMSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EAMSID_VALUEINFOCONDPARAM", myEAMSIDTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_EAMSID_VALUEINFOCONDPARAMColumn)
        _EAMSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("EAMSID_VALUEQMODE", myEAMSIDTable.VALUEQMODEColumn)
        Columns.Add(_EAMSID_VALUEQMODEColumn)
        _CUBEID_VALUEColumn = New ModelColumn(Of String, String)("CUBEID_VALUE", mCUBEIDTable.VALUEColumn)
        Columns.Add(_CUBEID_VALUEColumn)
        _CUBEID_VALUEDBColumn = New ModelColumn(Of String, String)("CUBEID_VALUEDB", mCUBEIDTable.VALUEDBColumn)
        Columns.Add(_CUBEID_VALUEDBColumn)
        _CUBEID_VALUEFICColumn = New ModelColumn(Of String, String)("CUBEID_VALUEFIC", mCUBEIDTable.VALUEFICColumn)
        Columns.Add(_CUBEID_VALUEFICColumn)
        _CUBEID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CUBEID_VALUEINFOCONDPARAM", mCUBEIDTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_CUBEID_VALUEINFOCONDPARAMColumn)
        _CUBEID_VALUEQMODEColumn = New ModelColumn(Of String, String)("CUBEID_VALUEQMODE", mCUBEIDTable.VALUEQMODEColumn)
        Columns.Add(_CUBEID_VALUEQMODEColumn)
    End Sub

    ''' <summary>
    ''' Runs the base registration first and then also subscribes this view to loaded events from
    ''' the CUBEID table.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
        MyBase.AddLoadedHandler(loadable)
        AddLoadedHandler(Me, Tables.Value("CUBEID"))
    End Sub

    ''' <summary>
    ''' Wraps each inner row in the typed row view; the DirectCast throws if the inner row is not a
    ''' PJEVST01Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New PJEVST01RowView(Me, DirectCast(innerRow, PJEVST01Table.PJEVST01Row))
    End Function

    ''' <summary>
    ''' Tells the base view which class its rows have, matching what NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(PJEVST01RowView)
        End Get
    End Property
    ''' <summary>
    ''' Level-one child table of PJEV whose rows link to their parent through REFPKEY and own
    ''' PJEVST01ST01 and EAMSID child rows keyed by their PKEY.
    ''' </summary>
    Public Class PJEVST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the primary key; InitRow fills it from the row identifier when a row is created.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
        ''' <summary>
        ''' IDX defaults to 0, which is what a row keeps when nobody assigns a position.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

        ''' <summary>
        ''' Used by Clone; it adds the columns but creates no child tables and no relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("PJEVST01")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As PJEVTable)
            MyBase.New("PJEVST01", parentTable)
            AddColumns()
            ' Child tables must exist before the relations, because CreateRelation finds their
            ' REFPKEY columns by table name.
            CreateChildTables()
            ' Both relations join this table's PKEY to the child's REFPKEY, which is the key the
            ' row accessors below look up.
            CreateRelation("PJEVST01_PJEVST01ST01", Columns.Column("PKEY"), Column("PJEVST01ST01", "REFPKEY"), True)
            CreateRelation("PJEVST01_EAMSID", Columns.Column("PKEY"), Column("EAMSID", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy starts from the parameterless constructor, so it gets this table's columns but
        ''' not its child tables or relations.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PJEVST01Table)
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
        End Sub

        ''' <summary>
        ''' The new tables are not kept in locals; each gets this table as its parent, and the row
        ''' accessors later reach them by name.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim myPJEVST01ST01 = New PJEVST01ST01Table(Me)
            Dim myEAMSID = New EAMSIDTable(Me)
        End Sub

        ''' <summary>
        ''' Matches the parent row against four known types, most specific per branch; an unknown
        ''' type falls back to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' No parent row gives an unfiltered view over all rows of this table.
            If parentRow Is Nothing Then
                Return New PJEVST01View(Me)
            ElseIf TypeOf parentRow Is PJEVRowView Then
                Return New PJEVST01View(CType(parentRow, PJEVRowView), parentRelation)
            ElseIf TypeOf parentRow Is PJEVTable.PJEVRow Then
                Return New PJEVST01View(CType(parentRow, PJEVTable.PJEVRow), parentRelation)
            ElseIf TypeOf parentRow Is PJEVST01RowView Then
                Return New PJEVST01View(CType(parentRow, PJEVST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is PJEVST01Row Then
                Return New PJEVST01View(CType(parentRow, PJEVST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Seeds the primary key with the row's own identifier, so a row has a PKEY as soon as
        ''' NewRow returns.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function


        ''' <summary>
        ''' Creates a typed row and runs it through InitRow; the row is not added to the table here.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New PJEVST01Table.PJEVST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(PJEVST01Table.PJEVST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Ranks this table as the first child level below PJEV; EAMSIDTable sits one level lower.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.ChildTableLevel1
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties read and write through the owning table's column fields, cast
        ''' from the row container.
        ''' </summary>
        Public Class PJEVST01Row
            Inherits ModelRow

            Sub New(ByVal table As PJEVST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](CType(Me._container, PJEVST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PJEVST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](CType(Me._container, PJEVST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PJEVST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](CType(Me._container, PJEVST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PJEVST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(Me._container, PJEVST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PJEVST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](CType(Me._container, PJEVST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PJEVST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](CType(Me._container, PJEVST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(Me._container, PJEVST01Table).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the child PJEVST01ST01 row at a position among the rows whose REFPKEY equals
            ''' this PKEY. With ensureRow False a missing position gives Nothing. With ensureRow
            ''' True, missing rows are created up to that position.
            ''' </summary>
            Default Public ReadOnly Property PJEVST01ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As PJEVST01ST01Table.PJEVST01ST01Row
                Get

                    Dim result As PJEVST01ST01Table.PJEVST01ST01Row
                    ' Finds the child table by name through the base row's helper, then gets its
                    ' REFPKEY index to find children without a scan.
                    Dim tablePJEVST01ST01 As PJEVST01ST01Table = DirectCast(Me.GetSafeChildTableProperties("PJEVST01ST01"), PJEVST01ST01Table)
                    Dim indexPJEVST01ST01 = tablePJEVST01ST01.IndexContainer.GetIndex(tablePJEVST01ST01.REFPKEYColumn)
                    ' rest holds this row's children in the index's order; rowIndex picks by
                    ' position in that list, not by the IDX value.
                    Dim rest = indexPJEVST01ST01.Rows(PKEY)
                    If rest.Count > rowIndex Then
                        result = DirectCast(rest(rowIndex), PJEVST01ST01Table.PJEVST01ST01Row)
                    Else
                        If ensureRow = True Then

                            ' Adds rows until rest is long enough. This only ends if rest shows
                            ' rows added by AddRow, since nothing else changes its Count. Example:
                            ' with no children and rowIndex 2, rows with IDX 0, 1 and 2 are added,
                            ' and the last one created is returned.
                            Do
                                result = DirectCast(tablePJEVST01ST01.NewRow, PJEVST01ST01Table.PJEVST01ST01Row)
                                ' The generated PKEY replaces the one InitRow assigned; format "N"
                                ' gives 32 hex digits without hyphens.
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                ' IDX is set to the count before the add, giving the new row the
                                ' next position after the existing ones.
                                result.IDX = rest.Count
                                tablePJEVST01ST01.AddRow(result)
                            Loop Until rest.Count > rowIndex
                        Else
                            ' Without ensureRow a missing position is not an error; callers must
                            ' handle Nothing.
                            result = Nothing
                        End If

                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Read-only listing of all children keyed by this PKEY; unlike the default property it
            ''' never creates rows.
            ''' </summary>
            Public ReadOnly Property PJEVST01ST01_Rows As IEnumerable(Of PJEVST01ST01Table.PJEVST01ST01Row)
                Get
                    Dim tablePJEVST01ST01 As PJEVST01ST01Table = DirectCast(Me.GetSafeChildTableProperties("PJEVST01ST01"), PJEVST01ST01Table)
                    Dim indexPJEVST01ST01 = tablePJEVST01ST01.IndexContainer.GetIndex(tablePJEVST01ST01.REFPKEYColumn)
                    Return indexPJEVST01ST01.Rows(PKEY).AsEnumerable(Of PJEVST01ST01Table.PJEVST01ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Read-only getter that also writes: when no EAMSID row refers to this PKEY, it
            ''' creates and adds one, so every read yields a row.
            ''' </summary>
            ReadOnly Property EAMSID_Row As EAMSIDTable.EAMSIDRow
                Get
                    Dim result As EAMSIDTable.EAMSIDRow
                    Dim tableEAMSID As EAMSIDTable = DirectCast(Me.GetSafeChildTableProperties("EAMSID"), EAMSIDTable)
                    Dim indexEAMSID = tableEAMSID.IndexContainer.GetIndex(tableEAMSID.REFPKEYColumn)
                    Dim rest = indexEAMSID.Rows(PKEY)
                    ' If several EAMSID rows refer to this PKEY, only the first in index order is
                    ' used.
                    If rest.Count <> 0 Then
                        result = DirectCast(rest(0), EAMSIDTable.EAMSIDRow)
                    Else
                        ' The created row keeps IDX at its default 0 and empty value columns, so a
                        ' first read of EAMSID gives the default of an unset VALUEDB.
                        result = DirectCast(tableEAMSID.NewRow, EAMSIDTable.EAMSIDRow)
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        tableEAMSID.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Exposes the EAMSID child's VALUEDB as a plain string on this row, creating the child
            ''' on first use through EAMSID_Row.
            ''' </summary>
            Public Property EAMSID As String
                Get
                    Return EAMSID_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim row As EAMSIDTable.EAMSIDRow = EAMSID_Row
                    ' Writes only when the library comparison finds the values different, which
                    ' avoids marking the row changed on a no-op assignment.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        ' Both columns get the same value, so setting EAMSID also replaces the
                        ' description in VALUE. Example: VALUEDB "A" set to "B" stores "B" in
                        ' both; setting "B" again changes nothing, so a VALUE set elsewhere stays.
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Description side of the pair: returns VALUE, which the EAMSID setter overwrites on
            ''' each real change.
            ''' </summary>
            Public ReadOnly Property EAMSID_DESC As String
                Get
                    Return EAMSID_Row.VALUE
                End Get
            End Property

        End Class
    End Class

    ''' <summary>
    ''' Level-two child table holding the EAMSID values of a PJEVST01 row, linked by REFPKEY to the
    ''' parent PKEY.
    ''' </summary>
    Public Class EAMSIDTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' VALUEDB and VALUE are the columns the parent row uses for the EAMSID key and its
        ''' description; the FIC, QMODE and INFOCONDPARAM columns are reached only through the view.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Parameterless form used by Clone; the copy has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("EAMSID")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Takes the PJEVST01 table as parent; the parent's constructor calls this from
        ''' CreateChildTables.
        ''' </summary>
        Public Sub New(ByVal parentTable As PJEVST01Table)
            MyBase.New("EAMSID", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New EAMSIDTable)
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

        End Sub

        ''' <summary>
        ''' Same seeding as the parent table: the primary key starts as the row identifier until a
        ''' caller replaces it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New EAMSIDTable.EAMSIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(EAMSIDTable.EAMSIDRow)
            End Get
        End Property

        ''' <summary>
        ''' One level below PJEVST01Table, which reports ChildTableLevel1.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.ChildTableLevel2
            End Get
        End Property

        ''' <summary>
        ''' Typed row for EAMSID; every property casts the container to EAMSIDTable and goes through
        ''' that column field.
        ''' </summary>
        Public Class EAMSIDRow
            Inherits ModelRow

            Sub New(ByVal table As EAMSIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](CType(Me._container, EAMSIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, EAMSIDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(Me._container, EAMSIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, EAMSIDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](CType(Me._container, EAMSIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(Me._container, EAMSIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](CType(Me._container, EAMSIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, EAMSIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(Me._container, EAMSIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, EAMSIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(Me._container, EAMSIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, EAMSIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(Me._container, EAMSIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, EAMSIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](CType(Me._container, EAMSIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, EAMSIDTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

    Partial Public Class PJEVST01RowView
        Inherits ModelRowView

#Region "Columns"
        ''' <summary>
        ''' The display names swap the naming: the VALUE column shows as EAMSID_DESC and VALUEDB
        ''' shows as EAMSID, matching the EAMSID and EAMSID_DESC properties of the table row.
        ''' </summary>
        <DisplayName("EAMSID_DESC")>
        Public Property EAMSID_VALUE() As String
            Get
                Return [Get](DirectCast(_container, PJEVST01View).EAMSID_VALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, PJEVST01View).EAMSID_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes go through the view column set up in CreateColumns, which is bound to
        ''' EAMSID's VALUEDB column.
        ''' </summary>
        <DisplayName("EAMSID")>
        Public Property EAMSID_VALUEDB() As String
            Get
                Return [Get](DirectCast(_container, PJEVST01View).EAMSID_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, PJEVST01View).EAMSID_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("EAMSID_VALUEFIC")>
        Public Property EAMSID_VALUEFIC() As String
            Get
                Return [Get](DirectCast(_container, PJEVST01View).EAMSID_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, PJEVST01View).EAMSID_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("EAMSID_VALUEINFOCONDPARAM")>
        Public Property EAMSID_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(_container, PJEVST01View).EAMSID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, PJEVST01View).EAMSID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("EAMSID_VALUEQMODE")>
        Public Property EAMSID_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(_container, PJEVST01View).EAMSID_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, PJEVST01View).EAMSID_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The CUBEID columns use the same naming as the EAMSID ones: VALUE is displayed as
        ''' CUBEID_DESC and VALUEDB as CUBEID.
        ''' </summary>
        <DisplayName("CUBEID_DESC")>
        Public Property CUBEID_VALUE() As String
            Get
                Return [Get](DirectCast(_container, PJEVST01View).CUBEID_VALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, PJEVST01View).CUBEID_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Bound to CUBEID's VALUEDB column through the view; there is no compare-before-write
        ''' here, unlike the EAMSID setter on the table row.
        ''' </summary>
        <DisplayName("CUBEID")>
        Public Property CUBEID_VALUEDB() As String
            Get
                Return [Get](DirectCast(_container, PJEVST01View).CUBEID_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, PJEVST01View).CUBEID_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("CUBEID_VALUEFIC")>
        Public Property CUBEID_VALUEFIC() As String
            Get
                Return [Get](DirectCast(_container, PJEVST01View).CUBEID_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, PJEVST01View).CUBEID_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("CUBEID_VALUEINFOCONDPARAM")>
        Public Property CUBEID_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(_container, PJEVST01View).CUBEID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, PJEVST01View).CUBEID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Each accessor casts _container to PJEVST01View, so a row view placed in any other
        ''' container throws on access.
        ''' </summary>
        <DisplayName("CUBEID_VALUEQMODE")>
        Public Property CUBEID_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(_container, PJEVST01View).CUBEID_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, PJEVST01View).CUBEID_VALUEQMODEColumn, value)
            End Set
        End Property


#End Region
    End Class
End Class
End Namespace
