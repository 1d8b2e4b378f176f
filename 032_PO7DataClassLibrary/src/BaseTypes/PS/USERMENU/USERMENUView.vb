' Builds a flattened view of a USERMENU record: one main table holding PKEY and FAVORITEN, plus
' four child tables (MENU, USERDATZUIDBER, USERDATAENIDBER, USERID) linked to it by parent PKEY to
' child REFPKEY. Construction runs from USERMENUView to a new USERMENUTable, which builds its
' columns, then the child tables, then the relations. Only after that can CreateColumns look the
' tables up by name. The view's columns draw on the main table and on the MENU and USERID
' children, and NewRow wraps each inner row in a USERMENURowView that reads and writes through
' those columns. USERMENURow gives typed access to the main row and to one row per child table,
' creating that child row on first read if none exists.
Option Explicit On

Imports System.ComponentModel
Imports Microsoft.VisualBasic.FileIO
Imports ObroFen

Imports PatConstants
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.PS.USERMENU
    Partial Public Class USERMENUView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "create view columns"
        ''' <summary>
        ''' View column fields, assigned only in CreateColumns and Nothing before it runs; the
        ''' public properties below return them as they are, so nothing that reads a property may
        ''' run before the base class has called CreateColumns.
        ''' </summary>
        Protected _USERMENU_FAVORITENColumn As ModelColumn(Of String, String)
        Protected _USERMENU_PKEYColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' MENU column fields; each one is built over the MENU table column whose name follows the
        ''' MENU_ prefix.
        ''' </summary>
        Protected _MENU_VALUEColumn As ModelColumn(Of String, String)
        Protected _MENU_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _MENU_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _MENU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _MENU_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' USERID column fields, built over the USERID table the same way as the MENU group.
        ''' </summary>
        Protected _USERID_VALUEColumn As ModelColumn(Of String, String)
        Protected _USERID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _USERID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _USERID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _USERID_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region

