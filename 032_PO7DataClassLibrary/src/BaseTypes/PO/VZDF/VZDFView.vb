' Defines the typed data model for one VZDF record: a main table with nine columns, seven child
' tables linked to it, typed row classes, and a view that shows the main table and its value-list
' context as one flat row. VZDFTable builds its columns first, then its child tables, then one
' relation per child from its own PKEY to the child's REFPKEY, and only then calls InitClass.
' Every child accessor on VZDFRow finds its rows the same way: it asks the child table's REFPKEY
' index for the rows keyed by the parent's PKEY, so the parent key is the state shared between the
' two levels. The indexed accessors can create missing child rows on request. The single-row
' accessors create their one row on first read. VZDFView then maps VZDF columns and
' VALUELISTCONTEXT columns into one set of view columns, and wraps each VZDFRow in a VZDFRowView.
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.CompilerServices
Imports ObroFen.Interfaces

Namespace BaseTypes.PO.VZDF
    '/*#####################################################################################################*/
    '/*  VZDFView                                                                                                 */
    '/*#####################################################################################################*/
    Partial Public Class VZDFView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Table for the main VZDF records. Its rows own child rows in seven other tables. Each
        ''' ModelColumn field below is created by a field initializer. In Visual Basic these run
        ''' right after the MyBase.New call, so both constructors can hand the columns to AddColumns
        ''' already filled in.
        ''' </summary>
        Public Class VZDFTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column marked IsPKey. Its value is what every child row stores in REFPKEY,
            ''' and what the VZDFRow accessors pass to the child indexes to find their rows.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            Public ReadOnly HINWEISEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("HINWEISE", Nothing)
            ''' <summary>
            ''' The four Integer columns default to 0, while the five String columns default to
            ''' Nothing. A new row therefore reads 0, not Nothing, for RESTRICTTOLIST, COPYMODE,
            ''' DOMAINRESTRICTION and LISTTYPE.
            ''' </summary>
            Public ReadOnly RESTRICTTOLISTColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("RESTRICTTOLIST", 0)
            Public ReadOnly VALUELISTQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUELISTQMODE", Nothing)
            Public ReadOnly VALUELISTICPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUELISTICPARAM", Nothing)
            Public ReadOnly COPYMODEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("COPYMODE", 0)
            Public ReadOnly DOMAINRESTRICTIONColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)
            Public ReadOnly LISTTYPEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("LISTTYPE", 0)

            ''' <summary>
            ''' Constructor without a document, reached only through Clone. It adds the columns and
            ''' calls InitClass, but creates no child tables and no relations. A table built this
            ''' way has no child tables of its own for the row accessors to look up.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VZDF")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Main constructor, used by VZDFView(document). The order matters: columns first, then
            ''' child tables, then relations, then InitClass. Each relation looks up a child column
            ''' by table name, so moving CreateRelation above CreateChildTables would ask for tables
            ''' that do not exist yet.
            ''' </summary>
            Public Sub New(document As VZDFDocument)
                MyBase.New("VZDF", document)
                AddColumns()
                ' Each child table is created with this table as its parent. The relation lookups
                ' below and the VZDFRow accessors later reach these tables by the name each one
                ' passes to its base constructor.
                CreateChildTables()

                ' Each of the seven relations pairs this table's PKEY column with the REFPKEY
                ' column of one child table, found by child table name and column name. Each
                ' relation name is the parent name and the child name joined by an underscore. A
                ' new child table needs a matching line here and a table in CreateChildTables.
                CreateRelation("VZDF_VZDFST01", Me.Columns.Column("PKEY"), Me.Column("VZDFST01", "REFPKEY"), True)
                CreateRelation("VZDF_VZDFST02", Me.Columns.Column("PKEY"), Me.Column("VZDFST02", "REFPKEY"), True)
                CreateRelation("VZDF_FEGRUBER", Me.Columns.Column("PKEY"), Me.Column("FEGRUBER", "REFPKEY"), True)
                CreateRelation("VZDF_GROUP_BER", Me.Columns.Column("PKEY"), Me.Column("GROUP_BER", "REFPKEY"), True)
                CreateRelation("VZDF_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("VZDF_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("VZDF_VALUELISTCONTEXT", Me.Columns.Column("PKEY"), Me.Column("VALUELISTCONTEXT", "REFPKEY"), True)

                ' InitClass runs last in both constructors. Here it sees the complete set of
                ' columns, child tables and relations; in the protected constructor it sees only
                ' the columns.
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the protected constructor. The new table therefore starts with only
            ''' its nine columns before InitClone works on it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VZDFTable())
            End Function

            ''' <summary>
            ''' The order of the Add calls sets the table's column order, with PKEY first. The view
            ''' in VZDFView.CreateColumns lists the same columns in a different order, so positions
            ''' must not be assumed to match between table and view.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(BEZEICHNUNGColumn)
                Me.Columns.Add(HINWEISEColumn)
                Me.Columns.Add(RESTRICTTOLISTColumn)
                Me.Columns.Add(VALUELISTQMODEColumn)
                Me.Columns.Add(VALUELISTICPARAMColumn)
                Me.Columns.Add(COPYMODEColumn)
                Me.Columns.Add(DOMAINRESTRICTIONColumn)
                Me.Columns.Add(LISTTYPEColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a derived table can build its own set of children. It must still
            ''' create every table that the constructor's CreateRelation calls and the VZDFRow
            ''' accessors ask for by name.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' VZDFST01, VZDFST02, FEGRUBER and GROUP_BER tables are defined in their own view
                ' classes. The two user-data tables and the value-list context table are nested in
                ' VZDFView in this file.
                Dim x0 As VZDFST01View.VZDFST01Table = New VZDFST01View.VZDFST01Table(Me)
                Dim x1 As VZDFST02View.VZDFST02Table = New VZDFST02View.VZDFST02Table(Me)
                Dim x2 As FEGRUBERView.FEGRUBERTable = New FEGRUBERView.FEGRUBERTable(Me)
                Dim x3 As GROUP_BERView.GROUP_BERTable = New GROUP_BERView.GROUP_BERTable(Me)
                Dim x4 As VZDFView.USERDATAENIDBERTable = New VZDFView.USERDATAENIDBERTable(Me)
                Dim x5 As VZDFView.USERDATZUIDBERTable = New VZDFView.USERDATZUIDBERTable(Me)
                ' VALUELISTCONTEXTTable is the table whose columns VZDFView.CreateColumns later
                ' maps into the view, next to the VZDF columns.
                Dim valuelistcontextTable As New VALUELISTCONTEXTTable(Me)
            End Sub

            ''' <summary>
            ''' Builds a view over this table through VZDFView's table constructor. The view is
            ''' built from the table alone; the relation and parent row passed in play no part in
            ''' it.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New VZDFView(Me)
            End Function

            ''' <summary>
            ''' The main table seeds its primary key from initialPrimaryKeyValue. The three child
            ''' tables in this file use each row's RowIdentifier instead.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed VZDFRow and runs it through InitRow, so the key is set before the
            ''' caller sees the row. The row is not added to the table here; the accessors in this
            ''' file call AddRow themselves after filling in a new child row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VZDFTable.VZDFRow(Me))
            End Function

            ''' <summary>
            ''' Tells the base table which concrete row class NewRow produces.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VZDFTable.VZDFRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks VZDF as a regular table. The three child tables defined below report tkChild.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.tkRegular
                End Get
            End Property

            ''' <summary>
            ''' Typed row of VZDFTable. Each column property reads or writes through the matching
            ''' column field of the owning table. Each child-table property finds its rows through
            ''' that child's REFPKEY index, keyed by this row's PKEY.
            ''' </summary>
            Public Class VZDFRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As VZDFTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is both this row's key and the lookup key for all of its children. The
                ''' child accessors below read it on every call, and rows they create copy it into
                ''' REFPKEY.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' _container is cast to VZDFTable to reach the typed column field. This
                        ' works only while the row belongs to a VZDFTable, which NewRow arranges
                        ' by passing Me.
                        Return [Get](Of String)(CType(_container, VZDFTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VZDFTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](Of String)(CType(_container, VZDFTable).BEZEICHNUNGColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VZDFTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property
                Public Property HINWEISE As String
                    Get
                        Return [Get](Of String)(CType(_container, VZDFTable).HINWEISEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VZDFTable).HINWEISEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The Integer properties go through [Get](Of Integer) with the column's default of
                ''' 0, so an unset value reads as 0 and not as Nothing.
                ''' </summary>
                Public Property RESTRICTTOLIST As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, VZDFTable).RESTRICTTOLISTColumn)
                    End Get

                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, VZDFTable).RESTRICTTOLISTColumn, value)
                    End Set
                End Property
                Public Property VALUELISTQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, VZDFTable).VALUELISTQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VZDFTable).VALUELISTQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUELISTICPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, VZDFTable).VALUELISTICPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VZDFTable).VALUELISTICPARAMColumn, value)
                    End Set
                End Property
                Public Property COPYMODE As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, VZDFTable).COPYMODEColumn)
                    End Get

                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, VZDFTable).COPYMODEColumn, value)
                    End Set
                End Property
                Public Property DOMAINRESTRICTION As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, VZDFTable).DOMAINRESTRICTIONColumn)
                    End Get

                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, VZDFTable).DOMAINRESTRICTIONColumn, value)
                    End Set
                End Property
                Public Property LISTTYPE As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, VZDFTable).LISTTYPEColumn)
                    End Get

                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, VZDFTable).LISTTYPEColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Default indexed property, so row(i) on a VZDFRow returns its i-th VZDFST01 row.
                ''' It returns the row at position rowIndex among this row's children. If the row is
                ''' missing, it returns Nothing, or, when ensureRow is True, creates enough rows to
                ''' reach that position. With two existing child rows: rowIndex 1 returns the second
                ''' row and adds nothing; rowIndex 4 with ensureRow adds rows with IDX 2, 3 and 4
                ''' and returns the last.
                ''' </summary>
                Default Public ReadOnly Property VZDFST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As VZDFST01View.VZDFST01Table.VZDFST01Row
                    Get
                        ' Fetches the child table by the name it was registered under in
                        ' VZDFTable.CreateChildTables.
                        Dim childTable As VZDFST01View.VZDFST01Table = GetSafeChildTableProperties("VZDFST01")
                        With childTable
                            ' The child table's index on REFPKEY, asked for the rows keyed by this
                            ' row's PKEY. rowIndex is a position in this collection, not a value
                            ' of the IDX column, so it matches IDX only while the index keeps rows
                            ' in the order they were added.
                            Dim rows As ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            Dim row As VZDFST01View.VZDFST01Table.VZDFST01Row
                            ' A negative rowIndex also passes this test, since any count is
                            ' greater than it, and goes straight to rows.Item.
                            If rows.Count > rowIndex Then
                                row = CType(rows.Item(rowIndex), VZDFST01View.VZDFST01Table.VZDFST01Row)
                            ElseIf ensureRow Then
                                ' The loop reads rows.Count again after each AddRow. It ends once
                                ' the collection fetched above holds more than rowIndex rows,
                                ' which relies on AddRow making each new row appear in that same
                                ' collection.
                                Do
                                    row = CType(.NewRow, VZDFST01View.VZDFST01Table.VZDFST01Row)
                                    ' The key from InitRow is replaced with a fresh GUID in the N
                                    ' format, 32 hex digits without hyphens. Every created child
                                    ' row gets a key of its own.
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    ' REFPKEY is set before AddRow, so the new row lands in the
                                    ' REFPKEY index under this parent's key and counts toward
                                    ' rows.Count.
                                    row.REFPKEY = Me.PKEY
                                    ' IDX gets the position the row is about to take. When rows
                                    ' are only ever created here, children carry IDX 0, 1, 2 and
                                    ' so on in order.
                                    row.IDX = rows.Count
                                    .AddRow(row)
                                Loop While rows.Count <= rowIndex
                            Else
                                ' Without ensureRow, a position past the end gives Nothing, and
                                ' the child table is left unchanged.
                                row = Nothing
                            End If
                            Return row
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' All VZDFST01 children of this row, read from the same REFPKEY index and typed
                ''' through AsEnumerable. Unlike the indexed accessor, this never creates rows, so a
                ''' row with no children gives an empty sequence.
                ''' </summary>
                Public ReadOnly Property VZDFST01_Rows As IEnumerable(Of VZDFST01View.VZDFST01Table.VZDFST01Row)
                    Get
                        Dim childTable As VZDFST01View.VZDFST01Table = GetSafeChildTableProperties("VZDFST01")
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn) _
                                                        .Rows(PKEY).AsEnumerable(Of VZDFST01View.VZDFST01Table.VZDFST01Row)
                    End Get
                End Property


                ''' <summary>
                ''' Same lookup-or-create rule as the default VZDFST01 accessor, for VZDFST02
                ''' children. It is not the default property, so it must be named when called.
                ''' </summary>
                Public ReadOnly Property VZDFST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As VZDFST02View.VZDFST02Table.VZDFST02Row
                    Get
                        Dim childTable As VZDFST02View.VZDFST02Table = GetSafeChildTableProperties("VZDFST02")
                        With childTable
                            Dim rows As ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            Dim row As VZDFST02View.VZDFST02Table.VZDFST02Row
                            If rows.Count > rowIndex Then
                                row = CType(rows.Item(rowIndex), VZDFST02View.VZDFST02Table.VZDFST02Row)
                            ElseIf ensureRow Then
                                Do
                                    row = CType(.NewRow, VZDFST02View.VZDFST02Table.VZDFST02Row)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    ' As for VZDFST01, the new row's IDX is the count before it is
                                    ' added, so it matches its position among this parent's
                                    ' children.
                                    row.IDX = rows.Count
                                    .AddRow(row)
                                Loop While rows.Count <= rowIndex
                            Else
                                row = Nothing
                            End If
                            Return row
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates the VZDFST02 children without creating any; a parent with none gives
                ''' an empty sequence.
                ''' </summary>
                Public ReadOnly Property VZDFST02_Rows As IEnumerable(Of VZDFST02View.VZDFST02Table.VZDFST02Row)
                    Get
                        Dim childTable As VZDFST02View.VZDFST02Table = GetSafeChildTableProperties("VZDFST02")
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn) _
                                                        .Rows(PKEY).AsEnumerable(Of VZDFST02View.VZDFST02Table.VZDFST02Row)
                    End Get
                End Property


                ''' <summary>
                ''' Lookup-or-create accessor for FEGRUBER children, built the same way as the
                ''' VZDFST01 one. FEGRUEl below is built on top of it.
                ''' </summary>
                Public ReadOnly Property FEGRUBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FEGRUBERView.FEGRUBERTable.FEGRUBERRow
                    Get
                        Dim childTable As FEGRUBERView.FEGRUBERTable = GetSafeChildTableProperties("FEGRUBER")
                        With childTable
                            Dim rows As ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            Dim row As FEGRUBERView.FEGRUBERTable.FEGRUBERRow
                            If rows.Count > rowIndex Then
                                row = CType(rows.Item(rowIndex), FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
                            ElseIf ensureRow Then
                                Do
                                    row = CType(.NewRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    ' IDX follows the position reached by each pass of the loop,
                                    ' as in the other indexed accessors.
                                    row.IDX = rows.Count
                                    .AddRow(row)
                                Loop While rows.Count <= rowIndex
                            Else
                                row = Nothing
                            End If
                            Return row
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Read-only enumeration of this row's FEGRUBER children; nothing is created.
                ''' </summary>
                Public ReadOnly Property FEGRUBER_Rows As IEnumerable(Of FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
                    Get
                        Dim childTable As FEGRUBERView.FEGRUBERTable = GetSafeChildTableProperties("FEGRUBER")
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn) _
                                                        .Rows(PKEY).AsEnumerable(Of FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Treats the FEGRUBER children as an indexed list of VALUEDB strings. Reading
                ''' never creates rows and gives Nothing past the end. Writing calls the accessor
                ''' with ensureRow True, so assigning index 2 on a row with no FEGRUBER children
                ''' creates three rows (IDX 0, 1, 2), and only the third receives the value.
                ''' </summary>
                Public Property FEGRUEl(index As Integer) As String
                    Get
                        ' ensureRow is False, so reading a missing position leaves the child table
                        ' as it was.
                        Dim row As FEGRUBERView.FEGRUBERTable.FEGRUBERRow = FEGRUBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        End If
                        Return Nothing
                    End Get

                    Set(value As String)
                        ' ensureRow is True, so the accessor returns a row in every case and
                        ' row.VALUEDB can be set without a Nothing check.
                        Dim row As FEGRUBERView.FEGRUBERTable.FEGRUBERRow = FEGRUBER_Row(index, True)
                        row.VALUEDB = value
                    End Set
                End Property


                ''' <summary>
                ''' Lookup-or-create accessor for GROUP_BER children, built the same way as the
                ''' FEGRUBER one.
                ''' </summary>
                Public ReadOnly Property GROUP_BER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As GROUP_BERView.GROUP_BERTable.GROUP_BERRow
                    Get
                        Dim childTable As GROUP_BERView.GROUP_BERTable = GetSafeChildTableProperties("GROUP_BER")
                        With childTable
                            Dim rows As ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            Dim row As GROUP_BERView.GROUP_BERTable.GROUP_BERRow
                            If rows.Count > rowIndex Then
                                row = CType(rows.Item(rowIndex), GROUP_BERView.GROUP_BERTable.GROUP_BERRow)
                            ElseIf ensureRow Then
                                Do
                                    row = CType(.NewRow, GROUP_BERView.GROUP_BERTable.GROUP_BERRow)
                                    row.PKEY = Guid.NewGuid.ToString("N")
                                    row.REFPKEY = Me.PKEY
                                    ' As in the other indexed accessors, the count before AddRow
                                    ' becomes the new row's IDX.
                                    row.IDX = rows.Count
                                    .AddRow(row)
                                Loop While rows.Count <= rowIndex
                            Else
                                row = Nothing
                            End If
                            Return row
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Read-only enumeration of this row's GROUP_BER children.
                ''' </summary>
                Public ReadOnly Property GROUP_BER_Rows As IEnumerable(Of GROUP_BERView.GROUP_BERTable.GROUP_BERRow)
                    Get
                        Dim childTable As GROUP_BERView.GROUP_BERTable = GetSafeChildTableProperties("GROUP_BER")
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn) _
                                                        .Rows(PKEY).AsEnumerable(Of GROUP_BERView.GROUP_BERTable.GROUP_BERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Same list-of-VALUEDB access as FEGRUEl, over the GROUP_BER children. A read past
                ''' the end gives Nothing; a write fills any gap with new rows.
                ''' </summary>
                Public Property GROUP_El(index As Integer) As String
                    Get
                        Dim row As GROUP_BERView.GROUP_BERTable.GROUP_BERRow = GROUP_BER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        End If
                        Return Nothing
                    End Get

                    Set(value As String)
                        ' Creates any missing rows up to index before the value is written.
                        Dim row As GROUP_BERView.GROUP_BERTable.GROUP_BERRow = GROUP_BER_Row(index, True)
                        row.VALUEDB = value
                    End Set
                End Property


                ''' <summary>
                ''' Single-row accessor: returns the first USERDATAENIDBER child of this row, or
                ''' creates and adds one if there is none. Even a read therefore adds a child row
                ''' the first time, and LastModifiedBy and LastModifiedBy_DESC both go through here.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim childTable As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
                        With childTable
                            Dim rows As ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
                            ' rows.Count is an Integer used as a condition: any non-zero count
                            ' counts as True. The accessor then takes position 0 and leaves any
                            ' further rows unused.
                            If rows.Count Then
                                row = CType(rows.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            Else
                                ' Unlike the indexed accessors, this path sets no IDX, so the
                                ' created row keeps IDX at the column default of 0.
                                row = CType(.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                .AddRow(row)
                            End If
                            Return row
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Stored in VALUEDB of the single USERDATAENIDBER child row. The setter writes the
                ''' same string to VALUE as well, which LastModifiedBy_DESC reads.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        ' Reading goes through USERDATAENIDBER_Row, so it creates the child row
                        ' when none exists and then returns its VALUEDB, which for a new row is
                        ' the column default of Nothing.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get

                    Set(value As String)
                        Dim usrRow As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                        ' Both columns are written only when Compare.String reports a difference.
                        ' Assigning the current value again leaves the row as it is.
                        If Not Compare.String(usrRow.VALUEDB, value) Then
                            usrRow.VALUEDB = value
                            ' VALUE is set to the same string as VALUEDB. Any separate description
                            ' in VALUE is overwritten whenever the stored value changes through
                            ' this setter.
                            usrRow.VALUE = value
                        End If
                        ' Clearing the local only drops this reference; the child row stays in its
                        ' table.
                        usrRow = Nothing
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the same child row. Like the getter above, it creates the row
                ''' if it is missing.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property


                ''' <summary>
                ''' Same single-row lookup-or-create rule as USERDATAENIDBER_Row, for
                ''' USERDATZUIDBER; Author and Author_DESC both go through it.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim childTable As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
                        With childTable
                            Dim rows As ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
                            ' A non-zero count selects the first child row; a zero count leads to
                            ' creating one.
                            If rows.Count Then
                                row = CType(rows.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            Else
                                ' The created row gets a new GUID key and this row's PKEY as
                                ' REFPKEY, but no IDX, so IDX stays 0.
                                row = CType(.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                .AddRow(row)
                            End If
                            Return row
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Stored in VALUEDB of the single USERDATZUIDBER child row, in the same way
                ''' LastModifiedBy uses USERDATAENIDBER.
                ''' </summary>
                Public Property Author As String
                    Get
                        ' Creates the child row on first read when none exists, so reading Author
                        ' can add a row.
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get

                    Set(value As String)
                        Dim usrRow As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                        ' As in LastModifiedBy, an unchanged value causes no write.
                        If Not Compare.String(usrRow.VALUEDB, value) Then
                            usrRow.VALUEDB = value
                            ' VALUE mirrors VALUEDB, which Author_DESC returns.
                            usrRow.VALUE = value
                        End If
                        usrRow = Nothing
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the USERDATZUIDBER row, creating that row if it is missing.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property


                ''' <summary>
                ''' Single-row lookup-or-create accessor for the value-list context.
                ''' VALUELISTCONTEXT, its setter and VALUELISTCONTEXT_DESC all go through it, so any
                ''' of them creates the row on first use.
                ''' </summary>
                Public ReadOnly Property VALUELISTCONTEXT_Row As VALUELISTCONTEXTTable.VALUELISTCONTEXTRow
                    Get
                        Dim childTable As VALUELISTCONTEXTTable = GetSafeChildTableProperties("VALUELISTCONTEXT")
                        With childTable
                            Dim rows As ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            Dim row As VALUELISTCONTEXTTable.VALUELISTCONTEXTRow
                            ' A non-zero count selects position 0. A zero count creates a row
                            ' whose VALUE1 and VALUE2 start at Nothing.
                            If rows.Count Then
                                row = CType(rows.Item(0), VALUELISTCONTEXTTable.VALUELISTCONTEXTRow)
                            Else
                                row = CType(.NewRow, VALUELISTCONTEXTTable.VALUELISTCONTEXTRow)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' After AddRow, the REFPKEY index finds this row for later calls,
                                ' so each later call returns this same row instead of creating
                                ' another.
                                .AddRow(row)
                            End If
                            Return row
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' The context's stored value is in VALUEDB of the child row. VALUELISTCONTEXT_DESC
                ''' reads VALUE, which the setter keeps equal to VALUEDB.
                ''' </summary>
                Public Property VALUELISTCONTEXT As String
                    Get
                        ' A read creates the context row if there is none and returns its VALUEDB.
                        Return VALUELISTCONTEXT_Row.VALUEDB
                    End Get

                    Set(value As String)
                        Dim usrRow As VALUELISTCONTEXTTable.VALUELISTCONTEXTRow = VALUELISTCONTEXT_Row
                        ' The comparison also guards the clearing below: assigning the value
                        ' already stored leaves VALUE1 and VALUE2 as they are.
                        If Not Compare.String(usrRow.VALUEDB, value) Then
                            usrRow.VALUEDB = value
                            usrRow.VALUE = value
                            ' A changed context clears VALUE1 and VALUE2. Those are the columns
                            ' tagged GALBETO and QMODE in VALUELISTCONTEXTTable, so values tied to
                            ' the old context are not kept with the new one.
                            usrRow.VALUE1 = Nothing
                            usrRow.VALUE2 = Nothing
                        End If
                        ' Only the local reference is cleared; the context row and its new values
                        ' stay in the child table.
                        usrRow = Nothing
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the context row, creating that row if it is missing.
                ''' </summary>
                Public ReadOnly Property VALUELISTCONTEXT_DESC As String
                    Get
                        Return VALUELISTCONTEXT_Row.VALUE
                    End Get
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Child table holding the value-list context of each VZDF row.
        ''' VZDFRow.VALUELISTCONTEXT_Row treats it as one row per parent, and VZDFView maps its
        ''' value columns next to the VZDF columns.
        ''' </summary>
        Public Class VALUELISTCONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Each child row gets its own primary key, first from RowIdentifier in InitRow and
            ''' then replaced by a GUID in the VZDFRow accessor.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY holds the parent's PKEY. VZDFTable's relation and the accessors' index
            ''' lookups both go through this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX defaults to 0 and is never set by the single-row accessor that creates context
            ''' rows.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB holds the value that VZDFRow.VALUELISTCONTEXT reads and writes; VALUE
            ''' receives the same string on each change.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Like every String column here, VALUE1 and VALUE2 default to Nothing. That is also
            ''' what the VALUELISTCONTEXT setter writes into them on a change.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)

            ''' <summary>
            ''' Used only by Clone. It adds the columns and runs InitClass, without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VALUELISTCONTEXT")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Normal constructor, called from VZDFTable.CreateChildTables with the parent table.
            ''' Columns are added before InitClass, the same order the parent table uses.
            ''' </summary>
            Public Sub New(parentTable As VZDFTable)
                MyBase.New("VALUELISTCONTEXT", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the copy through the parameterless constructor and hands it to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VALUELISTCONTEXTTable())
            End Function

            ''' <summary>
            ''' Column order puts the key, parent key and IDX first, followed by the value columns
            ''' in declaration order.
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
                ' The tag is set on the column after it has been added. VALUE1 and VALUE2 carry
                ' the ColFunction values GALBETO and QMODE, and the VALUELISTCONTEXT setter on
                ' VZDFRow clears both.
                VALUE1Column.ExtendedProperties.Item("ColFunction") = "GALBETO"
                Me.Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties.Item("ColFunction") = "QMODE"
            End Sub

            ''' <summary>
            ''' New rows take RowIdentifier as their primary key. Rows created through the VZDFRow
            ''' accessors have that key replaced by a GUID straight away.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed row and runs InitRow. Adding it to the table is left to the caller.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VALUELISTCONTEXTTable.VALUELISTCONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VALUELISTCONTEXTTable.VALUELISTCONTEXTRow)
                End Get
            End Property

            ''' <summary>
            ''' tkChild marks this table as a child, unlike VZDFTable, which reports tkRegular.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.tkChild
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the context table. Every property casts _container to
            ''' VALUELISTCONTEXTTable to reach its column, so the row must belong to that table.
            ''' </summary>
            Public Class VALUELISTCONTEXTRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As VALUELISTCONTEXTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, VALUELISTCONTEXTTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VALUELISTCONTEXTTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The VZDFRow accessor sets this to the parent's PKEY before the row is added, so
                ''' the REFPKEY index can find it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, VALUELISTCONTEXTTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VALUELISTCONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer with default 0. The single-row accessors leave it at that value.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, VALUELISTCONTEXTTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, VALUELISTCONTEXTTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VZDFRow.VALUELISTCONTEXT writes the same string here as in VALUEDB, and
                ''' VALUELISTCONTEXT_DESC reads it back.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The stored context value that VZDFRow.VALUELISTCONTEXT compares against before
                ''' it writes.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Set to Nothing whenever VZDFRow.VALUELISTCONTEXT assigns a context different
                ''' from the stored one.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUE1Column)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUE1Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' Cleared together with VALUE1 by the same setter.
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return [Get](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUE2Column)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, VALUELISTCONTEXTTable).VALUE2Column, value)
                    End Set
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Child table behind VZDFRow.USERDATAENIDBER_Row. In this file, LastModifiedBy and its
        ''' description reach its rows only through VALUEDB and VALUE.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' The five ID columns are parallel to the five VALUE columns (plain, FIC, QMODE,
            ''' INFOCONDPARAM, DB). Nothing in this file reads or writes them.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB holds the LastModifiedBy value; VALUE gets the same string on each change.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor used by Clone; no parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from VZDFTable.CreateChildTables with the parent table. The name given to the
            ''' base constructor is the one VZDFRow uses to look the table up.
            ''' </summary>
            Public Sub New(parentTable As VZDFTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone goes through the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Adds all thirteen columns in declaration order, key columns first.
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

            ''' <summary>
            ''' Seeds the primary key from RowIdentifier. VZDFRow.USERDATAENIDBER_Row then replaces
            ''' it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Typed row creation; AddRow is left to the caller.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as a child table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.tkChild
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable. Each property casts _container to that table to
            ''' reach its column.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Filled with the parent's PKEY when VZDFRow creates the row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Stays at 0 for rows created by USERDATAENIDBER_Row, which sets no IDX.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Part of the ID group of columns, which the code in this file never sets.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Written together with VALUEDB by the LastModifiedBy setter, and returned by
                ''' LastModifiedBy_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the value that LastModifiedBy returns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Child table behind VZDFRow.USERDATZUIDBER_Row, laid out column for column like
        ''' USERDATAENIDBERTable. Author and Author_DESC use only its VALUEDB and VALUE.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' As in the other user-data table, the ID columns are not touched by the code in this
            ''' file.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor for Clone; it creates no parent link.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created by VZDFTable.CreateChildTables; the name passed here is the one VZDFRow
            ''' looks it up by.
            ''' </summary>
            Public Sub New(parentTable As VZDFTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Same thirteen columns in the same order as USERDATAENIDBERTable.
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

            ''' <summary>
            ''' RowIdentifier seeds the key, and the VZDFRow accessor overwrites it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Typed row creation; the caller adds the row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as a child table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.tkChild
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable, each property going through the matching column
            ''' field.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Set to the parent's PKEY by USERDATZUIDBER_Row before AddRow.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Never set by the single-row accessor, so it keeps its default of 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Written with VALUEDB by the Author setter, and read by Author_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the Author value; the setter writes it only when Compare.String sees a
                ''' change.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class

        Partial Public Class VZDFRowView
            Inherits ObroFen.Data.ModelRowView
            ''' <summary>
            ''' Typed row of VZDFView. Each property reads or writes through one view column
            ''' returned by a VZDFView property, which CreateColumns maps onto a column of VZDFTable
            ''' or VALUELISTCONTEXTTable. The DisplayName attribute gives the name shown for the
            ''' property, which is mostly the source column name without the VZDF_ prefix.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")> Public Property VZDF_BEZEICHNUNG As String
                Get
                    ' _container is cast to VZDFView, so the row view must belong to a VZDFView.
                    ' NewRow in that class arranges this by passing Me.
                    Return [Get](Of String)(CType(_container, VZDFView).VZDF_BEZEICHNUNGColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, VZDFView).VZDF_BEZEICHNUNGColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer view column, mapped with a default of 0 in CreateColumns, like the other
            ''' three Integer VZDF columns.
            ''' </summary>
            <DisplayName("COPYMODE")> Public Property VZDF_COPYMODE As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, VZDFView).VZDF_COPYMODEColumn)
                End Get

                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, VZDFView).VZDF_COPYMODEColumn, value)
                End Set
            End Property
            <DisplayName("DOMAINRESTRICTION")> Public Property VZDF_DOMAINRESTRICTION As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, VZDFView).VZDF_DOMAINRESTRICTIONColumn)
                End Get

                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, VZDFView).VZDF_DOMAINRESTRICTIONColumn, value)
                End Set
            End Property
            <DisplayName("HINWEISE")> Public Property VZDF_HINWEISE As String
                Get
                    Return [Get](Of String)(CType(_container, VZDFView).VZDF_HINWEISEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, VZDFView).VZDF_HINWEISEColumn, value)
                End Set
            End Property
            <DisplayName("LISTTYPE")> Public Property VZDF_LISTTYPE As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, VZDFView).VZDF_LISTTYPEColumn)
                End Get

                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, VZDFView).VZDF_LISTTYPEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Gives the parent key through the view. The VZDFRow child accessors use this same
            ''' value for their REFPKEY lookups.
            ''' </summary>
            <DisplayName("PKEY")> Public Property VZDF_PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, VZDFView).VZDF_PKEYColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, VZDFView).VZDF_PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Maps to RESTRICTTOLIST of VZDFTable; reads 0 when no value is set.
            ''' </summary>
            <DisplayName("RESTRICTTOLIST")> Public Property VZDF_RESTRICTTOLIST As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, VZDFView).VZDF_RESTRICTTOLISTColumn)
                End Get

                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, VZDFView).VZDF_RESTRICTTOLISTColumn, value)
                End Set
            End Property
            <DisplayName("VALUELISTICPARAM")> Public Property VZDF_VALUELISTICPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, VZDFView).VZDF_VALUELISTICPARAMColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, VZDFView).VZDF_VALUELISTICPARAMColumn, value)
                End Set
            End Property
            <DisplayName("VALUELISTQMODE")> Public Property VZDF_VALUELISTQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, VZDFView).VZDF_VALUELISTQMODEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, VZDFView).VZDF_VALUELISTQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name is VALUELISTCONTEXT_DESC because this maps to the VALUE column, the
            ''' same value VZDFRow.VALUELISTCONTEXT_DESC returns.
            ''' </summary>
            <DisplayName("VALUELISTCONTEXT_DESC")> Public Property VALUELISTCONTEXT_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Maps to the GALBETO-tagged VALUE1 column, which a change of context clears.
            ''' </summary>
            <DisplayName("VALUELISTCONTEXT_VALUE1")> Public Property VALUELISTCONTEXT_VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUE1Column)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Maps to the QMODE-tagged VALUE2 column, which is cleared together with VALUE1 when
            ''' the context changes through VZDFRow.
            ''' </summary>
            <DisplayName("VALUELISTCONTEXT_VALUE2")> Public Property VALUELISTCONTEXT_VALUE2 As String
                Get
                    Return [Get](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUE2Column)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUE2Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as VALUELISTCONTEXT because it maps to VALUEDB, the value that
            ''' VZDFRow.VALUELISTCONTEXT stores.
            ''' </summary>
            <DisplayName("VALUELISTCONTEXT")> Public Property VALUELISTCONTEXT_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUEDBColumn)
                End Get

                Set(value As String)
                    ' This setter writes the view column directly. The comparison, the copy to
                    ' VALUE and the clearing of VALUE1 and VALUE2 in VZDFRow.VALUELISTCONTEXT are
                    ' not part of it.
                    [Set](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE properties expose context columns
            ''' that VZDFRow has no named accessor for.
            ''' </summary>
            <DisplayName("VALUELISTCONTEXT_VALUEFIC")> Public Property VALUELISTCONTEXT_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUEFICColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("VALUELISTCONTEXT_VALUEINFOCONDPARAM")> Public Property VALUELISTCONTEXT_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("VALUELISTCONTEXT_VALUEQMODE")> Public Property VALUELISTCONTEXT_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUEQMODEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, VZDFView).VALUELISTCONTEXT_VALUEQMODEColumn, value)
                End Set
            End Property


        End Class

        ''' <summary>
        ''' View column fields. They stay Nothing until CreateColumns runs, and the read-only
        ''' properties below return them as they are.
        ''' </summary>
        Protected _VZDF_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _VZDF_COPYMODEColumn As ModelColumn(Of Integer, Integer)
        Protected _VZDF_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
        Protected _VZDF_HINWEISEColumn As ModelColumn(Of String, String)
        Protected _VZDF_LISTTYPEColumn As ModelColumn(Of Integer, Integer)
        Protected _VZDF_PKEYColumn As ModelColumn(Of String, String)
        Protected _VZDF_RESTRICTTOLISTColumn As ModelColumn(Of Integer, Integer)
        Protected _VZDF_VALUELISTICPARAMColumn As ModelColumn(Of String, String)
        Protected _VZDF_VALUELISTQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The seven VALUELISTCONTEXT fields cover the value columns of that table. Its PKEY,
        ''' REFPKEY and IDX columns get no view column.
        ''' </summary>
        Protected _VALUELISTCONTEXT_VALUEColumn As ModelColumn(Of String, String)
        Protected _VALUELISTCONTEXT_VALUE1Column As ModelColumn(Of String, String)
        Protected _VALUELISTCONTEXT_VALUE2Column As ModelColumn(Of String, String)
        Protected _VALUELISTCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _VALUELISTCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VALUELISTCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VALUELISTCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a new VZDFTable for the document, which creates its child tables and relations,
        ''' and then goes through the table constructor below.
        ''' </summary>
        Public Sub New(document As VZDFDocument)
            Me.New(New VZDFTable(document))
        End Sub

        ''' <summary>
        ''' Wraps an existing VZDFTable under the view name VZDF. VZDFTable.CreateView reaches the
        ''' view through this constructor.
        ''' </summary>
        Public Sub New(mt As VZDFTable)
            MyBase.New("VZDF", mt)
        End Sub
        ''' <summary>
        ''' Creates the view under a parent row view and a relation; the base class decides which
        ''' rows that gives.
        ''' </summary>
        Public Sub New(parentRow As VZDFRowView, relation As ModelRelation)
            MyBase.New("VZDF", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same, with a plain VZDFRow as the parent row instead of a row view.
        ''' </summary>
        Public Sub New(parentRow As VZDFTable.VZDFRow, relation As ModelRelation)
            MyBase.New("VZDF", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates one view column per mapped source column and adds each to Columns in that order.
        ''' The prefixes VZDF_ and VALUELISTCONTEXT_ keep names unique where both tables have a
        ''' column of the same name. Within each table the columns are listed alphabetically, which
        ''' differs from VZDFTable's own column order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Both source tables are fetched by name from _tables. The casts need the VZDF entry
            ' to be a VZDFTable and the VALUELISTCONTEXT entry to be a VALUELISTCONTEXTTable.
            Dim mtVZDF As VZDFTable = CType(_tables.Value("VZDF"), VZDFTable)
            Dim mtVALUELISTCONTEXT As VALUELISTCONTEXTTable = CType(_tables.Value("VALUELISTCONTEXT"), VALUELISTCONTEXTTable)
            ' Each view column gets its own name, the source column, Nothing as third argument,
            ' and a default value. That default is Nothing for String columns and 0 for Integer
            ' columns.
            _VZDF_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("VZDF_BEZEICHNUNG", mtVZDF.BEZEICHNUNGColumn, Nothing, Nothing)
            Columns.Add(_VZDF_BEZEICHNUNGColumn)
            ' Integer columns get 0 as their default, the same default their source columns use in
            ' VZDFTable.
            _VZDF_COPYMODEColumn = New ModelColumn(Of Integer, Integer)("VZDF_COPYMODE", mtVZDF.COPYMODEColumn, Nothing, 0)
            Columns.Add(_VZDF_COPYMODEColumn)
            _VZDF_DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer, Integer)("VZDF_DOMAINRESTRICTION", mtVZDF.DOMAINRESTRICTIONColumn, Nothing, 0)
            Columns.Add(_VZDF_DOMAINRESTRICTIONColumn)
            _VZDF_HINWEISEColumn = New ModelColumn(Of String, String)("VZDF_HINWEISE", mtVZDF.HINWEISEColumn, Nothing, Nothing)
            Columns.Add(_VZDF_HINWEISEColumn)
            _VZDF_LISTTYPEColumn = New ModelColumn(Of Integer, Integer)("VZDF_LISTTYPE", mtVZDF.LISTTYPEColumn, Nothing, 0)
            Columns.Add(_VZDF_LISTTYPEColumn)
            ' The VZDF key is mapped like any other column. The view has no separate key column
            ' for the context table.
            _VZDF_PKEYColumn = New ModelColumn(Of String, String)("VZDF_PKEY", mtVZDF.PKEYColumn, Nothing, Nothing)
            Columns.Add(_VZDF_PKEYColumn)
            _VZDF_RESTRICTTOLISTColumn = New ModelColumn(Of Integer, Integer)("VZDF_RESTRICTTOLIST", mtVZDF.RESTRICTTOLISTColumn, Nothing, 0)
            Columns.Add(_VZDF_RESTRICTTOLISTColumn)
            _VZDF_VALUELISTICPARAMColumn = New ModelColumn(Of String, String)("VZDF_VALUELISTICPARAM", mtVZDF.VALUELISTICPARAMColumn, Nothing, Nothing)
            Columns.Add(_VZDF_VALUELISTICPARAMColumn)
            _VZDF_VALUELISTQMODEColumn = New ModelColumn(Of String, String)("VZDF_VALUELISTQMODE", mtVZDF.VALUELISTQMODEColumn, Nothing, Nothing)
            Columns.Add(_VZDF_VALUELISTQMODEColumn)
            ' From here on, the columns come from VALUELISTCONTEXTTable, so one view row carries
            ' both the VZDF fields and the context fields.
            _VALUELISTCONTEXT_VALUEColumn = New ModelColumn(Of String, String)("VALUELISTCONTEXT_VALUE", mtVALUELISTCONTEXT.VALUEColumn, Nothing, Nothing)
            Columns.Add(_VALUELISTCONTEXT_VALUEColumn)
            ' VALUE1 and VALUE2 are mapped under their own names here; their ColFunction tags are
            ' set on the source columns in VALUELISTCONTEXTTable.AddColumns.
            _VALUELISTCONTEXT_VALUE1Column = New ModelColumn(Of String, String)("VALUELISTCONTEXT_VALUE1", mtVALUELISTCONTEXT.VALUE1Column, Nothing, Nothing)
            Columns.Add(_VALUELISTCONTEXT_VALUE1Column)
            _VALUELISTCONTEXT_VALUE2Column = New ModelColumn(Of String, String)("VALUELISTCONTEXT_VALUE2", mtVALUELISTCONTEXT.VALUE2Column, Nothing, Nothing)
            Columns.Add(_VALUELISTCONTEXT_VALUE2Column)
            _VALUELISTCONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("VALUELISTCONTEXT_VALUEDB", mtVALUELISTCONTEXT.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_VALUELISTCONTEXT_VALUEDBColumn)
            _VALUELISTCONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("VALUELISTCONTEXT_VALUEFIC", mtVALUELISTCONTEXT.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_VALUELISTCONTEXT_VALUEFICColumn)
            _VALUELISTCONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VALUELISTCONTEXT_VALUEINFOCONDPARAM", mtVALUELISTCONTEXT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VALUELISTCONTEXT_VALUEINFOCONDPARAMColumn)
            ' Last column added; after this, each property of VZDFRowView has a column to work
            ' with.
            _VALUELISTCONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("VALUELISTCONTEXT_VALUEQMODE", mtVALUELISTCONTEXT.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_VALUELISTCONTEXT_VALUEQMODEColumn)

        End Sub

        ''' <summary>
        ''' Returns the field set by CreateColumns. The value is Nothing if read before that method
        ''' has run.
        ''' </summary>
        Public ReadOnly Property VZDF_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _VZDF_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property VZDF_COPYMODEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _VZDF_COPYMODEColumn
            End Get
        End Property

        Public ReadOnly Property VZDF_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _VZDF_DOMAINRESTRICTIONColumn
            End Get
        End Property

        Public ReadOnly Property VZDF_HINWEISEColumn As ModelColumn(Of String, String)
            Get
                Return _VZDF_HINWEISEColumn
            End Get
        End Property

        Public ReadOnly Property VZDF_LISTTYPEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _VZDF_LISTTYPEColumn
            End Get
        End Property

        Public ReadOnly Property VZDF_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _VZDF_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property VZDF_RESTRICTTOLISTColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _VZDF_RESTRICTTOLISTColumn
            End Get
        End Property

        Public ReadOnly Property VZDF_VALUELISTICPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VZDF_VALUELISTICPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VZDF_VALUELISTQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VZDF_VALUELISTQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Each of the VALUELISTCONTEXT properties returns a column mapped onto
        ''' VALUELISTCONTEXTTable, not onto VZDFTable.
        ''' </summary>
        Public ReadOnly Property VALUELISTCONTEXT_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VALUELISTCONTEXT_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VALUELISTCONTEXT_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _VALUELISTCONTEXT_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property VALUELISTCONTEXT_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _VALUELISTCONTEXT_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property VALUELISTCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VALUELISTCONTEXT_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property VALUELISTCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VALUELISTCONTEXT_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VALUELISTCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VALUELISTCONTEXT_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VALUELISTCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VALUELISTCONTEXT_VALUEQMODEColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps a row of the underlying table in a VZDFRowView. The cast needs the inner row to be
        ''' a VZDFRow, which VZDFTable.NewRow always produces.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New VZDFRowView(Me, CType(innerRow, VZDFTable.VZDFRow))
        End Function

        ''' <summary>
        ''' Tells the base view that its rows are VZDFRowView objects. This matches what NewRow
        ''' above returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VZDFRowView)
            End Get
        End Property
    End Class

End Namespace
