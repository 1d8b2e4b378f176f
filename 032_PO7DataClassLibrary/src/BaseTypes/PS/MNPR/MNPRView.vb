' Exposes the records of the MNPR table through a view whose four prefixed columns map onto the
' table's PKEY, BEZEICHNUNG, COPYMODE and DOMAINRESTRICTION columns. Building MNPRTable from a
' document also builds three child tables, each with a REFPKEY column, and relates each one to the
' parent's PKEY. A parent row reaches its children by looking up its own PKEY in the child table's
' REFPKEY index. The two user-data children supply one row per parent, created on first access,
' and back the Author and LastModifiedBy properties, which keep a stored value and a display value
' side by side. Rows handed out by the view are wrapped in MNPRRowView, whose properties read and
' write through the view columns.
Option Explicit On
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.PS.MNPR

    Partial Public Class MNPRView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Constants"

#End Region

#Region "Fields"

        ''' <summary>
        ''' View-level columns, one per MNPR table column, named with the MNPR_ prefix. They stay
        ''' Nothing until CreateColumns assigns them, so the matching read-only properties below
        ''' return Nothing if they are read before that.
        ''' </summary>
        Protected _MNPR_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _MNPR_COPYMODEColumn As ModelColumn(Of Integer, Integer)
        Protected _MNPR_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
        Protected _MNPR_PKEYColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Builds a fresh MNPRTable for the document, so each call gets its own table together with
        ''' the child tables and relations that constructor sets up, and then views it through the
        ''' table constructor below.
        ''' </summary>
        Public Sub New(document As MNPRDocument)
            Me.New(New MNPRTable(document))
        End Sub

        ''' <summary>
        ''' The name MNPR passed here is the same key CreateColumns uses to fetch the table from
        ''' _tables, so the two strings must stay in step.
        ''' </summary>
        Public Sub New(mt As MNPRTable)
            MyBase.New("MNPR", mt)
        End Sub

        ''' <summary>
        ''' Views the MNPR rows reached from a parent row through the given relation. The two
        ''' parent-row overloads pass the same name and differ only in whether the parent is given
        ''' as a row view or as a raw MNPRRow.
        ''' </summary>
        Public Sub New(parentRow As MNPRRowView, relation As ModelRelation)
            MyBase.New("MNPR", parentRow, relation)
        End Sub

        Public Sub New(parentRow As MNPRTable.MNPRRow, relation As ModelRelation)
            MyBase.New("MNPR", parentRow, relation)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Wraps each table column in a view column of the same type, named with the MNPR_ prefix.
        ''' The integer columns get 0 as an extra argument, matching the 0 given to COPYMODE and
        ''' DOMAINRESTRICTION in the table. Columns are added in the order BEZEICHNUNG, COPYMODE,
        ''' DOMAINRESTRICTION, PKEY, which differs from the table's own order, where PKEY comes
        ''' first.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' _tables is cast to a PeerToPeerDictionary keyed by table name, and the entry under
            ' MNPR is cast to MNPRTable. Both casts are DirectCast, so a table of any other type
            ' throws InvalidCastException here rather than later, when a column is used.
            Dim t As MNPRTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("MNPR"), MNPRTable)
            _MNPR_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("MNPR_BEZEICHNUNG", t.BEZEICHNUNGColumn, Nothing)
            Columns.Add(_MNPR_BEZEICHNUNGColumn)
            _MNPR_COPYMODEColumn = New ModelColumn(Of Integer, Integer)("MNPR_COPYMODE", t.COPYMODEColumn, Nothing, 0)
            Columns.Add(_MNPR_COPYMODEColumn)
            _MNPR_DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer, Integer)("MNPR_DOMAINRESTRICTION", t.DOMAINRESTRICTIONColumn, Nothing, 0)
            Columns.Add(_MNPR_DOMAINRESTRICTIONColumn)
            _MNPR_PKEYColumn = New ModelColumn(Of String, String)("MNPR_PKEY", t.PKEYColumn, Nothing)
            Columns.Add(_MNPR_PKEYColumn)
        End Sub

        ''' <summary>
        ''' Called by the base view to wrap each underlying row. The cast requires an
        ''' MNPRTable.MNPRRow and throws InvalidCastException for any other row type. Keep this in
        ''' step with RowType below, which reports MNPRRowView.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New MNPRRowView(Me, DirectCast(innerRow, MNPRTable.MNPRRow))
        End Function

#End Region

#Region "Properties"

        ''' <summary>
        ''' Read-only accessors for the view columns. MNPRRowView reaches them through its container
        ''' when it reads or writes a cell.
        ''' </summary>
        Public ReadOnly Property MNPR_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                Return _MNPR_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property MNPR_COPYMODEColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _MNPR_COPYMODEColumn
            End Get
        End Property

        Public ReadOnly Property MNPR_DOMAINRESTRICTIONColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _MNPR_DOMAINRESTRICTIONColumn
            End Get
        End Property

        Public ReadOnly Property MNPR_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _MNPR_PKEYColumn
            End Get
        End Property

        ''' <summary>
        ''' Reports the wrapper type that NewRow creates, so code that inspects rows by type sees
        ''' MNPRRowView rather than the table's own MNPRRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(MNPRRowView)
            End Get
        End Property

