' Defines an in-memory data model for KOVE records. KOVETable holds twelve typed columns. It
' builds three child tables and links each child's REFPKEY column to its own PKEY through a named
' relation. KOVEView wraps every table column in a view column with a KOVE_ prefix, and
' KOVERowView exposes those view columns as bindable properties. KOVERow reaches child data
' through index lookups on REFPKEY and creates missing child rows on demand, each with a new GUID
' key and the parent's PKEY. LastModifiedBy and Author are stored in the first row of their
' attribute tables, and their setters write VALUEDB and VALUE together.
Imports ObroFen.Data
Imports System.ComponentModel
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.KOVE
    Partial Public Class KOVEView
        Inherits Specialized.ModelView

        ''' <summary>
        ''' View-level columns, one for each KOVETable column, each named with a KOVE_ prefix. They
        ''' are assigned only in CreateColumns and stay Nothing until it has run. KOVERowView reads
        ''' and writes row values exclusively through these fields.
        ''' </summary>
        Protected _KOVE_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _KOVE_BGEINHEITColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' BGROESSE is the only Decimal column of the view and the only one built with the longer
        ''' constructor overload in CreateColumns.
        ''' </summary>
        Protected _KOVE_BGROESSEColumn As ModelColumn(Of Decimal, Decimal)
        Protected _KOVE_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Protected _KOVE_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Protected _KOVE_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Protected _KOVE_DATUMZUColumn As ModelColumn(Of Date, Date)
        Protected _KOVE_PKEYColumn As ModelColumn(Of String, String)
        Protected _KOVE_USERÄN1Column As ModelColumn(Of String, String)
        Protected _KOVE_USERÄN2Column As ModelColumn(Of String, String)
        Protected _KOVE_USERÄN3Column As ModelColumn(Of String, String)
        Protected _KOVE_USERZUColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a new KOVETable through its public constructor, so the view starts over a table
        ''' that already has its child tables and relations. Construction then continues in the
        ''' table overload below.
        ''' </summary>
        Public Sub New(ByVal document As KOVEDocument)

            Me.New(New KOVETable(document))

        End Sub

        ''' <summary>
        ''' Passes the table name "KOVE" to the base view. CreateColumns uses the same string as its
        ''' key into _tables, so the two names are kept identical.
        ''' </summary>
        Public Sub New(ByVal mt As KOVETable)

            MyBase.New("KOVE", mt)

        End Sub

        ''' <summary>
        ''' Builds a view of KOVE rows beneath a parent row held as a KOVERowView, following the
        ''' given relation. No table is passed here, so CreateColumns depends on the base view
        ''' having resolved "KOVE" in _tables from the parent and relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As KOVERowView, ByVal relation As ModelRelation)

            MyBase.New("KOVE", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Same as the overload above, but takes the parent as a raw KOVETable.KOVERow instead of a
        ''' row view.
        ''' </summary>
        Public Sub New(parentRow As KOVETable.KOVERow, relation As ModelRelation)

            MyBase.New("KOVE", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Pairs each KOVETable column with a view column and adds it to Columns. The view columns
        ''' are added in alphabetical order of their names, PKEY included, which differs from the
        ''' table's own column order set in AddColumns. Code that relies on column position must use
        ''' the view's order, not the table's.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' DirectCast throws InvalidCastException if the entry registered under "KOVE" is not a
            ' KOVETable. This can happen when a view is built over a table created with another
            ' name or type.
            Dim tbl = DirectCast(_tables.Value("KOVE"), KOVETable)

            ' Each view column receives its own prefixed name and the underlying table column.
            ' Reads and writes through the view column therefore land in the table row's storage.
            Me._KOVE_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("KOVE_BEZEICHNUNG", tbl.BEZEICHNUNGColumn)
            Me.Columns.Add(Me._KOVE_BEZEICHNUNGColumn)

            Me._KOVE_BGEINHEITColumn = New ModelColumn(Of String, String)("KOVE_BGEINHEIT", tbl.BGEINHEITColumn)
            Me.Columns.Add(Me._KOVE_BGEINHEITColumn)

            ' Unlike every other view column, BGROESSE passes two more constructor arguments,
            ' Nothing and 0. Changing the column type means matching that overload too.
            Me._KOVE_BGROESSEColumn = New ModelColumn(Of Decimal, Decimal)("KOVE_BGROESSE", tbl.BGROESSEColumn, Nothing, 0)
            Me.Columns.Add(Me._KOVE_BGROESSEColumn)

            Me._KOVE_DATUMÄN1Column = New ModelColumn(Of Date, Date)("KOVE_DATUMÄN1", tbl.DATUMÄN1Column)
            Me.Columns.Add(Me._KOVE_DATUMÄN1Column)

            Me._KOVE_DATUMÄN2Column = New ModelColumn(Of Date, Date)("KOVE_DATUMÄN2", tbl.DATUMÄN2Column)
            Me.Columns.Add(Me._KOVE_DATUMÄN2Column)

            Me._KOVE_DATUMÄN3Column = New ModelColumn(Of Date, Date)("KOVE_DATUMÄN3", tbl.DATUMÄN3Column)
            Me.Columns.Add(Me._KOVE_DATUMÄN3Column)

            Me._KOVE_DATUMZUColumn = New ModelColumn(Of Date, Date)("KOVE_DATUMZU", tbl.DATUMZUColumn)
            Me.Columns.Add(Me._KOVE_DATUMZUColumn)

            ' The primary key is exposed here as an ordinary view column. The IsPKey flag lives
            ' only on the table's PKEYColumn.
            Me._KOVE_PKEYColumn = New ModelColumn(Of String, String)("KOVE_PKEY", tbl.PKEYColumn)
            Me.Columns.Add(Me._KOVE_PKEYColumn)

            Me._KOVE_USERÄN1Column = New ModelColumn(Of String, String)("KOVE_USERÄN1", tbl.USERÄN1Column)
            Me.Columns.Add(Me._KOVE_USERÄN1Column)

            Me._KOVE_USERÄN2Column = New ModelColumn(Of String, String)("KOVE_USERÄN2", tbl.USERÄN2Column)
            Me.Columns.Add(Me._KOVE_USERÄN2Column)

            Me._KOVE_USERÄN3Column = New ModelColumn(Of String, String)("KOVE_USERÄN3", tbl.USERÄN3Column)
            Me.Columns.Add(Me._KOVE_USERÄN3Column)

            Me._KOVE_USERZUColumn = New ModelColumn(Of String, String)("KOVE_USERZU", tbl.USERZUColumn)
            Me.Columns.Add(Me._KOVE_USERZUColumn)

        End Sub

        ''' <summary>
        ''' Returns the field filled by CreateColumns. It yields Nothing if read before that method
        ''' has run, which KOVERowView would then pass on to Get and Set.
        ''' </summary>
        Public ReadOnly Property KOVE_BEZEICHNUNGColumn() As ModelColumn(Of String, String)

            Get
                Return _KOVE_BEZEICHNUNGColumn
            End Get

        End Property

        Public ReadOnly Property KOVE_BGEINHEITColumn() As ModelColumn(Of String, String)

            Get
                Return _KOVE_BGEINHEITColumn
            End Get

        End Property

        Public ReadOnly Property KOVE_BGROESSEColumn() As ModelColumn(Of Decimal, Decimal)

            Get
                Return _KOVE_BGROESSEColumn
            End Get

        End Property

        Public ReadOnly Property KOVE_DATUMÄN1Column() As ModelColumn(Of Date, Date)

            Get
                Return _KOVE_DATUMÄN1Column
            End Get

        End Property

        Public ReadOnly Property KOVE_DATUMÄN2Column() As ModelColumn(Of Date, Date)

            Get
                Return _KOVE_DATUMÄN2Column
            End Get

        End Property

        Public ReadOnly Property KOVE_DATUMÄN3Column() As ModelColumn(Of Date, Date)

            Get
                Return _KOVE_DATUMÄN3Column
            End Get

        End Property

        Public ReadOnly Property KOVE_DATUMZUColumn() As ModelColumn(Of Date, Date)

            Get
                Return _KOVE_DATUMZUColumn
            End Get

        End Property

        Public ReadOnly Property KOVE_PKEYColumn() As ModelColumn(Of String, String)

            Get
                Return _KOVE_PKEYColumn
            End Get

        End Property

        Public ReadOnly Property KOVE_USERÄN1Column() As ModelColumn(Of String, String)

            Get
                Return _KOVE_USERÄN1Column
            End Get

        End Property

        Public ReadOnly Property KOVE_USERÄN2Column() As ModelColumn(Of String, String)

            Get
                Return _KOVE_USERÄN2Column
            End Get

        End Property

        Public ReadOnly Property KOVE_USERÄN3Column() As ModelColumn(Of String, String)

            Get
                Return _KOVE_USERÄN3Column
            End Get

        End Property

        Public ReadOnly Property KOVE_USERZUColumn() As ModelColumn(Of String, String)

            Get
                Return _KOVE_USERZUColumn
            End Get

        End Property

        ''' <summary>
        ''' Called by the base view to wrap each table row in a KOVERowView.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

            ' The cast requires the inner row to be a KOVETable.KOVERow, which is what
            ' KOVETable.NewRow produces. Rows from any other table type throw InvalidCastException
            ' here.
            Return New KOVERowView(Me, DirectCast(innerRow, KOVETable.KOVERow))

        End Function

        ''' <summary>
        ''' Reports KOVERowView, the same type that NewRow builds, so type-based consumers and the
        ''' actual row objects agree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type

            Get
                Return GetType(KOVERowView)
            End Get

        End Property

#Region "Tabellen"
        ''' <summary>
        ''' Root table of the model. It owns the twelve typed columns and creates its three child
        ''' tables. It links each of them through a relation from PKEY to the child's REFPKEY.
        ''' KOVERow accessors later use those child tables to read and create dependent rows.
        ''' </summary>
        Public Class KOVETable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' These ReadOnly fields can only be assigned in a constructor. Both constructors must
            ''' set all twelve before calling AddColumns, otherwise Columns.Add receives Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN1Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN2Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN3Column As ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
            Public ReadOnly USERZUColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly BGEINHEITColumn As ModelColumn(Of String)
            Public ReadOnly BGROESSEColumn As ModelColumn(Of Decimal)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds the columns but passes no
            ''' document, creates no child tables and defines no relations.
            ''' </summary>
            Protected Sub New()

                MyBase.New("KOVE")

                ' PKEY is the only column flagged IsPKey. InitRow writes initialPrimaryKeyValue
                ' into the table's PrimaryKeyColumn for every new row.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1")
                Me.USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
                Me.DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2")
                Me.USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
                Me.DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3")
                Me.USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
                Me.DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU")
                Me.USERZUColumn = New ModelColumn(Of String)("USERZU")
                Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                Me.BGEINHEITColumn = New ModelColumn(Of String)("BGEINHEIT")
                Me.BGROESSEColumn = New ModelColumn(Of Decimal)("BGROESSE")

                ' Must follow the column assignments above, since AddColumns adds the fields just
                ' set.
                AddColumns()

                ' Runs last, once all columns are in place.
                InitClass()

            End Sub

            ''' <summary>
            ''' Main constructor, tied to a document. The order of steps is fixed: columns first,
            ''' then child tables, then relations, then InitClass. CreateRelation looks up both the
            ''' PKEY column and each child's REFPKEY column by name, so those must exist when it
            ''' runs.
            ''' </summary>
            Public Sub New(ByVal document As KOVEDocument)

                MyBase.New("KOVE", document)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1")
                Me.USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
                Me.DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2")
                Me.USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
                Me.DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3")
                Me.USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
                Me.DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU")
                Me.USERZUColumn = New ModelColumn(Of String)("USERZU")
                Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                Me.BGEINHEITColumn = New ModelColumn(Of String)("BGEINHEIT")
                Me.BGROESSEColumn = New ModelColumn(Of Decimal)("BGROESSE")

                ' Adds the columns before CreateRelation looks up "PKEY" by name in Columns.
                AddColumns()

                ' Creates the child tables before the relations below. Otherwise Me.Column could
                ' not find the child table by name.
                CreateChildTables()

                ' Each relation joins this table's PKEY to the REFPKEY column of the named child
                ' table. The child-row accessors in KOVERow query each child's REFPKEY index
                ' directly, matching it against the parent's PKEY.
                CreateRelation("KOVE_BV_BGANTEILBER", Columns.Column("PKEY"), Me.Column("BV_BGANTEILBER", "REFPKEY"), True)
                CreateRelation("KOVE_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("KOVE_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)

                ' InitClass runs only after columns, child tables and relations all exist.
                InitClass()

            End Sub

            ''' <summary>
            ''' Clones through the parameterless constructor, so the new instance starts without
            ''' child tables or relations. InitClone then fills in the rest from this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New KOVETable)

            End Function

            ''' <summary>
            ''' Sets the table's column order: PKEY first, then the DATUMÄN/USERÄN pairs 1 to 3,
            ''' DATUMZU and USERZU, then the three data columns. Both constructors share this order.
            ''' </summary>
            Protected Sub AddColumns()

                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.DATUMÄN1Column)
                Me.Columns.Add(Me.USERÄN1Column)
                Me.Columns.Add(Me.DATUMÄN2Column)
                Me.Columns.Add(Me.USERÄN2Column)
                Me.Columns.Add(Me.DATUMÄN3Column)
                Me.Columns.Add(Me.USERÄN3Column)
                Me.Columns.Add(Me.DATUMZUColumn)
                Me.Columns.Add(Me.USERZUColumn)
                Me.Columns.Add(Me.BEZEICHNUNGColumn)
                Me.Columns.Add(Me.BGEINHEITColumn)
                Me.Columns.Add(Me.BGROESSEColumn)

            End Sub

            ''' <summary>
            ''' Overridable, so a derived table can build a different set of children. The instances
            ''' are not kept in fields, and the relations in the constructor find them by table name
            ''' instead. Any child added here also needs its matching CreateRelation call in the
            ''' constructor.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                ' Each child table receives this table as its parent.
                Dim BV_BGANTEILBERtbl = New BV_BGANTEILBERView.BV_BGANTEILBERTable(Me)
                Dim USERDATAENIDBERtbl = New USERDATAENIDBERTable(Me)
                Dim USERDATZUIDBERtbl = New USERDATZUIDBERTable(Me)

            End Sub

            ''' <summary>
            ''' Both parameters are ignored. The result is always a new top-level KOVEView over this
            ''' table, built through the table-based constructor.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView

                Return New KOVEView(Me)

            End Function

            ''' <summary>
            ''' Root rows start with initialPrimaryKeyValue as their key. Child tables instead use
            ''' each row's RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue

                Return result

            End Function

            ''' <summary>
            ''' Creates the typed row and runs it through InitRow before returning it. The child-row
            ''' accessors call NewRow on their child tables for the same reason, so that key
            ''' initialisation is not skipped.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New KOVERow(Me))

            End Function

            ''' <summary>
            ''' Must stay consistent with NewRow, which only creates KOVERow instances.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type

                Get
                    Return GetType(KOVETable.KOVERow)
                End Get

            End Property

            ''' <summary>
            ''' Marks KOVE as a root table. The two attribute tables below report
            ''' EntityAttributesTable instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind

                Get
                    Return enumTableKind.RootTable
                End Get

            End Property

            ''' <summary>
            ''' Typed row of KOVETable. Besides its own column properties, it reaches child rows
            ''' through the REFPKEY index of each child table. Several accessors create child rows
            ''' as a side effect.
            ''' </summary>
            Public Class KOVERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As KOVETable)

                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Every property resolves its column through _container, cast to KOVETable on each
                ''' access. A KOVERow whose container is not a KOVETable would throw
                ''' InvalidCastException.
                ''' </summary>
                Public Property PKEY() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KOVETable).PKEYColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, KOVETable).PKEYColumn, value)
                    End Set

                End Property

                Public Property DATUMÄN1() As Date

                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, KOVETable).DATUMÄN1Column)
                    End Get

                    Set(ByVal value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, KOVETable).DATUMÄN1Column, value)
                    End Set

                End Property

                Public Property USERÄN1() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KOVETable).USERÄN1Column)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, KOVETable).USERÄN1Column, value)
                    End Set

                End Property

                Public Property DATUMÄN2() As Date

                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, KOVETable).DATUMÄN2Column)
                    End Get

                    Set(ByVal value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, KOVETable).DATUMÄN2Column, value)
                    End Set

                End Property

                Public Property USERÄN2() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KOVETable).USERÄN2Column)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, KOVETable).USERÄN2Column, value)
                    End Set

                End Property

                Public Property DATUMÄN3() As Date

                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, KOVETable).DATUMÄN3Column)
                    End Get

                    Set(ByVal value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, KOVETable).DATUMÄN3Column, value)
                    End Set

                End Property

                Public Property USERÄN3() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KOVETable).USERÄN3Column)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, KOVETable).USERÄN3Column, value)
                    End Set

                End Property

                Public Property DATUMZU() As Date

                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, KOVETable).DATUMZUColumn)
                    End Get

                    Set(ByVal value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, KOVETable).DATUMZUColumn, value)
                    End Set

                End Property

                Public Property USERZU() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KOVETable).USERZUColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, KOVETable).USERZUColumn, value)
                    End Set

                End Property

                Public Property BEZEICHNUNG() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KOVETable).BEZEICHNUNGColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, KOVETable).BEZEICHNUNGColumn, value)
                    End Set

                End Property

                Public Property BGEINHEIT() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KOVETable).BGEINHEITColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, KOVETable).BGEINHEITColumn, value)
                    End Set

                End Property

                ''' <summary>
                ''' The only Decimal value of the row.
                ''' </summary>
                Public Property BGROESSE() As Decimal

                    Get
                        Return Me.Get(Of Decimal)(DirectCast(Me._container, KOVETable).BGROESSEColumn)
                    End Get

                    Set(ByVal value As Decimal)
                        Me.Set(Of Decimal)(DirectCast(Me._container, KOVETable).BGROESSEColumn, value)
                    End Set

                End Property

                ''' <summary>
                ''' Default property, so Me(i) and Me(i, True) inside this class call it. It returns
                ''' the child row at rowIndex among those whose REFPKEY equals this row's PKEY. A
                ''' missing row yields Nothing unless ensureRow is True; in that case enough rows
                ''' are appended to reach the index.
                ''' </summary>
                Default Public ReadOnly Property BV_BGANTEILBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow

                    Get

                        ' Finds the BV_BGANTEILBER child table registered under this row, and
                        ' casts it to its typed form.
                        Dim childTbl = DirectCast(Me.GetSafeChildTableProperties("BV_BGANTEILBER"), BV_BGANTEILBERView.BV_BGANTEILBERTable)
                        ' Collects the child rows whose REFPKEY equals this row's PKEY, using the
                        ' index on REFPKEY. The Do loop below relies on this list reflecting rows
                        ' added later through AddRow, since its exit test rereads rows.Count.
                        Dim rows = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY)
                        Dim Row As BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow

                        ' Returns an existing row when the index is in range. For example, with
                        ' three linked rows, indices 0 to 2 hit this branch.
                        If rows.Count > rowIndex Then
                            'Zeile genügt
                            Row = DirectCast(rows(rowIndex), BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow)
                        ElseIf ensureRow Then
                            'Anzahl der erforderlichen Zeilen erzeugen- 
                            'immer unter Verwendung der Tabellenmethoden, um eventuell "enhanced" Zeilen zu unterstützen
                            Do
                                ' Each iteration appends one row. Example: with one linked row and
                                ' rowIndex 3, the loop adds rows with IDX 1, 2 and 3, then stops
                                ' at a count of 4. The row with IDX 3 is returned, so the returned
                                ' row's IDX always equals rowIndex.
                                Row = DirectCast(childTbl.NewRow, BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow)
                                ' Replaces the key set by InitRow with a new GUID in "N" format:
                                ' 32 hex digits without hyphens.
                                Row.PKEY = System.Guid.NewGuid.ToString("N")
                                Row.REFPKEY = Me.PKEY
                                ' IDX records the count before the add, which is the new row's
                                ' position among this parent's rows.
                                Row.IDX = rows.Count
                                childTbl.AddRow(Row)
                            Loop While rows.Count <= rowIndex
                        Else
                            ' When reading without ensureRow, nothing is created. Callers get
                            ' Nothing for any index at or beyond the current count.
                            Row = Nothing
                        End If

                        Return Row

                    End Get
                End Property

                ''' <summary>
                ''' Lists all linked BV_BGANTEILBER rows without creating any. This is the
                ''' non-mutating way to read them all.
                ''' </summary>
                Public ReadOnly Property BV_BGANTEILBER_Rows() As IEnumerable(Of BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow)

                    Get

                        Dim childTbl = DirectCast(Me.GetSafeChildTableProperties("BV_BGANTEILBER"), BV_BGANTEILBERView.BV_BGANTEILBERTable)
                        ' The same REFPKEY index lookup as the default property, converted to a
                        ' typed enumerable.
                        Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow)()

                    End Get
                End Property

                ''' <summary>
                ''' Proxy for BGANTEIL of the child row at index. Reading never adds rows and
                ''' returns Nothing past the end. Writing calls the default property with ensureRow
                ''' True, which fills gaps: setting index 2 with no rows present creates rows with
                ''' IDX 0, 1 and 2 and sets BGANTEIL only on the last.
                ''' </summary>
                Public Property BGANTEILEl(ByVal index As Integer) As String

                    Get
                        ' Me(index) is the default property with ensureRow False, so this read has
                        ' no side effect.
                        Dim Row = Me(index)
                        Return If(Row Is Nothing, Nothing, Row.BGANTEIL)
                    End Get

                    Set(ByVal value As String)
                        ' Me(index, True) always returns a row, creating any missing ones first.
                        Me(index, True).BGANTEIL = value
                    End Set

                End Property

                ''' <summary>
                ''' Same read and write rules as BGANTEILEl, applied to PZANTEIL.
                ''' </summary>
                Public Property PZANTEILEl(ByVal index As Integer) As String

                    Get
                        Dim Row = Me(index)
                        Return If(Row Is Nothing, Nothing, Row.PZANTEIL)
                    End Get

                    Set(ByVal value As String)
                        Me(index, True).PZANTEIL = value
                    End Set

                End Property

                ''' <summary>
                ''' Same read and write rules as BGANTEILEl, applied to KSTNR.
                ''' </summary>
                Public Property KSTNREl(ByVal index As Integer) As String

                    Get
                        Dim Row = Me(index)
                        Return If(Row Is Nothing, Nothing, Row.KSTNR)
                    End Get

                    Set(ByVal value As String)
                        Me(index, True).KSTNR = value
                    End Set

                End Property

                ''' <summary>
                ''' Same read and write rules as BGANTEILEl, applied to BEM.
                ''' </summary>
                Public Property BEMEl(ByVal index As Integer) As String

                    Get
                        Dim Row = Me(index)
                        Return If(Row Is Nothing, Nothing, Row.BEM)
                    End Get

                    Set(ByVal value As String)
                        Me(index, True).BEM = value
                    End Set

                End Property

                ''' <summary>
                ''' Returns this row's single USERDATAENIDBER attribute row, creating it when none
                ''' exists. Unlike the BV accessor, there is no option to only read. Every read of
                ''' LastModifiedBy or LastModifiedBy_DESC can therefore add a child row.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow

                    Get
                        Dim childTbl = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        ' Looks up attribute rows by this row's PKEY through the REFPKEY index.
                        Dim existingRows = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(PKEY)

                        ' If several rows share this REFPKEY, only the first one in the index is
                        ' ever used.
                        If Not existingRows.Count = 0 Then
                            Return DirectCast(existingRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            'gewünschte Zeile existiert noch nicht - erzeugen und Defaults setzen

                            'Neue Zeile erzeugen und Defaults setzen
                            ' immer unter Verwendung der Tabellenmethoden, um eventuell "enhanced" Zeilen zu unterstützen
                            Dim newRow = DirectCast(childTbl.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' A new GUID key replaces the RowIdentifier key set by
                            ' USERDATAENIDBERTable.InitRow. IDX is left unset here, unlike in the
                            ' BV row creation.
                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            childTbl.AddRow(newRow)
                            Return newRow

                        End If

                    End Get

                End Property

                ''' <summary>
                ''' Stored in VALUEDB of the USERDATAENIDBER attribute row, reached through
                ''' USERDATAENIDBER_Row.
                ''' </summary>
                Public Property LastModifiedBy() As String

                    Get

                        ' Reading creates the attribute row if it is missing, so a fresh KOVE row
                        ' gains a child row here.
                        Return Me.USERDATAENIDBER_Row.VALUEDB

                    End Get
                    Set(ByVal value As String)

                        ' Fetches or creates the attribute row once, so the comparison and both
                        ' writes act on the same row.
                        Dim curRow = Me.USERDATAENIDBER_Row

                        ' Writes only when the new value differs according to Compare.String, so
                        ' assigning the same value leaves the row untouched. VALUE is set to the
                        ' same text as VALUEDB, so LastModifiedBy_DESC matches it until VALUE is
                        ' changed elsewhere.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(curRow.VALUEDB, value) Then
                            curRow.VALUEDB = value
                            curRow.VALUE = value
                        End If

                    End Set

                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB, and creates the attribute row on first read
                ''' just like LastModifiedBy.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String

                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get

                End Property

                ''' <summary>
                ''' Get-or-create accessor for the USERDATZUIDBER attribute row, with the same
                ''' first-row rule, GUID key and read side effect as USERDATAENIDBER_Row.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow

                    Get

                        Dim childTbl = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim existingRows = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(PKEY)

                        If Not existingRows.Count = 0 Then
                            Return DirectCast(existingRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            'gewünschte Zeile existiert noch nicht - erzeugen und Defaults setzen

                            'Neue Zeile erzeugen und Defaults setzen
                            ' immer unter Verwendung der Tabellenmethoden, um eventuell "enhanced" Zeilen zu unterstützen
                            Dim newRow = DirectCast(childTbl.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            childTbl.AddRow(newRow)
                            Return newRow

                        End If

                    End Get

                End Property

                ''' <summary>
                ''' Same pattern as LastModifiedBy, but stored in the USERDATZUIDBER attribute row.
                ''' </summary>
                Public Property Author() As String

                    Get

                        Return Me.USERDATZUIDBER_Row.VALUEDB

                    End Get

                    Set(ByVal value As String)

                        Dim curRow = Me.USERDATZUIDBER_Row

                        ' Changes are written only when Compare.String reports a difference, and
                        ' VALUEDB and VALUE are kept equal.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(curRow.VALUEDB, value) Then
                            curRow.VALUEDB = value
                            curRow.VALUE = value
                        End If

                    End Set

                End Property

                ''' <summary>
                ''' Reads VALUE of the USERDATZUIDBER row, creating that row if it does not exist
                ''' yet.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String

                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get

                End Property

            End Class

        End Class

        ''' <summary>
        ''' Entity-attribute child of KOVETable. Each row points to its parent through REFPKEY.
        ''' KOVERow uses the first such row to store LastModifiedBy.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits Specialized.ModelTable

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

            ''' <summary>
            ''' Used only by Clone. It creates the columns without a parent table.
            ''' </summary>
            Protected Sub New()

                MyBase.New("USERDATAENIDBER")

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' Called from KOVETable.CreateChildTables with the parent. The parent's CreateRelation
            ''' later finds this table and its REFPKEY column by the name given here.
            ''' </summary>
            Public Sub New(ByVal parentTable As KOVETable)

                MyBase.New("USERDATAENIDBER", parentTable)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' Clones through the parent-less constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New USERDATAENIDBERTable)

            End Function

            ''' <summary>
            ''' Column order: PKEY, REFPKEY, IDX, then the ID group, then the VALUE group.
            ''' </summary>
            Protected Sub AddColumns()

                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Uses the row's own RowIdentifier as its initial key, unlike KOVETable's
            ''' initialPrimaryKeyValue.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' KOVERow overwrites this key with a GUID right after NewRow when it creates the
                ' row itself.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Returns an initialised USERDATAENIDBERRow, the same type RowType reports.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New USERDATAENIDBERRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType() As System.Type

                Get
                    Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get

            End Property

            ''' <summary>
            ''' Marks this as an entity-attributes table rather than a root table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind

                Get
                    Return enumTableKind.EntityAttributesTable
                End Get

            End Property

            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable. Each property resolves its column by casting
            ''' _container to the table type on each access.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)

                    MyBase.New(table)

                End Sub

                Public Property PKEY() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set

                End Property

                ''' <summary>
                ''' Holds the parent KOVE row's PKEY. The REFPKEY index lookups in KOVERow depend on
                ''' this value.
                ''' </summary>
                Public Property REFPKEY() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set

                End Property

                ''' <summary>
                ''' IDX stays at whatever the row starts with when KOVERow creates the attribute
                ''' row, since that code does not set it.
                ''' </summary>
                Public Property IDX() As Integer

                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
                    End Get

                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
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
                ''' Written together with VALUE by KOVERow's LastModifiedBy setter, and returned by
                ''' its getter.
                ''' </summary>
                Public Property VALUEDB() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set

                End Property

            End Class

        End Class

        ''' <summary>
        ''' Second entity-attribute child of KOVETable, with the same columns and behaviour as
        ''' USERDATAENIDBERTable. KOVERow stores Author in its first row.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits Specialized.ModelTable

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

            ''' <summary>
            ''' Parent-less constructor, used only by Clone.
            ''' </summary>
            Protected Sub New()

                MyBase.New("USERDATZUIDBER")

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' Created by KOVETable.CreateChildTables. The name passed here is the one the parent's
            ''' relation looks up.
            ''' </summary>
            Public Sub New(ByVal parentTable As KOVETable)

                MyBase.New("USERDATZUIDBER", parentTable)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New USERDATZUIDBERTable)

            End Function

            Protected Sub AddColumns()

                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Keys new rows with their RowIdentifier. KOVERow replaces that with a GUID when it
            ''' creates the author row.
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
                    Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get

            End Property

            ''' <summary>
            ''' Reported as EntityAttributesTable, like the other attribute table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind

                Get
                    Return enumTableKind.EntityAttributesTable
                End Get

            End Property

            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable. All properties are typed column accessors.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)

                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' The key is a GUID string when the row was created by KOVERow.USERDATZUIDBER_Row.
                ''' </summary>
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

                Public Property IDX() As Integer

                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
                    End Get

                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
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
                ''' Written together with VALUE by the Author setter, and read by the Author getter.
                ''' </summary>
                Public Property VALUEDB() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set

                End Property

            End Class

        End Class

#End Region

#Region "Ansichten als Spalte"
        Partial Public Class KOVERowView
            Inherits ModelRowView

            ''' <summary>
            ''' The DisplayName attribute gives the column name without the KOVE_ prefix to
            ''' consumers that use component-model descriptors, while the property name keeps the
            ''' prefix.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")>
            Public Property KOVE_BEZEICHNUNG() As String

                Get
                    ' Resolves the view column through _container cast to KOVEView and converts it
                    ' to ModelColumn(Of String) for the generic Get. A row view held by another
                    ' view type throws on this cast.
                    Return Me.Get(CType(DirectCast(Me._container, KOVEView).KOVE_BEZEICHNUNGColumn, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    Me.Set(CType(DirectCast(Me._container, KOVEView).KOVE_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
                End Set

            End Property

            <DisplayName("BGEINHEIT")>
            Public Property KOVE_BGEINHEIT() As String

                Get
                    Return Me.Get(CType(DirectCast(Me._container, KOVEView).KOVE_BGEINHEITColumn, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    Me.Set(CType(DirectCast(Me._container, KOVEView).KOVE_BGEINHEITColumn, ModelColumn(Of String)), value)
                End Set

            End Property

            ''' <summary>
            ''' The only Decimal property of the row view, backed by the BGROESSE view column.
            ''' </summary>
            <DisplayName("BGROESSE")>
            Public Property KOVE_BGROESSE() As Decimal

                Get
                    Return Me.Get(CType(DirectCast(Me._container, KOVEView).KOVE_BGROESSEColumn, ModelColumn(Of Decimal)))
                End Get

                Set(ByVal value As Decimal)
                    Me.Set(CType(DirectCast(Me._container, KOVEView).KOVE_BGROESSEColumn, ModelColumn(Of Decimal)), value)
                End Set

            End Property

            <DisplayName("DATUMÄN1")>
            Public Property KOVE_DATUMÄN1() As Date

                Get
                    Return Me.Get(CType(DirectCast(Me._container, KOVEView).KOVE_DATUMÄN1Column, ModelColumn(Of Date)))
                End Get

                Set(ByVal value As Date)
                    Me.Set(CType(DirectCast(Me._container, KOVEView).KOVE_DATUMÄN1Column, ModelColumn(Of Date)), value)
                End Set

            End Property

            <DisplayName("DATUMÄN2")>
            Public Property KOVE_DATUMÄN2() As Date

                Get
                    Return Me.Get(CType(DirectCast(Me._container, KOVEView).KOVE_DATUMÄN2Column, ModelColumn(Of Date)))
                End Get

                Set(ByVal value As Date)
                    Me.Set(CType(DirectCast(Me._container, KOVEView).KOVE_DATUMÄN2Column, ModelColumn(Of Date)), value)
                End Set

            End Property

            <DisplayName("DATUMÄN3")>
            Public Property KOVE_DATUMÄN3() As Date

                Get
                    Return Me.Get(CType(DirectCast(Me._container, KOVEView).KOVE_DATUMÄN3Column, ModelColumn(Of Date)))
                End Get

                Set(ByVal value As Date)
                    Me.Set(CType(DirectCast(Me._container, KOVEView).KOVE_DATUMÄN3Column, ModelColumn(Of Date)), value)
                End Set

            End Property

            <DisplayName("DATUMZU")>
            Public Property KOVE_DATUMZU() As Date

                Get
                    Return Me.Get(CType(DirectCast(Me._container, KOVEView).KOVE_DATUMZUColumn, ModelColumn(Of Date)))
                End Get

                Set(ByVal value As Date)
                    Me.Set(CType(DirectCast(Me._container, KOVEView).KOVE_DATUMZUColumn, ModelColumn(Of Date)), value)
                End Set

            End Property

            ''' <summary>
            ''' The primary key can be written through the view like any other column. Child rows
            ''' keep the old PKEY in their REFPKEY, so changing it detaches them from the KOVERow
            ''' index lookups.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property KOVE_PKEY() As String

                Get
                    Return Me.Get(CType(DirectCast(Me._container, KOVEView).KOVE_PKEYColumn, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    Me.Set(CType(DirectCast(Me._container, KOVEView).KOVE_PKEYColumn, ModelColumn(Of String)), value)
                End Set

            End Property

            <DisplayName("USERÄN1")>
            Public Property KOVE_USERÄN1() As String

                Get
                    Return Me.Get(CType(DirectCast(Me._container, KOVEView).KOVE_USERÄN1Column, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    Me.Set(CType(DirectCast(Me._container, KOVEView).KOVE_USERÄN1Column, ModelColumn(Of String)), value)
                End Set

            End Property

            <DisplayName("USERÄN2")>
            Public Property KOVE_USERÄN2() As String

                Get
                    Return Me.Get(CType(DirectCast(Me._container, KOVEView).KOVE_USERÄN2Column, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    Me.Set(CType(DirectCast(Me._container, KOVEView).KOVE_USERÄN2Column, ModelColumn(Of String)), value)
                End Set

            End Property

            <DisplayName("USERÄN3")>
            Public Property KOVE_USERÄN3() As String

                Get
                    Return Me.Get(CType(DirectCast(Me._container, KOVEView).KOVE_USERÄN3Column, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    Me.Set(CType(DirectCast(Me._container, KOVEView).KOVE_USERÄN3Column, ModelColumn(Of String)), value)
                End Set

            End Property

            ''' <summary>
            ''' Follows the same get and set pattern as the other row-view properties, through
            ''' KOVE_USERZUColumn.
            ''' </summary>
            <DisplayName("USERZU")>
            Public Property KOVE_USERZU() As String

                Get
                    Return Me.Get(CType(DirectCast(Me._container, KOVEView).KOVE_USERZUColumn, ModelColumn(Of String)))
                End Get

                Set(ByVal value As String)
                    Me.Set(CType(DirectCast(Me._container, KOVEView).KOVE_USERZUColumn, ModelColumn(Of String)), value)
                End Set

            End Property

        End Class

#End Region

    End Class

End Namespace
