' Defines a typed data model for HISTCNTXST01 records and their LFLD child list, built on the
' model table and view base classes it inherits. HISTCNTXST01Table holds the stored columns and
' creates the HISTCNTXST01ST01 and LFLD child tables. It links each child to itself by matching
' the child's REFPKEY to its own PKEY, and its rows find or create child rows through an index on
' REFPKEY. LFLDTable is the list table whose rows carry the value strings. HISTCNTXST01View lays
' columns of both tables side by side, so a HISTCNTXST01RowView shows four HISTCNTXST01 fields and
' six LFLD fields at once, with the two Int16 flags surfaced as Boolean.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Common
Imports PatConstants
Imports StringHlp

Namespace BaseTypes.PS.HISTCNTX
    Partial Public Class HISTCNTXST01View
        Inherits Specialized.ModelView

        ''' <summary>
        ''' Builds a view over the whole table with no parent row; CreateView picks this overload
        ''' when it is given no parent row. Every constructor passes the same view name, so all
        ''' views of this type share it whichever parent they hang under.
        ''' </summary>
        Public Sub New(ByVal mt As HISTCNTXST01Table)
            MyBase.New("HISTCNTX_HISTCNTXST01", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of the parent: HISTCNTX row
        ''' view, HISTCNTX row, HISTCNTXST01 row view or HISTCNTXST01 row. All of them forward the
        ''' row and the relation to the base unchanged, and CreateView chooses among them by the
        ''' runtime type of the row.
        ''' </summary>
        Public Sub New(ByVal parentRow As HISTCNTXView.HISTCNTXRowView, ByVal relation As ModelRelation)
            MyBase.New("HISTCNTX_HISTCNTXST01", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As HISTCNTXView.HISTCNTXTable.HISTCNTXRow, ByVal relation As ModelRelation)
            MyBase.New("HISTCNTX_HISTCNTXST01", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Accepting a HISTCNTXST01 row or row view as parent lets this view be nested under a row
        ''' of its own type, as CreateView below allows.
        ''' </summary>
        Public Sub New(ByVal parentRow As HISTCNTXST01RowView, ByVal relation As ModelRelation)
            MyBase.New("HISTCNTX_HISTCNTXST01", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As HISTCNTXST01Table.HISTCNTXST01Row, ByVal relation As ModelRelation)
            MyBase.New("HISTCNTX_HISTCNTXST01", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Called by the base view to set up its columns. It fetches both source tables from
        ''' _tables by name, so entries named HISTCNTXST01 and LFLD must be registered there before
        ''' this runs. Each view column wraps one table column under a name prefixed with its table,
        ''' and the order of the Columns.Add calls sets the view's column order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim vt As HISTCNTXST01Table = CType(_tables.Value("HISTCNTXST01"), HISTCNTXST01Table)
            Dim vtH As LFLDTable = CType(_tables.Value("LFLD"), LFLDTable)

            ' The two flag columns are stored as Int16 but exposed as Boolean, with
            ' Int16BooleanConverter translating between view value and stored value; the Boolean
            ' properties of HISTCNTXST01RowView depend on this pairing.
            _HISTCNTXST01_ABBREVIATIONColumn = New ModelColumn(Of Boolean, Int16)("HISTCNTXST01_ABBREVIATION", vt.ABBREVIATIONColumn, New ObroFen.ValueConverter.Int16BooleanConverter(), False)
            Columns.Add(_HISTCNTXST01_ABBREVIATIONColumn)

            _HISTCNTXST01_COMMENTREQUIREDColumn = New ModelColumn(Of Boolean, Int16)("HISTCNTXST01_COMMENTREQUIRED", vt.COMMENTREQUIREDColumn, New ObroFen.ValueConverter.Int16BooleanConverter(), False)
            Columns.Add(_HISTCNTXST01_COMMENTREQUIREDColumn)

            ' LFLDPARAM and ST01LEVEL keep the same type on both sides, so they need no converter.
            _HISTCNTXST01_LFLDPARAMColumn = New ModelColumn(Of String, String)("HISTCNTXST01_LFLDPARAM", vt.LFLDPARAMColumn)
            Columns.Add(_HISTCNTXST01_LFLDPARAMColumn)

            _HISTCNTXST01_ST01LEVELColumn = New ModelColumn(Of Int64, Int64)("HISTCNTXST01_ST01LEVEL", vt.ST01LEVELColumn)
            Columns.Add(_HISTCNTXST01_ST01LEVELColumn)

            ' From here the columns come from the LFLD table instead of HISTCNTXST01, which is how
            ' one view row shows its LFLD child's values next to the parent fields. None of the
            ' PKEY, REFPKEY, REFPKEYMAIN, IDX or USERDAT columns of either table is exposed, so
            ' the view offers no way to edit those links.
            _LFLD_VALUEColumn = New ModelColumn(Of String, String)("LFLD_VALUE", vtH.VALUEColumn)
            Columns.Add(_LFLD_VALUEColumn)

            _LFLD_VALUE1Column = New ModelColumn(Of String, String)("LFLD_VALUE1", vtH.VALUE1Column)
            Columns.Add(_LFLD_VALUE1Column)

            ' VALUEDB is the same column the row's LFLD property reads and writes;
            ' HISTCNTXST01RowView displays it under the name LFLD.
            _LFLD_VALUEDBColumn = New ModelColumn(Of String, String)("LFLD_VALUEDB", vtH.VALUEDBColumn)
            Columns.Add(_LFLD_VALUEDBColumn)

            _LFLD_VALUEFICColumn = New ModelColumn(Of String, String)("LFLD_VALUEFIC", vtH.VALUEFICColumn)
            Columns.Add(_LFLD_VALUEFICColumn)

            _LFLD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LFLD_VALUEINFOCONDPARAM", vtH.VALUEINFOCONDPARAMColumn)
            Columns.Add(_LFLD_VALUEINFOCONDPARAMColumn)

            _LFLD_VALUEQMODEColumn = New ModelColumn(Of String, String)("LFLD_VALUEQMODE", vtH.VALUEQMODEColumn)
            Columns.Add(_LFLD_VALUEQMODEColumn)

        End Sub

        ''' <summary>
        ''' The backing fields stay Nothing until CreateColumns assigns them, so the public column
        ''' properties below return Nothing if read before the base view has called it.
        ''' </summary>
        Protected _HISTCNTXST01_ABBREVIATIONColumn As ModelColumn(Of Boolean, Int16)
        Public ReadOnly Property HISTCNTXST01_ABBREVIATIONColumn As ModelColumn(Of Boolean, Int16)
            Get
                Return _HISTCNTXST01_ABBREVIATIONColumn
            End Get
        End Property
        Protected _HISTCNTXST01_COMMENTREQUIREDColumn As ModelColumn(Of Boolean, Int16)
        Public ReadOnly Property HISTCNTXST01_COMMENTREQUIREDColumn As ModelColumn(Of Boolean, Int16)
            Get
                Return _HISTCNTXST01_COMMENTREQUIREDColumn
            End Get
        End Property
        Protected _HISTCNTXST01_LFLDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property HISTCNTXST01_LFLDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _HISTCNTXST01_LFLDPARAMColumn
            End Get
        End Property
        Protected _HISTCNTXST01_ST01LEVELColumn As ModelColumn(Of Int64, Int64)
        Public ReadOnly Property HISTCNTXST01_ST01LEVELColumn As ModelColumn(Of Int64, Int64)
            Get
                Return _HISTCNTXST01_ST01LEVELColumn
            End Get
        End Property
        ''' <summary>
        ''' The LFLD_* fields wrap LFLD table columns, even though their values are read and written
        ''' through HISTCNTXST01RowView.
        ''' </summary>
        Protected _LFLD_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property LFLD_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _LFLD_VALUEColumn
            End Get
        End Property
        Protected _LFLD_VALUE1Column As ModelColumn(Of String, String)
        Public ReadOnly Property LFLD_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _LFLD_VALUE1Column
            End Get
        End Property
        Protected _LFLD_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property LFLD_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _LFLD_VALUEDBColumn
            End Get
        End Property
        Protected _LFLD_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property LFLD_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _LFLD_VALUEFICColumn
            End Get
        End Property
        Protected _LFLD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property LFLD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _LFLD_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _LFLD_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property LFLD_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _LFLD_VALUEQMODEColumn
            End Get
        End Property

        ' Typed Rows

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Wraps each underlying row in a typed HISTCNTXST01RowView. The cast assumes every
            ' inner row handed to this view is a HISTCNTXST01Row; any other row type throws
            ' InvalidCastException.
            Return New HISTCNTXST01RowView(Me, CType(innerRow, HISTCNTXST01Table.HISTCNTXST01Row))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow creates, so code that inspects RowType sees
        ''' HISTCNTXST01RowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(HISTCNTXST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Stored table behind the view. It holds the HISTCNTXST01 columns, creates the
        ''' HISTCNTXST01ST01 and LFLD child tables, and builds the PKEY-to-REFPKEY relations that
        ''' its row accessors follow.
        ''' </summary>
        Public Class HISTCNTXST01Table
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' Parameterless constructor used by Clone. It adds the columns but, unlike the parent
            ''' constructor, creates no child tables and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("HISTCNTXST01")
                ' VB runs the instance field initializers right after MyBase.New, so the column
                ' fields that AddColumns adds already hold their objects at this point.
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As HISTCNTXView.HISTCNTXTable)
                MyBase.New("HISTCNTXST01", parentTable)
                AddColumns()
                ' The child tables are created before the relations because each CreateRelation
                ' call looks up the child's REFPKEY column by table name.
                CreateChildTables()

                ' Links each HISTCNTXST01ST01 row to its parent where REFPKEY equals PKEY; the
                ' HISTCNTXST01ST01_Row indexer finds children the same way, through an index on
                ' REFPKEY.
                CreateRelation(
                 "HISTCNTXST01_HISTCNTXST01ST01",
                 Columns.Column("PKEY"),
                 Column("HISTCNTXST01ST01", "REFPKEY"),
                 True
                )

                ' Same link for the LFLD child table, whose rows LFLD_Row looks up.
                CreateRelation(
                 "HISTCNTXST01_LFLD",
                 Columns.Column("PKEY"),
                 Column("LFLD", "REFPKEY"),
                 True
                )

                ' Init Class
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Builds the copy from the parameterless constructor, so the new instance starts
                ' with the columns only before the base InitClone works on it.
                Return MyBase.InitClone(New HISTCNTXST01Table())
            End Function

            ''' <summary>
            ''' The order here sets the table's column order; the typed row properties reach their
            ''' columns through the fields, not by position.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(LFLDPARAMColumn)
                Columns.Add(ST01LEVELColumn)
                Columns.Add(ABBREVIATIONColumn)
                Columns.Add(COMMENTREQUIREDColumn)
            End Sub

            ''' <summary>
            ''' Each child table is given this table as its parent when constructed, and later code
            ''' reaches the children by name. The method is Overridable, but the relations in the
            ''' constructor still expect tables named HISTCNTXST01ST01 and LFLD to exist once it
            ''' returns.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim ct As HISTCNTXST01ST01View.HISTCNTXST01ST01Table
                Dim ch As LFLDTable
                ct = New HISTCNTXST01ST01View.HISTCNTXST01ST01Table(Me)
                ch = New LFLDTable(Me)
            End Sub
            ''' <summary>
            ''' Maps a parent row to the matching view constructor. The type checks run top to
            ''' bottom and the first match wins. With no parent row the view covers the whole table,
            ''' and a parent row of any other type falls back to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim result As ModelView
                If parentRow Is Nothing Then
                    result = New HISTCNTXST01View(Me)
                ElseIf TypeOf (parentRow) Is HISTCNTXView.HISTCNTXRowView Then
                    result = New HISTCNTXST01View(CType(parentRow, HISTCNTXView.HISTCNTXRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is HISTCNTXView.HISTCNTXTable.HISTCNTXRow Then
                    result = New HISTCNTXST01View(CType(parentRow, HISTCNTXView.HISTCNTXTable.HISTCNTXRow), parentRelation)
                ElseIf TypeOf (parentRow) Is HISTCNTXST01RowView Then
                    result = New HISTCNTXST01View(CType(parentRow, HISTCNTXST01RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is HISTCNTXST01Table.HISTCNTXST01Row Then
                    result = New HISTCNTXST01View(CType(parentRow, HISTCNTXST01Table.HISTCNTXST01Row), parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function
            ' Typed Rows

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every new row gets a primary key at once by copying its RowIdentifier into the
                ' key column, so a row has a key even if the caller never sets PKEY.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Always goes through InitRow, so any row built here already carries a key.
                Return InitRow(New HISTCNTXST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(HISTCNTXST01Row)
                End Get
            End Property

            ' Properties

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' Reports Declaration, where LFLDTable below reports List.
                    Return enumTableKind.Declaration
                End Get
            End Property

            ' Columns

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }

            ''' <summary>
            ''' The column fields are public ReadOnly instance fields created once per table
            ''' instance. Because AddColumns adds these very objects, each table, a clone included,
            ''' has its own column objects.
            ''' </summary>
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")

            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")

            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)

            Public ReadOnly LFLDPARAMColumn As New ModelColumn(Of String)("LFLDPARAM")

            Public ReadOnly ST01LEVELColumn As New ModelColumn(Of Int64)("ST01LEVEL", 0)

            ''' <summary>
            ''' Stored as Int16 and shown by the view as Boolean through Int16BooleanConverter; the
            ''' typed row below exposes the raw Int16.
            ''' </summary>
            Public ReadOnly ABBREVIATIONColumn As New ModelColumn(Of Int16)("ABBREVIATION", 0)


            Public ReadOnly COMMENTREQUIREDColumn As New ModelColumn(Of Int16)("COMMENTREQUIRED", 0)