#End Region

#Region "NestedTypes"


        ''' <summary>
        ''' Holds the MNPR records themselves; the view above only wraps its columns and rows. Its
        ''' four columns are public read-only fields, so the row class and the view can reach them
        ''' without a name lookup.
        ''' </summary>
        Public Class MNPRTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Fields"

            ''' <summary>
            ''' PKEY is the only column flagged as primary key. It is the value that child rows copy
            ''' into REFPKEY, and each relation created in the document constructor is anchored on
            ''' it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)

            Public ReadOnly COPYMODEColumn As ModelColumn(Of Integer)

            Public ReadOnly DOMAINRESTRICTIONColumn As ModelColumn(Of Integer)

#End Region

#Region "Constructors"

            ''' <summary>
            ''' Has no document or parent and sets up columns only. Clone relies on it to get a
            ''' blank instance of the right type.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MNPR")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                COPYMODEColumn = New ModelColumn(Of Integer)("COPYMODE", 0)
                DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Order matters here. Columns must be registered by AddColumns before
            ''' Columns.Column("PKEY") can find PKEY. The child tables must exist before the
            ''' relations name their REFPKEY columns, so CreateChildTables runs between those two
            ''' steps, and InitClass comes only after everything is wired.
            ''' </summary>
            Public Sub New(document As MNPRDocument)
                MyBase.New("MNPR", document)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                COPYMODEColumn = New ModelColumn(Of Integer)("COPYMODE", 0)
                DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)
                AddColumns()
                CreateChildTables()
                ' Each relation links this table's PKEY to REFPKEY of one child table, so a child
                ' row belongs to the parent whose PKEY it carries. The properties of MNPRRow rely
                ' on the same pairing when they look children up by REFPKEY.
                CreateRelation("MNPR_MNPRST01", Columns.Column("PKEY"), [Column]("MNPRST01", "REFPKEY"), True)
                CreateRelation("MNPR_USERDATZUIDBER", Columns.Column("PKEY"), [Column]("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("MNPR_USERDATAENIDBER", Columns.Column("PKEY"), [Column]("USERDATAENIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

#End Region

#Region "Methods"

            ''' <summary>
            ''' The blank instance comes from the parameterless constructor, so a clone starts
            ''' without the child tables and relations that the document constructor creates.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MNPRTable)
            End Function

            ''' <summary>
            ''' Registers the column fields with the base collection, and the order here, with PKEY
            ''' first, is the table's column order. Both constructors call it right after assigning
            ''' the fields, because the fields are still Nothing before that.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(COPYMODEColumn)
                Columns.Add(DOMAINRESTRICTIONColumn)
            End Sub

            ''' <summary>
            ''' The three locals are never read; each table is built only for the effect of its
            ''' constructor, which receives this table as parent. The method is Overridable, but the
            ''' relations in the document constructor still expect tables named MNPRST01,
            ''' USERDATZUIDBER and USERDATAENIDBER to exist after it returns.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim mnprst01Table As New MNPRST01View.MNPRST01Table(Me)
                Dim userDatZuidberTable As New MNPRView.USERDATZUIDBERTable(Me)
                Dim userDatAenidberTable As New MNPRView.USERDATAENIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Both arguments are ignored. The view is built with MNPRView's table constructor
            ''' rather than one of its parent-row constructors.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New MNPRView(Me)
            End Function

            ''' <summary>
            ''' New MNPR rows get the shared initialPrimaryKeyValue as their PKEY, unlike the
            ''' user-data child tables, which use each row's own RowIdentifier. Every new row starts
            ''' with this same value, so any child row created while it is still in place carries it
            ''' as REFPKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creation and insertion are separate steps. The child-row properties below follow
            ''' NewRow with an explicit AddRow on their own tables.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MNPRRow(Me))
            End Function

#End Region

#Region "Properties"

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(MNPRRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports Ur for this table, whereas both user-data child tables report Dynamic.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Ur
                End Get
            End Property

#End Region

#Region "NestedTypes"

            ''' <summary>
            ''' Typed row of MNPRTable. Every property reaches its column by casting _container to
            ''' MNPRTable, so the row must belong to an MNPRTable instance.
            ''' </summary>
            Public Class MNPRRow
                Inherits ObroFen.Data.ModelRow

#Region "Constructors"

                Public Sub New(table As MNPRTable)
                    MyBase.New(table)
                End Sub

#End Region

#Region "Properties"

                ''' <summary>
                ''' Every child lookup in this class passes this value to a REFPKEY index, and every
                ''' child row created here copies it into REFPKEY.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, MNPRTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, MNPRTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG() As String
                    Get
                        Return [Get](DirectCast(_container, MNPRTable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, MNPRTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property COPYMODE() As Integer
                    Get
                        Return [Get](DirectCast(_container, MNPRTable).COPYMODEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, MNPRTable).COPYMODEColumn, value)
                    End Set
                End Property

                Public Property DOMAINRESTRICTION() As Integer
                    Get
                        Return [Get](DirectCast(_container, MNPRTable).DOMAINRESTRICTIONColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, MNPRTable).DOMAINRESTRICTIONColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Default property: row(i) returns the i-th MNPRST01 child whose REFPKEY equals
                ''' this row's PKEY, in the order the REFPKEY index yields them. When i is out of
                ''' range it returns Nothing, unless ensureRow is True; in that case the missing
                ''' rows are created up to and including index i.
                ''' </summary>
                Default Public ReadOnly Property MNPRST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As MNPRST01View.MNPRST01Table.MNPRST01Row
                    Get
                        Dim cTable As MNPRST01View.MNPRST01Table = DirectCast(Me.GetSafeChildTableProperties("MNPRST01"), MNPRST01View.MNPRST01Table)
                        ' The lookup is repeated on every call, so it reflects rows added or
                        ' removed since the last read.
                        Dim list As ModelRowCollection = cTable.IndexContainer.GetIndex(New ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY)
                        Dim row As MNPRST01View.MNPRST01Table.MNPRST01Row
                        If list.Count > rowIndex Then
                            row = DirectCast(list(rowIndex), MNPRST01View.MNPRST01Table.MNPRST01Row)
                        ElseIf ensureRow Then
                            ' The loop ends only because list grows as each AddRow puts the new
                            ' row into the REFPKEY index. IDX takes the position the row will
                            ' occupy. Example: with one existing child and rowIndex 3, rows with
                            ' IDX 1, 2 and 3 are added, and the last one, IDX 3, is returned.
                            Do While list.Count <= rowIndex
                                row = DirectCast(cTable.NewRow(), MNPRST01View.MNPRST01Table.MNPRST01Row)
                                ' Each created child gets a fresh GUID in the 32-digit N format as
                                ' its PKEY, replacing any key set when the row was made. It is
                                ' tied to this parent by copying PKEY into REFPKEY.
                                row.PKEY = Guid.NewGuid().ToString("N")
                                row.REFPKEY = PKEY
                                row.IDX = list.Count
                                cTable.AddRow(row)
                            Loop
                        Else
                            row = Nothing
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Uses the same lookup as the default property, but it only reads the index and
                ''' never adds rows, unlike the default property with ensureRow set.
                ''' </summary>
                Public ReadOnly Property MNPRST01_Rows() As System.Collections.Generic.IEnumerable(Of MNPRST01View.MNPRST01Table.MNPRST01Row)
                    Get
                        Dim cTable As MNPRST01View.MNPRST01Table = DirectCast(Me.GetSafeChildTableProperties("MNPRST01"), MNPRST01View.MNPRST01Table)
                        Return cTable.IndexContainer.GetIndex(New ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of MNPRST01View.MNPRST01Table.MNPRST01Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Always returns a row. If no USERDATZUIDBER child exists for this PKEY, one is
                ''' created and added, so even reading Author or Author_DESC adds a child row. Only
                ''' the first match is used; any further children with the same REFPKEY are ignored.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As MNPRView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim cTable As MNPRView.USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), MNPRView.USERDATZUIDBERTable)
                        ' The lookup runs on every access, so Author and Author_DESC each repeat
                        ' it rather than sharing a cached row.
                        Dim list As ModelRowCollection = cTable.IndexContainer.GetIndex(New ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY)
                        Dim row As MNPRView.USERDATZUIDBERTable.USERDATZUIDBERRow
                        If list.Count > 0 Then
                            row = DirectCast(list(0), MNPRView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            ' The RowIdentifier key that InitRow put in PKEY is overwritten with a
                            ' fresh GUID. IDX is not set here, unlike the MNPRST01 rows above.
                            row = DirectCast(cTable.NewRow(), MNPRView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            cTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Author is stored in VALUEDB of the single USERDATZUIDBER child and mirrored into
                ''' VALUE, which Author_DESC reads.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(Value As String)
                        Dim row As MNPRView.USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                        ' Writes happen only when Compare.String reports a difference, so
                        ' assigning the current value leaves both columns untouched. When it does
                        ' write, VALUE gets the same string, so Author_DESC matches Author until
                        ' VALUE is changed by some other path.
                        If ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, Value) = False Then
                            row.VALUEDB = Value
                            row.[VALUE] = Value
                        End If
                        row = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB. Like Author, it creates the child row if it is
                ''' missing.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return USERDATZUIDBER_Row.[VALUE]
                    End Get
                End Property

                ''' <summary>
                ''' Uses the same find-or-create pattern as USERDATZUIDBER_Row, but on the
                ''' USERDATAENIDBER child table, and likewise adds a row on first read when none
                ''' exists.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As MNPRView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim cTable As MNPRView.USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), MNPRView.USERDATAENIDBERTable)
                        Dim list As ModelRowCollection = cTable.IndexContainer.GetIndex(New ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY)
                        Dim row As MNPRView.USERDATAENIDBERTable.USERDATAENIDBERRow
                        If list.Count > 0 Then
                            row = DirectCast(list(0), MNPRView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            row = DirectCast(cTable.NewRow(), MNPRView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            cTable.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Backed by VALUEDB of the USERDATAENIDBER child, with the same compare-then-write
                ''' rule as Author: VALUEDB and VALUE change together or not at all.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(Value As String)
                        Dim row As MNPRView.USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                        If ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, Value) = False Then
                            row.VALUEDB = Value
                            row.[VALUE] = Value
                        End If
                        row = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the same child row, and creates that row if it is absent.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return USERDATAENIDBER_Row.[VALUE]
                    End Get
                End Property

#End Region

            End Class


#End Region

        End Class

        ''' <summary>
        ''' Child table of MNPR whose rows point at the parent through REFPKEY. The access path in
        ''' MNPRRow creates a row only when none exists and reads only the first match.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Fields"

            ''' <summary>
            ''' PKEY identifies the child row itself. REFPKEY holds the parent's PKEY and is the
            ''' column indexed for lookups from MNPRRow. The ID and VALUE groups each come as base,
            ''' FIC, QMODE, INFOCONDPARAM and DB columns. Of these, only VALUE and VALUEDB are
            ''' written by the Author setter.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly IDColumn As ModelColumn(Of String)

            Public ReadOnly IDFICColumn As ModelColumn(Of String)

            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)

            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly IDDBColumn As ModelColumn(Of String)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region "Constructors"

            ''' <summary>
            ''' The parameterless form, used by Clone, passes only the table name. Both forms assign
            ''' the same thirteen columns, with Nothing for every string column and 0 for IDX.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from MNPRTable.CreateChildTables, which discards the reference. This
            ''' constructor is where the new table is handed its MNPR parent.
            ''' </summary>
            Public Sub New(parentTable As MNPRTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

#End Region

#Region "Methods"

            ''' <summary>
            ''' Builds the copy on a parameterless instance, so no parent table is passed to it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)
            End Function

            ''' <summary>
            ''' The order here is the table's column order. Keep it in step with the field
            ''' assignments above, because a field assigned there but not added here is never
            ''' registered.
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
            ''' Seeds PKEY with the row's RowIdentifier, so a new row has a key before any caller
            ''' sets one. USERDATZUIDBER_Row replaces it with a GUID right after.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

#End Region

#Region "Properties"

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Dynamic, like the other user-data table and unlike the Ur kind of MNPRTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Dynamic
                End Get
            End Property

#End Region

#Region "NestedTypes"

            ''' <summary>
            ''' Typed row whose properties cast _container to USERDATZUIDBERTable, so an instance
            ''' must live in that table.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Constructors"

                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

#End Region

#Region "Properties"

                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Must equal the parent's PKEY for the row to be found by the REFPKEY index lookup
                ''' in MNPRRow.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the display form that Author_DESC returns. The Author setter writes it
                ''' together with VALUEDB.
                ''' </summary>
                Public Property [VALUE]() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the stored form that Author returns, and the Author setter compares
                ''' against this column before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class


#End Region

        End Class


        ''' <summary>
        ''' Same layout and behaviour as USERDATZUIDBERTable, but it serves the LastModifiedBy
        ''' properties of MNPRRow through USERDATAENIDBER_Row.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Fields"

            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly IDColumn As ModelColumn(Of String)

            Public ReadOnly IDFICColumn As ModelColumn(Of String)

            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)

            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly IDDBColumn As ModelColumn(Of String)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region "Constructors"

            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Built by MNPRTable.CreateChildTables with that table as parent. Like the
            ''' parameterless form, it assigns the same thirteen columns.
            ''' </summary>
            Public Sub New(parentTable As MNPRTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

#End Region

#Region "Methods"

            ''' <summary>
            ''' Copies start from the parameterless constructor, so the copy receives no parent
            ''' table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' Fixes the column order; a field assigned in a constructor but not added here is
            ''' never registered.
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
            ''' RowIdentifier becomes the initial PKEY, and USERDATAENIDBER_Row then overwrites it
            ''' with a GUID when it creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

#End Region

#Region "Properties"

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Dynamic, matching the other user-data table and unlike the Ur kind of MNPRTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Dynamic
                End Get
            End Property

#End Region

#Region "NestedTypes"

            ''' <summary>
            ''' Its properties cast _container to USERDATAENIDBERTable, so the row must belong to
            ''' that table.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Constructors"

                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

#End Region

#Region "Properties"

                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Must equal the parent's PKEY for USERDATAENIDBER_Row to find this row through
                ''' the REFPKEY index.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Display form read by LastModifiedBy_DESC; the LastModifiedBy setter sets it
                ''' along with VALUEDB.
                ''' </summary>
                Public Property [VALUE]() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Stored form read by LastModifiedBy and compared against before each write.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class


#End Region

        End Class


        Partial Public Class MNPRRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName drops the MNPR_ prefix, so data binding and property grids show the
            ''' table's own column names while code uses the prefixed property names. Each accessor
            ''' goes through the view column, which CreateColumns mapped onto the matching MNPRTable
            ''' column.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property MNPR_BEZEICHNUNG() As String
                Get
                    Return [Get](DirectCast(_container, MNPRView).MNPR_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, MNPRView).MNPR_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' COPYMODE and DOMAINRESTRICTION are plain integers here, and the view column for each
            ''' was given 0 in CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("COPYMODE")>
            Public Property MNPR_COPYMODE() As Integer
                Get
                    Return [Get](DirectCast(_container, MNPRView).MNPR_COPYMODEColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, MNPRView).MNPR_COPYMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DOMAINRESTRICTION")>
            Public Property MNPR_DOMAINRESTRICTION() As Integer
                Get
                    Return [Get](DirectCast(_container, MNPRView).MNPR_DOMAINRESTRICTIONColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, MNPRView).MNPR_DOMAINRESTRICTIONColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the key that child rows copy into REFPKEY, so the child properties of
            ''' MNPRRow look children up by its current value.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property MNPR_PKEY() As String
                Get
                    Return [Get](DirectCast(_container, MNPRView).MNPR_PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, MNPRView).MNPR_PKEYColumn, value)
                End Set
            End Property


        End Class
#End Region

    End Class

End Namespace