#Region "Construction"

        ''' <summary>
        ''' Creates a new USERMENUTable for the document. That table's constructor builds the child
        ''' tables and relations, so a view made this way always has the "MENU" and "USERID" tables
        ''' that CreateColumns needs.
        ''' </summary>
        Public Sub New(ByVal document As USERMENUDocument)
            Me.New(New USERMENUTable(document))
        End Sub

        ''' <summary>
        ''' The name "USERMENU" passed to the base class is the same key that CreateColumns uses for
        ''' the main table, and the same name the table itself passes to its own base constructor.
        ''' </summary>
        Public Sub New(ByVal mt As USERMENUTable)
            MyBase.New("USERMENU", mt)
        End Sub

        ''' <summary>
        ''' This overload and the next take the same name and relation and differ only in the
        ''' parent's type: a row view here, a raw USERMENURow below. Neither builds a USERMENUTable
        ''' here.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERMENURowView, ByVal relation As ModelRelation)
            MyBase.New("USERMENU", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As USERMENUTable.USERMENURow, ByVal relation As ModelRelation)
            MyBase.New("USERMENU", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Builds twelve view columns: two from the main table, five from MENU and five from
        ''' USERID. Each is built over a source column of one of those tables and added to the
        ''' view's Columns collection. The three tables must already be registered under their names
        ''' in _tables.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' DirectCast throws InvalidCastException if the entry has a different type. If it is
            ' Nothing, the first access to sourceTable.FAVORITENColumn below throws a
            ' NullReferenceException.
            Dim sourceTable As USERMENUTable = DirectCast(_tables.Value("USERMENU"), USERMENUTable)

            ' Only MENU and USERID are read here. USERDATZUIDBER and USERDATAENIDBER get no view
            ' columns, so Author and LastModifiedBy can be reached only through USERMENURow.
            Dim table_MENU As MENUTable = DirectCast(_tables.Value("MENU"), MENUTable)
            Dim table_USERID As USERIDTable = DirectCast(_tables.Value("USERID"), USERIDTable)


            ' The view names carry a table prefix because MENU and USERID both have columns called
            ' VALUE, VALUEDB and so on. Without the prefix, "VALUE" would appear twice in the
            ' view.
            _USERMENU_FAVORITENColumn = New ModelColumn(Of String, String)("USERMENU_FAVORITEN", sourceTable.FAVORITENColumn, Nothing, Nothing)
            MyBase.Columns.Add(_USERMENU_FAVORITENColumn)

            _USERMENU_PKEYColumn = New ModelColumn(Of String, String)("USERMENU_PKEY", sourceTable.PKEYColumn, Nothing, Nothing)
            MyBase.Columns.Add(_USERMENU_PKEYColumn)

            ' Five of MENU's eight columns are mapped. PKEY, REFPKEY and IDX of the child table
            ' are not exposed in the view.
            _MENU_VALUEColumn = New ModelColumn(Of String, String)("MENU_VALUE", table_MENU.VALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_MENU_VALUEColumn)

            _MENU_VALUEDBColumn = New ModelColumn(Of String, String)("MENU_VALUEDB", table_MENU.VALUEDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(_MENU_VALUEDBColumn)

            _MENU_VALUEFICColumn = New ModelColumn(Of String, String)("MENU_VALUEFIC", table_MENU.VALUEFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(_MENU_VALUEFICColumn)

            _MENU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MENU_VALUEINFOCONDPARAM", table_MENU.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(_MENU_VALUEINFOCONDPARAMColumn)

            _MENU_VALUEQMODEColumn = New ModelColumn(Of String, String)("MENU_VALUEQMODE", table_MENU.VALUEQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_MENU_VALUEQMODEColumn)
            ' The USERID group mirrors the MENU group column for column: VALUE, VALUEDB, VALUEFIC,
            ' VALUEINFOCONDPARAM, VALUEQMODE.
            _USERID_VALUEColumn = New ModelColumn(Of String, String)("USERID_VALUE", table_USERID.VALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_USERID_VALUEColumn)

            _USERID_VALUEDBColumn = New ModelColumn(Of String, String)("USERID_VALUEDB", table_USERID.VALUEDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(_USERID_VALUEDBColumn)

            _USERID_VALUEFICColumn = New ModelColumn(Of String, String)("USERID_VALUEFIC", table_USERID.VALUEFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(_USERID_VALUEFICColumn)

            _USERID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USERID_VALUEINFOCONDPARAM", table_USERID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(_USERID_VALUEINFOCONDPARAMColumn)

            _USERID_VALUEQMODEColumn = New ModelColumn(Of String, String)("USERID_VALUEQMODE", table_USERID.VALUEQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_USERID_VALUEQMODEColumn)
        End Sub

        ''' <summary>
        ''' Read-only accessors for the fields above. USERMENURowView casts _container to
        ''' USERMENUView and reads these properties on every Get and Set, so renaming one breaks the
        ''' matching row view property.
        ''' </summary>
        Public ReadOnly Property USERMENU_FAVORITENColumn() As ModelColumn(Of String, String)
            Get
                Return _USERMENU_FAVORITENColumn
            End Get
        End Property
        Public ReadOnly Property USERMENU_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _USERMENU_PKEYColumn
            End Get
        End Property
        ''' <summary>
        ''' MENU_VALUEColumn holds MENU.VALUE. USERMENURowView shows it under the display name
        ''' "MENU_DESC", matching USERMENURow.MENU_DESC, which also returns MENU's VALUE.
        ''' </summary>
        Public ReadOnly Property MENU_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _MENU_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' MENU_VALUEDBColumn holds MENU.VALUEDB. It is shown as "MENU", matching USERMENURow.MENU,
        ''' which reads VALUEDB.
        ''' </summary>
        Public ReadOnly Property MENU_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _MENU_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property MENU_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _MENU_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property MENU_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _MENU_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property MENU_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _MENU_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' USERID_VALUEColumn and USERID_VALUEDBColumn follow the same VALUE/VALUEDB pairing as
        ''' MENU, and are shown as "USERID_DESC" and "USERID".
        ''' </summary>
        Public ReadOnly Property USERID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _USERID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property USERID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _USERID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property USERID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _USERID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property USERID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _USERID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property USERID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _USERID_VALUEQMODEColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps a row of the underlying table in a USERMENURowView bound to this view. The cast
        ''' throws if innerRow is not a USERMENUTable.USERMENURow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New USERMENURowView(Me, DirectCast(innerRow, USERMENUTable.USERMENURow))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow produces, so code that checks RowType agrees with the
        ''' rows it actually gets.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERMENURowView)
            End Get
        End Property

#Region "USERMENUTable"

        ''' <summary>
        ''' The main table: one row per USERMENU record with PKEY and FAVORITEN. Its public
        ''' constructor also builds the four child tables and relates them to PKEY through each
        ''' child's REFPKEY.
        ''' </summary>
        Public Class USERMENUTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' VB runs these field initializers right after the base constructor call, so
            ''' AddColumns in either constructor sees both columns already built. PKEY is the only
            ''' column flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly FAVORITENColumn As ModelColumn(Of String) = New ModelColumn(Of String)("FAVORITEN", Nothing)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It adds the columns but creates no child
            ''' tables and no relations, unlike the document constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERMENU")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Order matters here. The columns are added first, so that
            ''' MyBase.Columns.Column("PKEY") finds PKEY. The children are created next, so that the
            ''' relations below can name their REFPKEY columns. InitClass runs last, after
            ''' everything is in place.
            ''' </summary>
            Public Sub New(ByVal document As USERMENUDocument)

                MyBase.New("USERMENU", document)
                AddColumns()

                ' Overridable, so a subclass can change which children exist. The relations below
                ' still name all four children, so an override must keep tables registered under
                ' those names.
                CreateChildTables()

                ' Each relation links this table's PKEY to the REFPKEY of one child, looked up by
                ' the child table's name. The four calls differ only in the relation name and the
                ' child name. The last argument is True for all of them.
                CreateRelation("USERMENU_MENU", MyBase.Columns.Column("PKEY"), MyBase.Column("MENU", "REFPKEY"), True)
                CreateRelation("USERMENU_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("USERMENU_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("USERMENU_USERID", MyBase.Columns.Column("PKEY"), MyBase.Column("USERID", "REFPKEY"), True)
                ' Runs after the relations are created, matching the parameterless constructor,
                ' which calls InitClass once its columns are in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the copy from the parameterless constructor, so the new instance starts
            ''' without child tables or relations before InitClone works on it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERMENUTable)
            End Function


            ''' <summary>
            ''' Registers the two column fields with the base Columns collection. Both constructors
            ''' call this before anything else touches Columns.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(FAVORITENColumn)

            End Sub

            ''' <summary>
            ''' Only the constructor calls matter here. Each child gets this table as its parent,
            ''' and they are found again later by name ("MENU", "USERDATZUIDBER", "USERDATAENIDBER",
            ''' "USERID"), so the names in their constructors must stay in step with the relation
            ''' and lookup strings.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim table_MENU As New MENUTable(Me)
                Dim table_USERDATZUIDBER As New USERMENUView.USERDATZUIDBERTable(Me)
                Dim table_USERDATAENIDBER As New USERMENUView.USERDATAENIDBERTable(Me)

                Dim table_USERID As New USERIDTable(Me)
            End Sub

            ''' <summary>
            ''' Returns a view built over this table alone. parentRelation and parentRow are not
            ''' passed on, so the result goes through the table constructor overload of
            ''' USERMENUView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New USERMENUView(Me)
            End Function

            ''' <summary>
            ''' The main table sets the primary key to initialPrimaryKeyValue from the base class.
            ''' The child tables instead use the row's own RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Every new row goes through InitRow, so a USERMENURow never leaves NewRow without its
            ''' primary key column assigned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERMENURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERMENURow)
                End Get
            End Property


            ''' <summary>
            ''' The main table reports Main. All four child tables in this file report MultiValue.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Main
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the main table. Besides PKEY and FAVORITEN, it reaches one row in each
            ''' child table by matching the child's REFPKEY against this row's PKEY.
            ''' </summary>
            Public Class USERMENURow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERMENUTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Every typed accessor casts _container to USERMENUTable to get the column object,
                ''' so the row must belong to a USERMENUTable, or the cast throws.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERMENUTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERMENUTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' FAVORITEN is stored on the main row itself, unlike MENU, Author, LastModifiedBy
                ''' and USERID, which live in child rows.
                ''' </summary>
                Public Property FAVORITEN() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERMENUTable).FAVORITENColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERMENUTable).FAVORITENColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Find-or-create lookup, repeated on every call. It looks up MENU rows whose
                ''' REFPKEY equals this row's PKEY and returns the first. If there is none, it
                ''' creates, links and adds one. Merely reading MENU or MENU_DESC can therefore add
                ''' a row to the MENU table.
                ''' </summary>
                Public ReadOnly Property MENU_Row As MENUTable.MENURow
                    Get
                        ' The child table is found by the name "MENU", the same name MENUTable
                        ' passes to its base constructor. The cast fails if that name resolves to
                        ' another type.
                        Dim table As MENUTable = DirectCast(GetSafeChildTableProperties("MENU"), MENUTable)

                        ' Uses the index on REFPKEY rather than scanning the table. The rows
                        ' returned are those whose REFPKEY matches the current PKEY.
                        Dim ind = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                        Dim rows As ModelRowCollection = ind.Rows(PKEY)

                        Dim row As MENUTable.MENURow

                        ' If several MENU rows share this REFPKEY, only rows(0) is used and the
                        ' rest are ignored by every property built on MENU_Row.
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), MENUTable.MENURow)
                        Else
                            ' Goes through table.NewRow, so MENUTable.InitRow first sets the key
                            ' to the row's RowIdentifier. The next line then replaces it.
                            row = DirectCast(table.NewRow, MENUTable.MENURow)
                            ' Format "N" gives 32 hex digits with no hyphens, for example
                            ' 0f8fad5b... with 32 characters in all, whereas the default format
                            ' has 36 characters with four hyphens.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            ' Setting REFPKEY to the parent's PKEY is what lets the next lookup
                            ' through the REFPKEY index match this row. If the parent's PKEY
                            ' changes later, this child no longer matches.
                            row.REFPKEY = PKEY
                            ' The row is added before being returned, so callers can set VALUEDB
                            ' and VALUE on a row that already belongs to the table.
                            table.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' MENU maps to the child row's VALUEDB, and MENU_DESC to its VALUE. The getter
                ''' goes through MENU_Row, so a first read creates the child row.
                ''' </summary>
                Public Property MENU() As String
                    Get
                        Return MENU_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The child row is fetched once and reused for the comparison and both
                        ' writes, so all of them hit the same row and the lookup runs once per
                        ' set.
                        Dim row As MENUTable.MENURow = MENU_Row
                        ' A write happens only when VALUEDB differs from the new value. For
                        ' example, with VALUEDB "A" and VALUE "B", setting "A" changes nothing,
                        ' and VALUE stays "B".
                        If Not Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE is overwritten with the same value as VALUEDB. After MENU =
                            ' "X", both MENU and MENU_DESC return "X".
                            row.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Read-only. VALUE changes through the MENU setter, or through direct writes to
                ''' MENU_Row.VALUE.
                ''' </summary>
                Public ReadOnly Property MENU_DESC() As String
                    Get
                        Return MENU_Row.VALUE

                    End Get
                End Property
                ''' <summary>
                ''' The same find-or-create pattern as MENU_Row, for the child table named
                ''' "USERDATZUIDBER". A read adds a row there if none has REFPKEY equal to this
                ''' PKEY.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim table As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

                        Dim ind = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                        Dim rows As ModelRowCollection = ind.Rows(PKEY)

                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow

                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            row = DirectCast(table.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' Author is the VALUEDB of the USERDATZUIDBER child row. That table's ID columns
                ''' are neither read nor written here.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                        ' Same rule as MENU: both VALUEDB and VALUE are written, and only when
                        ' VALUEDB differs from the new value.
                        If Not Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the same child row. It equals Author after any set that changed
                ''' Author.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE

                    End Get
                End Property
                ''' <summary>
                ''' The same find-or-create pattern, for the child table named "USERDATAENIDBER".
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim table As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

                        Dim ind = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                        Dim rows As ModelRowCollection = ind.Rows(PKEY)

                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow

                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            row = DirectCast(table.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' LastModifiedBy reads and writes the VALUEDB of the USERDATAENIDBER child row.
                ''' Its setter keeps VALUE in step, as the Author setter does.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                        If Not Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the USERDATAENIDBER child row, which may differ from
                ''' LastModifiedBy if VALUE was written directly.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE

                    End Get
                End Property
                ''' <summary>
                ''' The same find-or-create pattern, for the child table named "USERID". Its VALUE
                ''' and VALUEDB are also exposed through the view columns built in CreateColumns.
                ''' </summary>
                Public ReadOnly Property USERID_Row As USERIDTable.USERIDRow
                    Get
                        Dim table As USERIDTable = DirectCast(GetSafeChildTableProperties("USERID"), USERIDTable)

                        Dim ind = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                        Dim rows As ModelRowCollection = ind.Rows(PKEY)

                        Dim row As USERIDTable.USERIDRow

                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), USERIDTable.USERIDRow)
                        Else
                            row = DirectCast(table.NewRow, USERIDTable.USERIDRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If

                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' USERID uses VALUEDB, and USERID_DESC uses VALUE. A set that changes VALUEDB
                ''' writes both, as MENU does.
                ''' </summary>
                Public Property USERID() As String
                    Get
                        Return USERID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As USERIDTable.USERIDRow = USERID_Row
                        If Not Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the USERID child row. The view shows the same column under the
                ''' display name "USERID_DESC".
                ''' </summary>
                Public ReadOnly Property USERID_DESC() As String
                    Get
                        Return USERID_Row.VALUE

                    End Get
                End Property
            End Class

        End Class

#End Region

#Region "MENUTable"

        ''' <summary>
        ''' Child table "MENU". Each row holds its own PKEY, the parent's key in REFPKEY, an integer
        ''' IDX, and five string columns. USERMENURow reads and writes VALUE and VALUEDB, and the
        ''' view exposes all five string columns.
        ''' </summary>
        Public Class MENUTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. REFPKEY carries the parent USERMENU row's
            ''' PKEY and is the column the parent indexes for its lookup.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Int32 column in this table. USERMENURow does not set it when it
            ''' creates a child row.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Used by Clone. It builds the table without a parent, unlike the constructor that
            ''' takes a USERMENUTable.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MENU")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from USERMENUTable.CreateChildTables. Passing the parent here is what makes
            ''' the "MENU" name resolvable from the USERMENU side.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERMENUTable)
                MyBase.New("MENU", parentTable)
                AddColumns()

                InitClass()
            End Sub


            ''' <summary>
            ''' The clone starts from the parameterless constructor, so it has the columns but no
            ''' parent.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MENUTable)
            End Function

            ''' <summary>
            ''' All eight columns are registered, including PKEY, REFPKEY and IDX, which the view
            ''' does not expose.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' The key defaults to the row's RowIdentifier. When USERMENURow creates a MENU row, it
            ''' replaces that key straight away with a new GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every MENURow is passed through InitRow, so the primary key column is set before the
            ''' row is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MENURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MENURow)
                End Get
            End Property


            ''' <summary>
            ''' Reports MultiValue, as the other three child tables in this file do. The main table
            ''' reports Main.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MultiValue
                End Get
            End Property

            ''' <summary>
            ''' Typed MENU row. Each accessor casts _container to MENUTable for the column object,
            ''' so the row must belong to a MENUTable.
            ''' </summary>
            Public Class MENURow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As MENUTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, MENUTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, MENUTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY must equal the PKEY of a USERMENU row for that row's MENU_Row lookup to
                ''' find this one.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, MENUTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, MENUTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        Return Me.Get(Of Int32)(DirectCast(_container, MENUTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(Of Int32)(DirectCast(_container, MENUTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is returned by USERMENURow.MENU_DESC, and written together with VALUEDB by
                ''' USERMENURow.MENU.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, MENUTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, MENUTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, MENUTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, MENUTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, MENUTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, MENUTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, MENUTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, MENUTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is returned by USERMENURow.MENU and compared by its setter to decide
                ''' whether to write.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, MENUTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, MENUTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "USERDATZUIDBERTable"

        ''' <summary>
        ''' Child table "USERDATZUIDBER". It has MENUTable's eight columns plus five ID columns (ID,
        ''' IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB), thirteen in all. USERMENURow.Author uses only
        ''' VALUE and VALUEDB.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
            ''' <summary>
            ''' The ID group repeats the VALUE group's suffixes (FIC, QMODE, INFOCONDPARAM, DB) and
            ''' is added to Columns between IDX and VALUE.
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

            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created by USERMENUTable.CreateChildTables under the name "USERDATZUIDBER", which
            ''' USERMENURow passes to GetSafeChildTableProperties.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERMENUTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()

                InitClass()
            End Sub


            ''' <summary>
            ''' As with MENUTable, the clone comes from the parameterless constructor and has no
            ''' parent.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)
            End Function

            ''' <summary>
            ''' Registers all thirteen columns. No view column is built over any of them.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(IDColumn)
                MyBase.Columns.Add(IDFICColumn)
                MyBase.Columns.Add(IDQMODEColumn)
                MyBase.Columns.Add(IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(IDDBColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Same key rule as MENUTable. USERMENURow overwrites the key with a GUID string when
            ''' it creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property


            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MultiValue
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATZUIDBER. Its accessors cast _container to USERDATZUIDBERTable,
            ''' so the row must belong to that table.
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

                Public Property IDX() As Int32
                    Get
                        Return Me.Get(Of Int32)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(Of Int32)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The ID properties are plain column accessors. Nothing in this file reads or
                ''' writes them, so they keep whatever a loader or caller sets.
                ''' </summary>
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
                ''' VALUE is returned by USERMENURow.Author_DESC, and overwritten together with
                ''' VALUEDB by the Author setter.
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
                ''' VALUEDB backs USERMENURow.Author, and the Author setter compares against it
                ''' before writing.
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

#End Region

#Region "USERIDTable"

        ''' <summary>
        ''' Child table "USERID", with the same eight columns as MENUTable. USERMENURow uses VALUE
        ''' and VALUEDB, and the view exposes all five string columns under the USERID_ prefix.
        ''' </summary>
        Public Class USERIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("USERID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created by USERMENUTable.CreateChildTables. The name "USERID" must match both the
            ''' relation in USERMENUTable and the key that CreateColumns looks up.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERMENUTable)
                MyBase.New("USERID", parentTable)
                AddColumns()

                InitClass()
            End Sub


            ''' <summary>
            ''' Clones start from the parameterless constructor, without a parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERIDTable)
            End Function

            ''' <summary>
            ''' Registers the eight columns in the same order as MENUTable.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' The key starts as the row's RowIdentifier. A row created by USERMENURow.USERID_Row
            ''' gets a GUID string instead.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERIDRow(Me))
            End Function

            ''' <summary>
            ''' Matches the type NewRow creates, as in the other tables.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERIDRow)
                End Get
            End Property


            ''' <summary>
            ''' MultiValue, like the other child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MultiValue
                End Get
            End Property

            ''' <summary>
            ''' Typed USERID row. The accessors cast _container to USERIDTable.
            ''' </summary>
            Public Class USERIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERIDTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Must hold the parent USERMENU row's PKEY for that parent's USERID_Row to find
                ''' this row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        Return Me.Get(Of Int32)(DirectCast(_container, USERIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(Of Int32)(DirectCast(_container, USERIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE backs USERMENURow.USERID_DESC and the view's USERID_VALUE column.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB backs USERMENURow.USERID and the view's USERID_VALUEDB column.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, USERIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region


#Region "USERDATAENIDBERTable"

        ''' <summary>
        ''' Child table "USERDATAENIDBER", with the same thirteen columns as USERDATZUIDBERTable.
        ''' USERMENURow.LastModifiedBy uses only VALUE and VALUEDB.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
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

            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created by USERMENUTable.CreateChildTables under the name "USERDATAENIDBER", which
            ''' USERMENURow uses for its lookup.
            ''' </summary>
            Public Sub New(ByVal parentTable As USERMENUTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()

                InitClass()
            End Sub


            ''' <summary>
            ''' Built from the parameterless constructor, so the clone has no parent.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' Registers all thirteen columns. None of them has a view column in USERMENUView.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(IDColumn)
                MyBase.Columns.Add(IDFICColumn)
                MyBase.Columns.Add(IDQMODEColumn)
                MyBase.Columns.Add(IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(IDDBColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Same key rule as the other child tables. USERMENURow replaces the key with a GUID
            ''' string on creation.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the row type that NewRow actually creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property


            ''' <summary>
            ''' MultiValue, like MENU, USERDATZUIDBER and USERID.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MultiValue
                End Get
            End Property

            ''' <summary>
            ''' Typed USERDATAENIDBER row. The accessors cast _container to USERDATAENIDBERTable.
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

                Public Property IDX() As Int32
                    Get
                        Return Me.Get(Of Int32)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(Of Int32)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' As in USERDATZUIDBERRow, the ID properties are plain accessors that nothing in
                ''' this file uses.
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
                ''' VALUE is returned by USERMENURow.LastModifiedBy_DESC, and set alongside VALUEDB
                ''' by LastModifiedBy.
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
                ''' VALUEDB backs USERMENURow.LastModifiedBy and is compared before each write.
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

#End Region

        Partial Public Class USERMENURowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayNameAttribute from System.ComponentModel gives the label that property grids
            ''' and binding show. Here it drops the "USERMENU_" prefix from the property name.
            ''' </summary>
            <DisplayName("FAVORITEN")> _
            Public Property USERMENU_FAVORITEN() As String
                Get
                    ' Each accessor casts _container to USERMENUView to get its column, then
                    ' converts it to ModelColumn(Of String) for Get and Set. The row view must
                    ' therefore sit inside a USERMENUView whose CreateColumns has run.
                    Return Me.Get(Of String)(CType(DirectCast(_container, USERMENUView).USERMENU_FAVORITENColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, USERMENUView).USERMENU_FAVORITENColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "PKEY". The view column is built over the main table's key column, the one
            ''' the child rows' REFPKEY values point to.
            ''' </summary>
            <DisplayName("PKEY")> _
            Public Property USERMENU_PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, USERMENUView).USERMENU_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, USERMENUView).USERMENU_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as "MENU_DESC", not "MENU_VALUE", matching USERMENURow.MENU_DESC, which
            ''' also reads MENU's VALUE.
            ''' </summary>
            <DisplayName("MENU_DESC")> _
            Public Property MENU_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, USERMENUView).MENU_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, USERMENUView).MENU_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as "MENU", matching USERMENURow.MENU, which reads MENU's VALUEDB. Unlike
            ''' that property, this setter writes VALUEDB alone and leaves VALUE unchanged.
            ''' </summary>
            <DisplayName("MENU")> _
            Public Property MENU_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, USERMENUView).MENU_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, USERMENUView).MENU_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The remaining MENU columns are shown under their own property names, with no
            ''' renaming.
            ''' </summary>
            <DisplayName("MENU_VALUEFIC")> _
            Public Property MENU_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, USERMENUView).MENU_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, USERMENUView).MENU_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("MENU_VALUEINFOCONDPARAM")> _
            Public Property MENU_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, USERMENUView).MENU_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, USERMENUView).MENU_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("MENU_VALUEQMODE")> _
            Public Property MENU_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, USERMENUView).MENU_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, USERMENUView).MENU_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as "USERID_DESC", the same VALUE column that USERMENURow.USERID_DESC
            ''' returns.
            ''' </summary>
            <DisplayName("USERID_DESC")> _
            Public Property USERID_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, USERMENUView).USERID_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, USERMENUView).USERID_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as "USERID". It writes only VALUEDB, unlike USERMENURow.USERID, which also
            ''' mirrors the value into VALUE.
            ''' </summary>
            <DisplayName("USERID")> _
            Public Property USERID_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, USERMENUView).USERID_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, USERMENUView).USERID_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Like the MENU_VALUEFIC property, it keeps its own name as its display name.
            ''' </summary>
            <DisplayName("USERID_VALUEFIC")> _
            Public Property USERID_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, USERMENUView).USERID_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, USERMENUView).USERID_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("USERID_VALUEINFOCONDPARAM")> _
            Public Property USERID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, USERMENUView).USERID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, USERMENUView).USERID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The last of the twelve view properties, one for each column that CreateColumns
            ''' builds.
            ''' </summary>
            <DisplayName("USERID_VALUEQMODE")> _
            Public Property USERID_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(DirectCast(_container, USERMENUView).USERID_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(DirectCast(_container, USERMENUView).USERID_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
        End Class

    End Class

End Namespace