#Region "Typed Row"
            ''' <summary>
            ''' Typed row of HISTCNTXST01Table. Every property casts _container to HISTCNTXST01Table
            ''' to reach its column field, so an instance works only while its container is that
            ''' table type.
            ''' </summary>
            Public Class HISTCNTXST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As HISTCNTXST01Table)
                    MyBase.New(table)
                End Sub

                ' Property Value for Column PKEY as String
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, HISTCNTXST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' PKEY is also the value the child accessors look up in REFPKEY. Changing
                        ' it after children exist makes the lookups below miss them, and LFLD_Row
                        ' would then create a new LFLD row.
                        [Set](CType(_container, HISTCNTXST01Table).PKEYColumn, value)
                    End Set
                End Property

                ' Property Value for Column USERDATZUIDBER as String
                Public Property USERDATZUIDBER() As String
                    Get
                        Return [Get](CType(_container, HISTCNTXST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, HISTCNTXST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                ' Property Value for Column USERDATAENIDBER as String
                Public Property USERDATAENIDBER() As String
                    Get
                        Return [Get](CType(_container, HISTCNTXST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, HISTCNTXST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                ' Property Value for Column REFPKEY as String
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, HISTCNTXST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, HISTCNTXST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                ' Property Value for Column REFPKEYMAIN as String
                Public Property REFPKEYMAIN() As String
                    Get
                        Return [Get](CType(_container, HISTCNTXST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, HISTCNTXST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ' Property Value for Column IDX as Integer
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, HISTCNTXST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, HISTCNTXST01Table).IDXColumn, value)
                    End Set
                End Property

                ' Property Value for Column LFLDPARAM as String
                Public Property LFLDPARAM() As String
                    Get
                        Return [Get](CType(_container, HISTCNTXST01Table).LFLDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, HISTCNTXST01Table).LFLDPARAMColumn, value)
                    End Set
                End Property

                ' Property Value for Column ST01LEVEL as Long
                Public Property ST01LEVEL() As Long
                    Get
                        Return [Get](CType(_container, HISTCNTXST01Table).ST01LEVELColumn)
                    End Get
                    Set(ByVal value As Long)
                        [Set](CType(_container, HISTCNTXST01Table).ST01LEVELColumn, value)
                    End Set
                End Property

                ' Property Value for Column ABBREVIATION as Int16
                Public Property ABBREVIATION() As Int16
                    Get
                        ' Returns the raw stored Int16; HISTCNTXST01RowView is where the same
                        ' column reads as Boolean.
                        Return [Get](CType(_container, HISTCNTXST01Table).ABBREVIATIONColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](CType(_container, HISTCNTXST01Table).ABBREVIATIONColumn, value)
                    End Set
                End Property

                ' Property Value for Column COMMENTREQUIRED as Int16
                Public Property COMMENTREQUIRED() As Int16
                    Get
                        Return [Get](CType(_container, HISTCNTXST01Table).COMMENTREQUIREDColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](CType(_container, HISTCNTXST01Table).COMMENTREQUIREDColumn, value)
                    End Set
                End Property

                ' Collection Accessors for ChildRelation HISTCNTXST01_HISTCNTXST01ST01 with Child Table HISTCNTXST01ST01
                Default Public ReadOnly Property [HISTCNTXST01ST01_Row](ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As HISTCNTXST01ST01View.HISTCNTXST01ST01Table.HISTCNTXST01ST01Row
                    Get
                        ' Default indexer: row(i) returns the i-th HISTCNTXST01ST01 child of this
                        ' row, counted from 0 in the order the index yields them. The child table
                        ' is fetched by name through GetSafeChildTableProperties.
                        Dim CT As HISTCNTXST01ST01View.HISTCNTXST01ST01Table = CType(GetSafeChildTableProperties(
                         "HISTCNTXST01ST01"
                        ), HISTCNTXST01ST01View.HISTCNTXST01ST01Table)

                        Dim keyColumns As ModelColumn() = {CT.REFPKEYColumn}
                        ' The index on REFPKEY groups child rows by parent key, so looking it up
                        ' with this row's PKEY yields only this row's children.
                        Dim Rows As ModelRowCollection = CT.IndexContainer.GetIndex(keyColumns).Rows(PKEY)

                        ' For example, with 2 children, rowIndex 1 returns the second one, while
                        ' rowIndex 2 returns Nothing unless ensureRow is True.
                        If Rows.Count > rowIndex Then
                            Return CType(Rows(rowIndex), HISTCNTXST01ST01View.HISTCNTXST01ST01Table.HISTCNTXST01ST01Row)
                        ElseIf ensureRow = True Then
                            Dim r As HISTCNTXST01ST01View.HISTCNTXST01ST01Table.HISTCNTXST01ST01Row
                            ' Appends rows until the requested index exists, filling any gap on
                            ' the way. With 1 child and rowIndex 3, three rows are added with IDX
                            ' 1, 2 and 3, and the last one is returned. The loop ends only because
                            ' Rows grows as AddRow runs, so the index collection must reflect new
                            ' rows at once.
                            Do
                                r = CType(CT.NewRow(), HISTCNTXST01ST01View.HISTCNTXST01ST01Table.HISTCNTXST01ST01Row)
                                ' A fresh GUID in N format, 32 hex digits without hyphens,
                                ' replaces whatever key NewRow gave the row.
                                r.PKEY = System.Guid.NewGuid.ToString("N")
                                r.REFPKEY = PKEY
                                ' IDX is read before AddRow, so it equals the number of this
                                ' parent's children that came before the row: 0 for the first.
                                r.IDX = Rows.Count
                                CT.AddRow(r)
                            Loop Until Rows.Count > rowIndex
                            Return r
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Returns all children of this row as typed rows, found through the same REFPKEY
                ''' index as the indexer; unlike the indexer it never creates rows.
                ''' </summary>
                Public ReadOnly Property HISTCNTXST01ST01_Rows As IEnumerable(Of HISTCNTXST01ST01View.HISTCNTXST01ST01Table.HISTCNTXST01ST01Row)
                    Get
                        Dim CT As HISTCNTXST01ST01View.HISTCNTXST01ST01Table = CType(GetSafeChildTableProperties(
                         "HISTCNTXST01ST01"
                        ), HISTCNTXST01ST01View.HISTCNTXST01ST01Table)

                        Dim keyColumns As ModelColumn() = {CT.REFPKEYColumn}
                        Dim Rows As ModelRowCollection = CT.IndexContainer.GetIndex(keyColumns).Rows(PKEY)
                        Return Rows.AsEnumerable(Of HISTCNTXST01ST01View.HISTCNTXST01ST01Table.HISTCNTXST01ST01Row)
                    End Get
                End Property

                ''' <summary>
                ''' Returns the LFLD child of this row, creating and adding one when none exists, so
                ''' merely reading it can add a row to the LFLD table. When several LFLD rows share
                ''' this REFPKEY, only the first is ever returned.
                ''' </summary>
                Public ReadOnly Property LFLD_Row As LFLDTable.LFLDRow
                    Get
                        Dim CT As LFLDTable = CType(GetSafeChildTableProperties("LFLD"), LFLDTable)

                        Dim keyColumns As ModelColumn() = {CT.REFPKEYColumn}
                        Dim Rows As ModelRowCollection = CT.IndexContainer.GetIndex(keyColumns).Rows(PKEY)

                        If Rows.Count > 0 Then Return CType(Rows(0), LFLDTable.LFLDRow)

                        ' The new row gets a GUID key and this row's PKEY as REFPKEY but no IDX,
                        ' so it keeps whatever IDX the LFLD table gives new rows.
                        Dim NewRow As LFLDTable.LFLDRow = CType(CT.NewRow(), LFLDTable.LFLDRow)
                        NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                        NewRow.REFPKEY = PKEY
                        CT.AddRow(NewRow)
                        Return NewRow

                    End Get
                End Property

                ''' <summary>
                ''' Text of the LFLD child kept in VALUEDB. Both reading and writing go through
                ''' LFLD_Row, so either one creates the child row if it is missing.
                ''' </summary>
                Public Property LFLD As String
                    Get
                        Return LFLD_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With LFLD_Row
                            ' The write happens only when the new text differs by
                            ' CommonFunctions.Compare.String, so an equal value leaves VALUE and
                            ' VALUE1 as they are. For example, if VALUEDB is A, setting A changes
                            ' nothing, while setting B gives VALUEDB B, VALUE B and VALUE1
                            ' Nothing.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' Specialcoding: LFLD-Liste : LFLD und VALUE identisch !
                                .VALUE = value
                                ' Specialcoding: LFLD-Liste : VALUE1 bleibt leer !
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE, which the LFLD setter keeps equal to VALUEDB; the view shows the
                ''' same column under the display name LFLD_DESC. Like LFLD, it creates the child
                ''' row when none exists.
                ''' </summary>
                Public ReadOnly Property LFLD_DESC As String
                    Get
                        Return LFLD_Row.VALUE
                    End Get
                End Property

            End Class
#End Region

        End Class

        ''' <summary>
        ''' List table of value rows attached to a HISTCNTXST01 row through REFPKEY; it creates no
        ''' child tables or relations of its own.
        ''' </summary>
        Public Class LFLDTable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' Used by Clone. It runs the same AddColumns as the parent constructor, so a clone
            ''' also gets the ColFunction mark on VALUE1.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LFLD")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands the parent to the base so that this table belongs to the HISTCNTXST01Table
            ''' whose constructor then links it by REFPKEY.
            ''' </summary>
            Public Sub New(ByVal parentTable As HISTCNTXST01View.HISTCNTXST01Table)
                MyBase.New("LFLD", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New LFLDTable())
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
                ' Sets the ColFunction extended property of VALUE1 to PARAM, after the column has
                ' been added. VALUE1 is the only column in this file given that property.
                VALUE1Column.ExtendedProperties("ColFunction") = "PARAM"
            End Sub

            ' Typed Rows

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Same key rule as in HISTCNTXST01Table: the row identifier becomes the primary
                ' key at once, and LFLD_Row then overwrites it with a GUID string.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New LFLDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LFLDRow)
                End Get
            End Property

            ' Properties

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' Reports List, where HISTCNTXST01Table reports Declaration.
                    Return enumTableKind.List
                End Get
            End Property

            ' Columns

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }

            ''' <summary>
            ''' Holds the PKEY of the owning HISTCNTXST01 row; LFLD_Row finds this table's rows
            ''' through an index on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


            ''' <summary>
            ''' VALUE1 is the column marked PARAM in AddColumns, and the LFLD setter clears it
            ''' whenever VALUEDB changes.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")

