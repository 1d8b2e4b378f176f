' Builds an in-memory model for S027 records: a main table plus four single-value child tables
' (USERDATAENIDBER, USERDATZUIDBER, REFCONTEXT, REFERENCE), each joined to the main row by storing
' the main PKEY in the child's REFPKEY. Building S027Table from a document adds its columns,
' creates the four child tables, registers one PKEY-to-REFPKEY relation per child, and only then
' runs InitClass. S027Row turns each child table into one scalar property: a read finds the child
' row through an index on REFPKEY or creates and adds one, and a write updates VALUEDB and VALUE
' together. S027View flattens the main, REFCONTEXT and REFERENCE tables into prefixed view columns
' in CreateColumns, and S027RowView reads and writes each one through its owning view.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports PatConstants

Namespace BaseTypes.PO.S027
    Partial Public Class S027View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each view-column field is Protected so the nested S027RowView can read it directly
        ''' through DirectCast(_container, S027View). It is assigned only in CreateColumns, so it
        ''' stays Nothing until that override has run.
        ''' </summary>
        Protected _S027_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Read-only accessor for callers outside the class. It returns the same instance that
        ''' CreateColumns also added to Columns, so both paths reach one column object.
        ''' </summary>
        Public ReadOnly Property S027_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                Return _S027_BEZEICHNUNGColumn
            End Get
        End Property
        ''' <summary>
        ''' The only numeric view column. CreateColumns gives it Double.NaN, the same value
        ''' S027Table uses as the default of its COLOR column.
        ''' </summary>
        Protected _S027_COLORColumn As ModelColumn(Of Double, Double)
        Public ReadOnly Property S027_COLORColumn() As ModelColumn(Of Double, Double)
            Get
                Return _S027_COLORColumn
            End Get
        End Property
        ''' <summary>
        ''' Maps the main table's DESCRIPTION column into the view under the prefixed name
        ''' S027_DESCRIPTION.
        ''' </summary>
        Protected _S027_DESCRIPTIONColumn As ModelColumn(Of String, String)
        Public ReadOnly Property S027_DESCRIPTIONColumn() As ModelColumn(Of String, String)
            Get
                Return _S027_DESCRIPTIONColumn
            End Get
        End Property
        ''' <summary>
        ''' Exposes the main row's key in the view. This is the same PKEY value that every child
        ''' row's REFPKEY must equal for the child lookups in S027Row to find it.
        ''' </summary>
        Protected _S027_PKEYColumn As ModelColumn(Of String, String)
        Public ReadOnly Property S027_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _S027_PKEYColumn
            End Get
        End Property
        ''' <summary>
        ''' Maps REFCONTEXT.VALUE. S027RowView shows this column as "REFCONTEXT_DESC", which matches
        ''' S027Row.REFCONTEXT_DESC, because that property also reads VALUE.
        ''' </summary>
        Protected _REFCONTEXT_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property REFCONTEXT_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' VALUE1 and VALUE2 exist only on REFCONTEXTTable. The S027Row.REFCONTEXT setter sets both
        ''' to Nothing whenever it changes VALUEDB.
        ''' </summary>
        Protected _REFCONTEXT_VALUE1Column As ModelColumn(Of String, String)
        Public ReadOnly Property REFCONTEXT_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUE1Column
            End Get
        End Property
        ''' <summary>
        ''' Second REFCONTEXT-only value column. Like VALUE1, it is cleared when S027Row.REFCONTEXT
        ''' writes a different VALUEDB.
        ''' </summary>
        Protected _REFCONTEXT_VALUE2Column As ModelColumn(Of String, String)
        Public ReadOnly Property REFCONTEXT_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUE2Column
            End Get
        End Property
        ''' <summary>
        ''' Maps REFCONTEXT.VALUEDB. This is the value that S027Row.REFCONTEXT reads and compares,
        ''' and S027RowView shows it under the plain display name "REFCONTEXT".
        ''' </summary>
        Protected _REFCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property REFCONTEXT_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The FIC, INFOCONDPARAM and QMODE columns are not read or written by any S027Row
        ''' property. They are reached only through these view columns or through REFCONTEXTRow
        ''' directly.
        ''' </summary>
        Protected _REFCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property REFCONTEXT_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEFICColumn
            End Get
        End Property
        ''' <summary>
        ''' Maps REFCONTEXT.VALUEINFOCONDPARAM. No property shown on S027Row reads or writes it.
        ''' </summary>
        Protected _REFCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property REFCONTEXT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Maps REFCONTEXT.VALUEQMODE. No property shown on S027Row reads or writes it.
        ''' </summary>
        Protected _REFCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property REFCONTEXT_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' Maps REFERENCE.VALUE. The view shows it as "REFERENCE_DESC", matching
        ''' S027Row.REFERENCE_DESC, which also reads VALUE.
        ''' </summary>
        Protected _REFERENCE_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property REFERENCE_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _REFERENCE_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Maps REFERENCE.VALUEDB. This is the stored value behind S027Row.REFERENCE, shown in the
        ''' view as "REFERENCE".
        ''' </summary>
        Protected _REFERENCE_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property REFERENCE_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _REFERENCE_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' REFERENCETable has no VALUE1 or VALUE2 columns, so this group stops at the FIC,
        ''' INFOCONDPARAM and QMODE columns alongside VALUE and VALUEDB.
        ''' </summary>
        Protected _REFERENCE_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property REFERENCE_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _REFERENCE_VALUEFICColumn
            End Get
        End Property
        ''' <summary>
        ''' Maps REFERENCE.VALUEINFOCONDPARAM. No property shown on S027Row reads or writes it.
        ''' </summary>
        Protected _REFERENCE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property REFERENCE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _REFERENCE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Last view column. It maps REFERENCE.VALUEQMODE and is added last in CreateColumns.
        ''' </summary>
        Protected _REFERENCE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property REFERENCE_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _REFERENCE_VALUEQMODEColumn
            End Get
        End Property


        ''' <summary>
        ''' Builds the flat column list of the view from three source tables, fetched by name from
        ''' _tables. Names are prefixed with the source table, so two VALUE columns stay distinct.
        ''' For example, REFCONTEXT.VALUE becomes "REFCONTEXT_VALUE" and REFERENCE.VALUE becomes
        ''' "REFERENCE_VALUE". The two USERDAT tables and the main COPYMODE column are not mapped,
        ''' so their values are reachable only through S027Row.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' CType throws InvalidCastException if the entry stored under "S027" is not an
            ' S027Table. The same holds for the REFCONTEXT and REFERENCE entries below.
            Dim sourceTable_S027 As S027Table = CType(_tables.Value("S027"), S027Table)
            Dim sourceTable_REFCONTEXT As REFCONTEXTTable = CType(_tables.Value("REFCONTEXT"), REFCONTEXTTable)
            Dim sourceTable_REFERENCE As REFERENCETable = CType(_tables.Value("REFERENCE"), REFERENCETable)

            ' The third constructor argument is Nothing for every view column here. The fourth
            ' repeats the default of the source column: Nothing for strings, Double.NaN for COLOR.
            _S027_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("S027_BEZEICHNUNG", sourceTable_S027.BEZEICHNUNGColumn, Nothing, Nothing)
            ' Each column is both kept in its field, for typed access, and added to Columns, for
            ' name-based access by the base view. Dropping either leaves one of those paths
            ' without the column.
            Columns.Add(_S027_BEZEICHNUNGColumn)

            ' Double.NaN, not 0, matches S027Table.COLORColumn's default. The view and table then
            ' agree on the value of an unset colour.
            _S027_COLORColumn = New ModelColumn(Of Double, Double)("S027_COLOR", sourceTable_S027.COLORColumn, Nothing, Double.NaN)
            Columns.Add(_S027_COLORColumn)

            _S027_DESCRIPTIONColumn = New ModelColumn(Of String, String)("S027_DESCRIPTION", sourceTable_S027.DESCRIPTIONColumn, Nothing, Nothing)
            Columns.Add(_S027_DESCRIPTIONColumn)

            _S027_PKEYColumn = New ModelColumn(Of String, String)("S027_PKEY", sourceTable_S027.PKEYColumn, Nothing, Nothing)
            Columns.Add(_S027_PKEYColumn)

            ' First of the REFCONTEXT columns. Each one binds to a column field of the
            ' REFCONTEXTTable instance fetched above, not to a new column.
            _REFCONTEXT_VALUEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUE", sourceTable_REFCONTEXT.VALUEColumn, Nothing, Nothing)
            Columns.Add(_REFCONTEXT_VALUEColumn)

            _REFCONTEXT_VALUE1Column = New ModelColumn(Of String, String)("REFCONTEXT_VALUE1", sourceTable_REFCONTEXT.VALUE1Column, Nothing, Nothing)
            Columns.Add(_REFCONTEXT_VALUE1Column)

            _REFCONTEXT_VALUE2Column = New ModelColumn(Of String, String)("REFCONTEXT_VALUE2", sourceTable_REFCONTEXT.VALUE2Column, Nothing, Nothing)
            Columns.Add(_REFCONTEXT_VALUE2Column)

            _REFCONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEDB", sourceTable_REFCONTEXT.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_REFCONTEXT_VALUEDBColumn)

            _REFCONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEFIC", sourceTable_REFCONTEXT.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_REFCONTEXT_VALUEFICColumn)

            _REFCONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEINFOCONDPARAM", sourceTable_REFCONTEXT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_REFCONTEXT_VALUEINFOCONDPARAMColumn)

            _REFCONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEQMODE", sourceTable_REFCONTEXT.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_REFCONTEXT_VALUEQMODEColumn)

            ' The REFERENCE group mirrors the REFCONTEXT group, minus VALUE1 and VALUE2, which
            ' REFERENCETable does not define.
            _REFERENCE_VALUEColumn = New ModelColumn(Of String, String)("REFERENCE_VALUE", sourceTable_REFERENCE.VALUEColumn, Nothing, Nothing)
            Columns.Add(_REFERENCE_VALUEColumn)

            _REFERENCE_VALUEDBColumn = New ModelColumn(Of String, String)("REFERENCE_VALUEDB", sourceTable_REFERENCE.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_REFERENCE_VALUEDBColumn)

            _REFERENCE_VALUEFICColumn = New ModelColumn(Of String, String)("REFERENCE_VALUEFIC", sourceTable_REFERENCE.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_REFERENCE_VALUEFICColumn)

            _REFERENCE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFERENCE_VALUEINFOCONDPARAM", sourceTable_REFERENCE.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_REFERENCE_VALUEINFOCONDPARAMColumn)

            _REFERENCE_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFERENCE_VALUEQMODE", sourceTable_REFERENCE.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_REFERENCE_VALUEQMODEColumn)
        End Sub

        ''' <summary>
        ''' Convenience constructor. It builds a new S027Table for the document, which creates its
        ''' four child tables and relations, and then chains to the table overload. Each call
        ''' therefore builds a separate table tree.
        ''' </summary>
        Public Sub New(ByVal document As S027Document)
            Me.New(New S027Table(document))
        End Sub


        ''' <summary>
        ''' Names the view "S027" and hands the table to the base view. The tables that
        ''' CreateColumns reads from _tables are not filled in anywhere in this class.
        ''' </summary>
        Public Sub New(ByVal mt As S027Table)
            MyBase.New("S027", mt)
        End Sub
        ''' <summary>
        ''' Builds the view as a child of an existing row view, following the given relation. The
        ''' view name stays "S027".
        ''' </summary>
        Public Sub New(ByVal parentRow As S027RowView, ByVal relation As ModelRelation)
            MyBase.New("S027", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as the row-view overload, but starts from a raw S027Row rather than its view
        ''' wrapper.
        ''' </summary>
        Public Sub New(ByVal parentRow As S027Table.S027Row, ByVal relation As ModelRelation)
            MyBase.New("S027", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Reports S027RowView as the row type. This must agree with the type NewRow creates, or
        ''' consumers that inspect RowType will see properties that the rows lack.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(S027RowView)
            End Get
        End Property
        ''' <summary>
        ''' Wraps each inner row in an S027RowView bound to this view. The CType throws if the base
        ''' passes a row that is not an S027Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New S027RowView(Me, CType(innerRow, S027Table.S027Row))
        End Function


        ''' <summary>
        ''' The main table. It holds one row per S027 record, and its PKEY is the parent key for the
        ''' four child tables built in CreateChildTables.
        ''' </summary>
        Public Class S027Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column flagged IsPKey. InitRow writes initialPrimaryKeyValue into it for
            ''' every row made by NewRow, and the child accessors on S027Row copy it into REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            ''' <summary>
            ''' Unset colours default to Double.NaN rather than 0, so a stored 0 can be told apart
            ''' from no value.
            ''' </summary>
            Public ReadOnly COLORColumn As New ModelColumn(Of Double)("COLOR", Double.NaN)
            Public ReadOnly DESCRIPTIONColumn As New ModelColumn(Of String)("DESCRIPTION", Nothing)
            ''' <summary>
            ''' Integer column with default 0. It is exposed on S027Row but has no matching S027View
            ''' column.
            ''' </summary>
            Public ReadOnly COPYMODEColumn As New ModelColumn(Of Integer)("COPYMODE", 0)

            ''' <summary>
            ''' Parameterless path used by Clone. It adds columns and runs InitClass but creates no
            ''' child tables or relations, unlike the document constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("S027")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order matters. AddColumns comes first because CreateRelation looks up
            ''' Columns.Column("PKEY"). CreateChildTables must come before the relations, which name
            ''' the child tables. InitClass runs last, once columns, children and relations all
            ''' exist.
            ''' </summary>
            Public Sub New(ByVal document As S027Document)
                MyBase.New("S027", document)
                AddColumns()
                ' Creates the four child tables whose names ("USERDATAENIDBER", "USERDATZUIDBER",
                ' "REFCONTEXT", "REFERENCE") are used on the next lines and in S027Row's child
                ' lookups.
                CreateChildTables()
                ' Each relation pairs this table's PKEY with the child's REFPKEY column. All four
                ' pass True as the final argument. The same pairing is what the S027Row accessors
                ' search on.
                CreateRelation("S027_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("S027_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                ' REFCONTEXT and REFERENCE are linked the same way as the USERDAT tables, so each
                ' child is keyed back to the main PKEY.
                CreateRelation("S027_REFCONTEXT", Columns.Column("PKEY"), Column("REFCONTEXT", "REFPKEY"), True)
                CreateRelation("S027_REFERENCE", Columns.Column("PKEY"), Column("REFERENCE", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones start from the protected parameterless constructor and are then completed by
            ''' InitClone. The relation and child-table setup of the document constructor is not
            ''' repeated on this path.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New S027Table)
            End Function

            ''' <summary>
            ''' Adds columns in declaration order, with PKEY first. Shared by both constructors, so
            ''' the column set does not depend on how the table was built.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(COLORColumn)
                Columns.Add(DESCRIPTIONColumn)
                Columns.Add(COPYMODEColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a subclass can supply different child tables. The constructor still
            ''' creates relations for all four names, so an override that drops one of them would
            ''' leave a relation naming a missing table.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                ' Every child table receives Me as its parent. Each child passes its own literal
                ' name to the base constructor, and that name is what the relation and
                ' GetSafeChildTableProperties lookups use.
                Dim t3_USERDATAENIDBER As New S027View.USERDATAENIDBERTable(Me)
                Dim t3_USERDATZUIDBER As New S027View.USERDATZUIDBERTable(Me)
                Dim t4_REFCONTEXT As New REFCONTEXTTable(Me)
                Dim t6_REFERENCE As New REFERENCETable(Me)
            End Sub


            ''' <summary>
            ''' Ignores both parameters and returns a new top-level view over this table, via the
            ''' S027View(S027Table) overload.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New S027View(Me)
            End Function

            ''' <summary>
            ''' New main rows get initialPrimaryKeyValue as their key. Child tables instead use
            ''' RowIdentifier, and the S027Row accessors later replace that with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes through the inherited PrimaryKeyColumn, which here is the PKEY column
                ' flagged IsPKey.
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates an S027Row bound to this table and runs InitRow on it before returning. The
            ''' row is not added to the table here.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New S027Row(Me))
            End Function
            ''' <summary>
            ''' Must match the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(S027Row)
                End Get
            End Property
            ''' <summary>
            ''' Marks this as the main table. The four child tables report ValueTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.MainTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the main table. The scalar accessors cast _container to S027Table to
            ''' reach its column fields. The child-backed properties further down can create and add
            ''' child rows when they are read.
            ''' </summary>
            Public Class S027Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As S027Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The child accessors search on the current PKEY. If PKEY changes after children
                ''' exist, the next read finds no child with the new REFPKEY and adds a fresh one,
                ''' and the old child keeps its old REFPKEY.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, S027Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, S027Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, S027Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, S027Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed access to the COLOR column, declared with a Double.NaN default in
                ''' S027Table.
                ''' </summary>
                Public Property COLOR() As Double
                    Get
                        Return Me.Get(Of Double)(DirectCast(_container, S027Table).COLORColumn)
                    End Get
                    Set(ByVal value As Double)
                        Me.Set(Of Double)(DirectCast(_container, S027Table).COLORColumn, value)
                    End Set
                End Property

                Public Property DESCRIPTION() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, S027Table).DESCRIPTIONColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, S027Table).DESCRIPTIONColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed access to COPYMODE, which S027View does not map.
                ''' </summary>
                Public Property COPYMODE() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, S027Table).COPYMODEColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, S027Table).COPYMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Find-or-create: searches USERDATAENIDBER on REFPKEY = PKEY and returns the first
                ''' match. Otherwise it creates, links and adds a new child. A plain read can
                ''' therefore add a row. If several children share the key, only the first in the
                ''' index is returned.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim childRow As USERDATAENIDBERTable.USERDATAENIDBERRow
                        ' Fetches the child table by the same name that the child constructor
                        ' passed to its base class.
                        Dim childTable As USERDATAENIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        ' Builds a single-column key array of PKEY and asks the REFPKEY index for
                        ' matching rows. This avoids scanning the child table.
                        Dim indexRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If indexRows.Count <> 0 Then
                            childRow = CType(indexRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' NewRow runs InitRow, which sets PKEY to RowIdentifier. The next line
                            ' overwrites it.
                            childRow = CType(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' Format "N" gives 32 hex digits with no hyphens. This GUID, not the
                            ' RowIdentifier set by InitRow, becomes the child's key.
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            ' Links the child to this row. Without it the index lookup above would
                            ' never find the child, and each read would add another row.
                            childRow.REFPKEY = PKEY
                            ' Adds the row to the child table so that a later lookup finds it
                            ' instead of creating another.
                            childTable.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Backed by the single USERDATAENIDBER child. The getter returns VALUEDB, and
                ''' reading it creates the child if it is missing.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With USERDATAENIDBER_Row
                            ' Writes only when Compare.String reports a difference. Setting the
                            ' current value, for example "X" over "X", leaves both columns
                            ' untouched.
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE is set to the same string, so LastModifiedBy_DESC equals
                                ' LastModifiedBy right after a change through this setter.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB. The two can differ only if VALUE was written
                ''' some other way, such as directly on the child row.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create pattern as USERDATAENIDBER_Row, on the USERDATZUIDBER table.
                ''' A read adds a child with a GUID key when none has REFPKEY = PKEY.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim childRow As USERDATZUIDBERTable.USERDATZUIDBERRow
                        Dim childTable As USERDATZUIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim indexRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If indexRows.Count <> 0 Then
                            childRow = CType(indexRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            childRow = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Backed by the USERDATZUIDBER child's VALUEDB, and kept in step with VALUE by the
                ''' setter in the same way as LastModifiedBy.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With USERDATZUIDBER_Row
                            ' Skips the write when the new value compares equal to the stored
                            ' VALUEDB.
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE, which the Author setter keeps equal to VALUEDB.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create pattern on the REFCONTEXT table. It is also the row whose
                ''' VALUE1 and VALUE2 the REFCONTEXT setter clears.
                ''' </summary>
                Public ReadOnly Property REFCONTEXT_Row() As REFCONTEXTTable.REFCONTEXTRow
                    Get
                        Dim childRow As REFCONTEXTTable.REFCONTEXTRow
                        Dim childTable As REFCONTEXTTable = CType(MyBase.GetSafeChildTableProperties("REFCONTEXT"), REFCONTEXTTable)
                        Dim indexRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If indexRows.Count <> 0 Then
                            childRow = CType(indexRows(0), REFCONTEXTTable.REFCONTEXTRow)
                        Else
                            childRow = CType(childTable.NewRow(), REFCONTEXTTable.REFCONTEXTRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Unlike the other child-backed setters, this one also clears VALUE1 and VALUE2
                ''' when the value changes. For example, with VALUEDB "A" and VALUE1 set, assigning
                ''' "B" sets VALUEDB and VALUE to "B" and sets VALUE1 and VALUE2 to Nothing.
                ''' Assigning "A" again when it is already "A" changes nothing.
                ''' </summary>
                Public Property REFCONTEXT() As String
                    Get
                        Return REFCONTEXT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With REFCONTEXT_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' Runs only inside the changed-value branch, so re-assigning the
                                ' same value keeps any VALUE1 and VALUE2 already stored.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns REFCONTEXT's VALUE, the same column S027View exposes as REFCONTEXT_VALUE
                ''' with display name "REFCONTEXT_DESC".
                ''' </summary>
                Public ReadOnly Property REFCONTEXT_DESC() As String
                    Get
                        Return REFCONTEXT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create pattern on the REFERENCE table. Reading it through REFERENCE
                ''' or REFERENCE_DESC adds a child when none exists.
                ''' </summary>
                Public ReadOnly Property REFERENCE_Row() As REFERENCETable.REFERENCERow
                    Get
                        Dim childRow As REFERENCETable.REFERENCERow
                        Dim childTable As REFERENCETable = CType(MyBase.GetSafeChildTableProperties("REFERENCE"), REFERENCETable)
                        Dim indexRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If indexRows.Count <> 0 Then
                            childRow = CType(indexRows(0), REFERENCETable.REFERENCERow)
                        Else
                            childRow = CType(childTable.NewRow(), REFERENCETable.REFERENCERow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Same compare-then-write rule as Author: VALUEDB and VALUE are set together only
                ''' on a real change. REFERENCE has no extra columns to clear.
                ''' </summary>
                Public Property REFERENCE() As String
                    Get
                        Return REFERENCE_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With REFERENCE_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE, matching the REFERENCE_VALUE view column shown as
                ''' "REFERENCE_DESC".
                ''' </summary>
                Public ReadOnly Property REFERENCE_DESC() As String
                    Get
                        Return REFERENCE_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child value table holding at most the one row per parent that S027Row creates itself,
        ''' linked by REFPKEY. Compared with REFERENCETable, it adds the VALUE1 and VALUE2 columns.
        ''' </summary>
        Public Class REFCONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the child's own key. InitRow fills it with RowIdentifier, and the
            ''' parent-side accessor replaces that with a GUID.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent S027 PKEY. Both the relation in S027Table and the index lookups in
            ''' S027Row match on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' Defaults to 0. S027Row never writes it, so rows created by its accessors keep the
            ''' default unless set elsewhere.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Extra values that S027Row.REFCONTEXT resets to Nothing whenever VALUEDB changes.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

            ''' <summary>
            ''' Used only by Clone. It registers columns without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("REFCONTEXT")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used by S027Table.CreateChildTables. It passes the fixed name
            ''' "REFCONTEXT" that the relation and child lookups search for.
            ''' </summary>
            Public Sub New(ByVal parentTable As S027Table)
                MyBase.New("REFCONTEXT", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones start from the parentless constructor, and InitClone completes them.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New REFCONTEXTTable)
            End Function

            ''' <summary>
            ''' Adds columns in declaration order, with PKEY and REFPKEY first.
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
                Columns.Add(VALUE1Column)
                Columns.Add(VALUE2Column)
            End Sub


            ''' <summary>
            ''' Uses the row's RowIdentifier as its initial key. The S027Row accessors overwrite it
            ''' with a GUID before adding the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a REFCONTEXTRow for this table and runs InitRow on it before returning.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New REFCONTEXTRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(REFCONTEXTRow)
                End Get
            End Property
            ''' <summary>
            ''' Marks this as a value table, in contrast to S027Table's MainTable kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ValueTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for REFCONTEXTTable. Each accessor casts _container, so it throws
            ''' InvalidCastException if the row belongs to another table type.
            ''' </summary>
            Public Class REFCONTEXTRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As REFCONTEXTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer position column, never set by the code shown, so rows created by S027Row
                ''' keep the column default of 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, REFCONTEXTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, REFCONTEXTTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Written together with VALUEDB by S027Row.REFCONTEXT, and read by
                ''' REFCONTEXT_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The value S027Row.REFCONTEXT compares against before deciding whether to write.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Cleared to Nothing by S027Row.REFCONTEXT on a changed value. Writing it directly
                ''' does not affect VALUEDB.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUE2Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child value table for REFERENCE. It has the same shape and key handling as
        ''' REFCONTEXTTable, minus VALUE1 and VALUE2.
        ''' </summary>
        Public Class REFERENCETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Own key. It starts as RowIdentifier via InitRow and is replaced with a GUID by
            ''' S027Row.REFERENCE_Row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent PKEY. S027Row.REFERENCE_Row indexes on it to find this table's row
            ''' for a given parent.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parentless constructor used only by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("REFERENCE")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from S027Table.CreateChildTables. The name "REFERENCE" must match the name
            ''' used in the relation and the child lookup.
            ''' </summary>
            Public Sub New(ByVal parentTable As S027Table)
                MyBase.New("REFERENCE", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone path: the parentless constructor, then InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New REFERENCETable)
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
            ''' Initial key is RowIdentifier, replaced with a GUID when S027Row creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a REFERENCERow for this table and runs InitRow on it before returning.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New REFERENCERow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(REFERENCERow)
                End Get
            End Property
            ''' <summary>
            ''' Reports ValueTable, the same kind as the other three child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ValueTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for REFERENCETable. Accessors cast _container to REFERENCETable to reach
            ''' its column fields.
            ''' </summary>
            Public Class REFERENCERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As REFERENCETable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFERENCETable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFERENCETable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFERENCETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFERENCETable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, REFERENCETable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, REFERENCETable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Kept equal to VALUEDB by the S027Row.REFERENCE setter.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFERENCETable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFERENCETable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFERENCETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFERENCETable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFERENCETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFERENCETable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFERENCETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFERENCETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Compared with the incoming string before S027Row.REFERENCE decides to write.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, REFERENCETable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, REFERENCETable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child value table behind S027Row.LastModifiedBy. Besides the VALUE column group, it
        ''' carries a parallel ID column group, which nothing in S027Row reads or writes.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Own key. It starts as RowIdentifier and becomes a GUID when
            ''' S027Row.USERDATAENIDBER_Row creates the row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Parent PKEY. This is the index column searched by S027Row.USERDATAENIDBER_Row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' Start of the ID column group, which mirrors the VALUE group name for name. S027Row
            ''' only touches VALUE and VALUEDB.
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

            ''' <summary>
            ''' Parentless constructor used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from S027Table.CreateChildTables with the fixed name "USERDATAENIDBER".
            ''' </summary>
            Public Sub New(ByVal parentTable As S027Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone path: the parentless constructor, then InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' Adds the columns in declaration order: key columns, then the ID group, then the
            ''' VALUE group.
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
            ''' Initial key is RowIdentifier, replaced with a GUID by the parent-side accessor.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a USERDATAENIDBERRow for this table and runs InitRow on it before returning.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Reports ValueTable, the same kind as the other child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ValueTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATAENIDBERTable. Accessors cast _container to reach the table's
            ''' column fields.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Part of the ID group, written only through these accessors and not by S027Row.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Set together with VALUEDB by S027Row.LastModifiedBy, and read by
                ''' LastModifiedBy_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The value S027Row.LastModifiedBy returns and compares before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child value table behind S027Row.Author. Its columns, constructors and key handling are
        ''' the same as USERDATAENIDBERTable, under the name "USERDATZUIDBER".
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Own key. It starts as RowIdentifier and is replaced with a GUID by
            ''' S027Row.USERDATZUIDBER_Row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Parent PKEY, searched through the index in S027Row.USERDATZUIDBER_Row.
            ''' </summary>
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

            ''' <summary>
            ''' Parentless constructor used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from S027Table.CreateChildTables. The name must stay "USERDATZUIDBER" for the
            ''' relation and the lookup to find it.
            ''' </summary>
            Public Sub New(ByVal parentTable As S027Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone path: the parentless constructor, then InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)
            End Function

            ''' <summary>
            ''' Adds the columns in declaration order: key columns, then the ID group, then the
            ''' VALUE group.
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
            ''' Initial key is RowIdentifier, later replaced with a GUID by the parent-side
            ''' accessor.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a USERDATZUIDBERRow for this table and runs InitRow on it before returning.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Reports ValueTable, the same kind as the other child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ValueTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATZUIDBERTable. Accessors cast _container to USERDATZUIDBERTable.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Set together with VALUEDB by S027Row.Author, and read by Author_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The value S027Row.Author returns and compares before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class S027RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName supplies the label that System.ComponentModel consumers, such as
            ''' data-bound grids, show instead of the property name. Here it drops the "S027_"
            ''' prefix. Each accessor casts _container to S027View to reach the protected column
            ''' field.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
            Public Property S027_BEZEICHNUNG() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._S027_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._S027_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Double-typed view property over the COLOR column, whose default is NaN in both the
            ''' view and the table.
            ''' </summary>
            <System.ComponentModel.DisplayName("COLOR")> _
            Public Property S027_COLOR() As Double
                Get
                    Return Me.Get(DirectCast(_container, S027View)._S027_COLORColumn)
                End Get
                Set(ByVal value As Double)
                    Me.Set(DirectCast(_container, S027View)._S027_COLORColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the main table's DESCRIPTION column through its view column, shown
            ''' under the label "DESCRIPTION".
            ''' </summary>
            <System.ComponentModel.DisplayName("DESCRIPTION")> _
            Public Property S027_DESCRIPTION() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._S027_DESCRIPTIONColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._S027_DESCRIPTIONColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writing this changes the main row's key through the view. S027Row's child lookups
            ''' use the current PKEY, so children keyed to the old value are no longer found.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")> _
            Public Property S027_PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._S027_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._S027_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled "REFCONTEXT_DESC" because it carries VALUE, the same column
            ''' S027Row.REFCONTEXT_DESC returns.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT_DESC")> _
            Public Property REFCONTEXT_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._REFCONTEXT_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._REFCONTEXT_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' These setters call Me.Set with a view column rather than S027Row.REFCONTEXT. The
            ''' clearing of VALUE1 and VALUE2 shown in that property is not performed when values
            ''' are written here.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT_VALUE1")> _
            Public Property REFCONTEXT_VALUE1() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._REFCONTEXT_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._REFCONTEXT_VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes REFCONTEXT.VALUE2 through the view. S027Row.REFCONTEXT clears this
            ''' column when it writes a new VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT_VALUE2")> _
            Public Property REFCONTEXT_VALUE2() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._REFCONTEXT_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._REFCONTEXT_VALUE2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled "REFCONTEXT" to match S027Row.REFCONTEXT, which reads VALUEDB. Writing here
            ''' sets only VALUEDB, not VALUE as that property's setter does.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT")> _
            Public Property REFCONTEXT_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._REFCONTEXT_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._REFCONTEXT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Exposes REFCONTEXT.VALUEFIC, which no S027Row property covers.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT_VALUEFIC")> _
            Public Property REFCONTEXT_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._REFCONTEXT_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._REFCONTEXT_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Exposes REFCONTEXT.VALUEINFOCONDPARAM, which no S027Row property covers.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT_VALUEINFOCONDPARAM")> _
            Public Property REFCONTEXT_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._REFCONTEXT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._REFCONTEXT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Exposes REFCONTEXT.VALUEQMODE, which no S027Row property covers.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT_VALUEQMODE")> _
            Public Property REFCONTEXT_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._REFCONTEXT_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._REFCONTEXT_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled "REFERENCE_DESC" because it carries VALUE, which S027Row.REFERENCE_DESC
            ''' also reads.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFERENCE_DESC")> _
            Public Property REFERENCE_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._REFERENCE_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._REFERENCE_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled "REFERENCE" to match S027Row.REFERENCE. A write through this property sets
            ''' only VALUEDB, without the VALUE copy that the row's setter makes.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFERENCE")> _
            Public Property REFERENCE_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._REFERENCE_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._REFERENCE_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Exposes REFERENCE.VALUEFIC, reachable only here or on REFERENCERow.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFERENCE_VALUEFIC")> _
            Public Property REFERENCE_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._REFERENCE_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._REFERENCE_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Exposes REFERENCE.VALUEINFOCONDPARAM, reachable only here or on REFERENCERow.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFERENCE_VALUEINFOCONDPARAM")> _
            Public Property REFERENCE_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._REFERENCE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._REFERENCE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last view property. It maps REFERENCE.VALUEQMODE, the last column CreateColumns
            ''' adds.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFERENCE_VALUEQMODE")> _
            Public Property REFERENCE_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, S027View)._REFERENCE_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, S027View)._REFERENCE_VALUEQMODEColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