#Region "Typed Row"
            ''' <summary>
            ''' Typed row of LFLDTable. Its properties cast _container to LFLDTable, so the row must
            ''' live in that table type.
            ''' </summary>
            Public Class LFLDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As LFLDTable)
                    MyBase.New(table)
                End Sub

                ' Property Value for Column PKEY as String
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, LFLDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, LFLDTable).PKEYColumn, value)
                    End Set
                End Property

                ' Property Value for Column REFPKEY as String
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, LFLDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, LFLDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ' Property Value for Column IDX as Integer
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, LFLDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, LFLDTable).IDXColumn, value)
                    End Set
                End Property

                ' Property Value for Column VALUE as String
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, LFLDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        ' VALUE is written directly here with no link to VALUEDB; only the LFLD
                        ' property of HISTCNTXST01Row keeps the two equal.
                        [Set](CType(_container, LFLDTable).VALUEColumn, value)
                    End Set
                End Property

                ' Property Value for Column VALUEFIC as String
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, LFLDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, LFLDTable).VALUEFICColumn, value)
                    End Set
                End Property

                ' Property Value for Column VALUEQMODE as String
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, LFLDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, LFLDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ' Property Value for Column VALUEINFOCONDPARAM as String
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, LFLDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, LFLDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ' Property Value for Column VALUEDB as String
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, LFLDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Setting VALUEDB here skips both the comparison and the VALUE and VALUE1
                        ' updates that HISTCNTXST01Row.LFLD performs.
                        [Set](CType(_container, LFLDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ' Property Value for Column VALUE1 as String
                Public Property VALUE1() As String
                    Get
                        Return [Get](CType(_container, LFLDTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, LFLDTable).VALUE1Column, value)
                    End Set
                End Property

            End Class
#End Region

        End Class


        ' Typed Views

        Public Class HISTCNTXST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Typed row of HISTCNTXST01View. Every property casts _container to HISTCNTXST01View
            ''' and reads or writes through that view's column, which wraps either a HISTCNTXST01 or
            ''' an LFLD table column as set up in CreateColumns.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("ABBREVIATION")>
            Public Property [HISTCNTXST01_ABBREVIATION]() As Boolean
                Get
                    ' The value comes back as Boolean because the view column pairs it with
                    ' Int16BooleanConverter; the stored Int16 stays behind the converter.
                    Return [Get](CType(_container, HISTCNTXST01View).HISTCNTXST01_ABBREVIATIONColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, HISTCNTXST01View).HISTCNTXST01_ABBREVIATIONColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("COMMENTREQUIRED")>
            Public Property [HISTCNTXST01_COMMENTREQUIRED]() As Boolean
                Get
                    Return [Get](CType(_container, HISTCNTXST01View).HISTCNTXST01_COMMENTREQUIREDColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, HISTCNTXST01View).HISTCNTXST01_COMMENTREQUIREDColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("LFLDPARAM")>
            Public Property [HISTCNTXST01_LFLDPARAM]() As String
                Get
                    Return [Get](CType(_container, HISTCNTXST01View).HISTCNTXST01_LFLDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, HISTCNTXST01View).HISTCNTXST01_LFLDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ST01LEVEL is Int64 on both the view side and the table side, so no conversion
            ''' happens here.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("ST01LEVEL")>
            Public Property [HISTCNTXST01_ST01LEVEL]() As Int64
                Get
                    Return [Get](CType(_container, HISTCNTXST01View).HISTCNTXST01_ST01LEVELColumn)
                End Get
                Set(ByVal value As Int64)
                    [Set](CType(_container, HISTCNTXST01View).HISTCNTXST01_ST01LEVELColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name LFLD_DESC matches the row's LFLD_DESC property, which reads the
            ''' same VALUE column.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("LFLD_DESC")>
            Public Property [LFLD_VALUE]() As String
                Get
                    Return [Get](CType(_container, HISTCNTXST01View).LFLD_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, HISTCNTXST01View).LFLD_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' LFLD_VALUE1 keeps its column name as display name; it is the column that the LFLD
            ''' setter clears.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("LFLD_VALUE1")>
            Public Property [LFLD_VALUE1]() As String
                Get
                    Return [Get](CType(_container, HISTCNTXST01View).LFLD_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, HISTCNTXST01View).LFLD_VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as LFLD, the same VALUEDB that the row's LFLD property uses. Writing it
            ''' here goes through the view column, not that property's setter, so the step keeping
            ''' VALUE equal to VALUEDB is not called by it.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("LFLD")>
            Public Property [LFLD_VALUEDB]() As String
                Get
                    Return [Get](CType(_container, HISTCNTXST01View).LFLD_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, HISTCNTXST01View).LFLD_VALUEDBColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("LFLD_VALUEFIC")>
            Public Property [LFLD_VALUEFIC]() As String
                Get
                    Return [Get](CType(_container, HISTCNTXST01View).LFLD_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, HISTCNTXST01View).LFLD_VALUEFICColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("LFLD_VALUEINFOCONDPARAM")>
            Public Property [LFLD_VALUEINFOCONDPARAM]() As String
                Get
                    Return [Get](CType(_container, HISTCNTXST01View).LFLD_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, HISTCNTXST01View).LFLD_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("LFLD_VALUEQMODE")>
            Public Property [LFLD_VALUEQMODE]() As String
                Get
                    Return [Get](CType(_container, HISTCNTXST01View).LFLD_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, HISTCNTXST01View).LFLD_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
