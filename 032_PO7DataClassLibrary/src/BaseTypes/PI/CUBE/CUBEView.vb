' Wraps a main table named "CUBE" in a view whose rows are read and written through typed
' properties. CUBETable defines the PKEY, BEZEICHNUNG and RELEVANZ columns. When built for a
' document, it also creates five child tables and relates its PKEY to each child's REFPKEY.
' CUBEView exposes the same three columns under CUBE_ prefixed names, and CUBERowView reads and
' writes them through the view. CUBERow finds its children by looking up its own PKEY in each
' child table's REFPKEY index, and creates missing children on request; the two secondary child
' tables each hold a field row per CUBE row, created on first access, that backs the Author and
' LastModifiedBy values.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.CUBE

    ''' <summary>
    ''' View over a CUBETable. It owns three view columns that each point at one table column, and
    ''' NewRow wraps each CUBERow in a CUBERowView. Every constructor passes the view name "CUBE" to
    ''' the base class.
    ''' </summary>
    Public Class CUBEView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These view columns stay Nothing until CreateColumns runs and are returned by the
        ''' read-only properties below. Each is named with a CUBE_ prefix and built over the
        ''' same-named CUBETable column, and CUBERowView reads and writes through it.
        ''' </summary>
        Protected _CUBE_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Built over CUBETable.PKEYColumn, the column flagged IsPKey and the one whose value
        ''' CUBERow uses to find its child rows.
        ''' </summary>
        Protected _CUBE_PKEYColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Typed Short on both sides to match CUBETable.RELEVANZColumn. CreateColumns gives it the
        ''' default 0S, while the two string columns get Nothing.
        ''' </summary>
        Protected _CUBE_RELEVANZColumn As ModelColumn(Of Short, Short)

        ''' <summary>
        ''' Builds a fresh CUBETable for the document, which creates the child tables and relations,
        ''' and then wraps it. Two views made this way from one document do not share a table.
        ''' </summary>
        Public Sub New(document As CUBEDocument)
            Me.New(New CUBEView.CUBETable(document))
        End Sub

        ''' <summary>
        ''' Wraps an existing table; CUBETable.CreateView uses this overload to return a view over
        ''' itself.
        ''' </summary>
        Public Sub New(mt As CUBEView.CUBETable)
            MyBase.New("CUBE", mt)
        End Sub

        ''' <summary>
        ''' Builds a view tied to a parent row view and a relation. The argument is cast to
        ''' ModelRowBase so that this overload and the next one reach the same base constructor.
        ''' </summary>
        Public Sub New(parentRow As CUBEView.CUBERowView, relation As ModelRelation)
            MyBase.New("CUBE", CType(parentRow, ModelRowBase), relation)
        End Sub

        ''' <summary>
        ''' Same as the overload above, but takes a raw CUBERow instead of a row view.
        ''' </summary>
        Public Sub New(parentRow As CUBEView.CUBETable.CUBERow, relation As ModelRelation)
            MyBase.New("CUBE", CType(parentRow, ModelRowBase), relation)
        End Sub

        ''' <summary>
        ''' Reads the table back from _tables under the key "CUBE"; the CType throws if that entry
        ''' is not a CUBETable. The view columns are added in the order BEZEICHNUNG, PKEY, RELEVANZ,
        ''' unlike the table's PKEY, BEZEICHNUNG, RELEVANZ. Anything that walks Columns by position
        ''' therefore sees the view order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim cubeTable As CUBEView.CUBETable = CType(_tables.Value("CUBE"), CUBEView.CUBETable)
            _CUBE_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("CUBE_BEZEICHNUNG", cubeTable.BEZEICHNUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
            MyBase.Columns.Add(_CUBE_BEZEICHNUNGColumn)
            _CUBE_PKEYColumn = New ModelColumn(Of String, String)("CUBE_PKEY", cubeTable.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
            MyBase.Columns.Add(_CUBE_PKEYColumn)
            ' The 0S default matches RELEVANZColumn in the table, while the string columns above
            ' default to Nothing.
            _CUBE_RELEVANZColumn = New ModelColumn(Of Short, Short)("CUBE_RELEVANZ", cubeTable.RELEVANZColumn, Nothing, 0S, New ModelColumnFilter() {})
            MyBase.Columns.Add(_CUBE_RELEVANZColumn)
        End Sub

        ''' <summary>
        ''' Read-only, so callers can pass the column to Get and Set but cannot replace it. The
        ''' backing field is assigned only in CreateColumns.
        ''' </summary>
        Public ReadOnly Property CUBE_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _CUBE_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property CUBE_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _CUBE_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property CUBE_RELEVANZColumn As ModelColumn(Of Short, Short)
            Get
                Return _CUBE_RELEVANZColumn
            End Get
        End Property

        ''' <summary>
        ''' The cast requires the inner row to be a CUBERow; any other row type throws an
        ''' InvalidCastException here. The row view receives this view, and its properties cast
        ''' _container back to CUBEView.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New CUBEView.CUBERowView(Me, CType(innerRow, CUBEView.CUBETable.CUBERow))
        End Function

        ''' <summary>
        ''' Reports the row view type, which matches what NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(CUBEView.CUBERowView)
            End Get
        End Property

        ''' <summary>
        ''' Main table with one row per CUBE record. The document constructor builds the full set of
        ''' child tables and relations. The protected constructor, which Clone uses, adds only the
        ''' columns.
        ''' </summary>
        Public Class CUBETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The three columns are instance fields, so each table owns its own column objects.
            ''' PKEY is flagged IsPKey, and CUBERow passes its value to each child table's REFPKEY
            ''' index.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' RELEVANZ defaults to 0S, the only default in this table that is not Nothing.
            ''' </summary>
            Public ReadOnly RELEVANZColumn As New ModelColumn(Of Short)("RELEVANZ", 0S, New ModelColumnFilter() {})

            ''' <summary>
            ''' Used by Clone. Unlike the document constructor, it creates no child tables and no
            ''' relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CUBE")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Order matters here. AddColumns must run first because each relation looks up this
            ''' table's "PKEY" by name. CreateChildTables must run before the relations because
            ''' MyBase.Column finds each child's REFPKEY by the child table's name. InitClass runs
            ''' last, after columns, children and relations exist.
            ''' </summary>
            Public Sub New(document As CUBEDocument)
                MyBase.New("CUBE", document)
                AddColumns()
                CreateChildTables()
                ' Each relation links PKEY here to REFPKEY in one child table and is named CUBE_
                ' followed by the child table's name. The CUBERow accessors pass the same child
                ' table names to GetSafeChildTableProperties.
                MyBase.CreateRelation("CUBE_CUBEST01", MyBase.Columns.Column("PKEY"), MyBase.Column("CUBEST01", "REFPKEY"), True)
                MyBase.CreateRelation("CUBE_CUBEST02", MyBase.Columns.Column("PKEY"), MyBase.Column("CUBEST02", "REFPKEY"), True)
                MyBase.CreateRelation("CUBE_CUBEST03", MyBase.Columns.Column("PKEY"), MyBase.Column("CUBEST03", "REFPKEY"), True)
                ' The two secondary child tables are related the same way, so their field rows are
                ' also found through REFPKEY.
                MyBase.CreateRelation("CUBE_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
                MyBase.CreateRelation("CUBE_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty instance with the protected constructor and lets the base InitClone
            ''' fill it; the result is typed as ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CUBEView.CUBETable())
            End Function

            ''' <summary>
            ''' Adds the three fields in the order PKEY, BEZEICHNUNG, RELEVANZ. Both constructors
            ''' call this before anything else reads Columns.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(BEZEICHNUNGColumn)
                MyBase.Columns.Add(RELEVANZColumn)
            End Sub

            ''' <summary>
            ''' Each child table is built with this table as its parent, and the local variables are
            ''' then dropped, so afterwards the tables are reached only by name. An override must
            ''' still produce tables named CUBEST01, CUBEST02, CUBEST03, USERDATZUIDBER and
            ''' USERDATAENIDBER. The relation calls in the document constructor and the CUBERow
            ''' accessors look up each of those names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim cubest01Table As New CUBEST01View.CUBEST01Table(Me)
                Dim cubest02Table As New CUBEST02View.CUBEST02Table(Me)
                Dim cubest03Table As New CUBEST03View.CUBEST03Table(Me)
                Dim userdatzuidberTable As New CUBEView.USERDATZUIDBERTable(Me)
                Dim userdataenidberTable As New CUBEView.USERDATAENIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores parentRelation and parentRow and always returns a view over this whole table
            ''' through the CUBEView(CUBETable) constructor.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New CUBEView(Me)
            End Function

            ''' <summary>
            ''' Gives each new row the primary key value read from the base ModelTable type, not a
            ''' per-row value; the secondary child tables use the row's RowIdentifier instead.
            ''' Callers that need a real key must set PKEY before creating child rows, because
            ''' children copy PKEY into REFPKEY when they are created.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates and initializes a CUBERow but does not add it to the table. The caller has
            ''' to call AddRow, as the child accessors in CUBERow do for their own rows.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CUBEView.CUBETable.CUBERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(CUBEView.CUBETable.CUBERow)
                End Get
            End Property

            ''' <summary>
            ''' Main, where the two secondary tables nested in CUBEView report SecondaryChild.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Main
                End Get
            End Property

            ''' <summary>
            ''' Typed row of CUBETable. Each column property casts _container to CUBETable to reach
            ''' its column field, so a CUBERow only works inside a CUBETable. The child accessors
            ''' look up rows whose REFPKEY equals this row's current PKEY.
            ''' </summary>
            Public Class CUBERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As CUBEView.CUBETable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the key for every child lookup below. If it changes after child rows
                ''' exist, the accessors search the index under the new value and no longer see
                ''' children whose REFPKEY holds the old one.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.CUBETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.CUBETable).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.CUBETable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.CUBETable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Stored as Short; the column is declared with the default 0S.
                ''' </summary>
                Public Property RELEVANZ As Short
                    Get
                        Return Me.Get(Of Short)(CType(_container, CUBEView.CUBETable).RELEVANZColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(Of Short)(CType(_container, CUBEView.CUBETable).RELEVANZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Default property, so row(i) and row(i, True) reach the i-th CUBEST01 child.
                ''' Children are counted in the order the REFPKEY index returns them for this PKEY,
                ''' not by IDX. With ensureRow False, an index at or past the count gives Nothing.
                ''' With ensureRow True, missing rows are created up to and including rowIndex, and
                ''' the last one created is returned. Example: with 2 existing children and rowIndex
                ''' 4, rows with IDX 2, 3 and 4 are created and the one with IDX 4 is returned.
                ''' </summary>
                Default Public ReadOnly Property CUBEST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As CUBEST01View.CUBEST01Table.CUBEST01Row
                    Get
                        Dim childRow As CUBEST01View.CUBEST01Table.CUBEST01Row
                        Dim childTable As CUBEST01View.CUBEST01Table = CType(MyBase.GetSafeChildTableProperties("CUBEST01"), CUBEST01View.CUBEST01Table)
                        ' childRows is read once. The creating loop below relies on this same
                        ' collection growing as AddRow adds rows carrying this PKEY in REFPKEY,
                        ' since that growth is what ends the loop.
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If childRows.Count > rowIndex Then
                            childRow = CType(childRows.Item(rowIndex), CUBEST01View.CUBEST01Table.CUBEST01Row)
                        ElseIf ensureRow Then
                            Do
                                childRow = CType(childTable.NewRow, CUBEST01View.CUBEST01Table.CUBEST01Row)
                                ' Each new child gets a fresh GUID key in the N format (32 hex
                                ' digits, no hyphens), replacing whatever key NewRow set.
                                childRow.PKEY = System.Guid.NewGuid.ToString("N")
                                ' REFPKEY ties the row to this parent, which is also what makes it
                                ' count in childRows for the next loop test.
                                childRow.REFPKEY = Me.PKEY
                                ' IDX is the count before the add, so new rows are numbered upward
                                ' from the current count: 0, 1, 2 for an empty set.
                                childRow.IDX = childRows.Count
                                ' Do ... Loop While tests after the body, so this branch always
                                ' creates at least one row. It is only reached when rowIndex is at
                                ' or past the count.
                                childTable.AddRow(childRow)
                            Loop While childRows.Count <= rowIndex
                        Else
                            ' No row is created without ensureRow, so callers must handle Nothing.
                            childRow = Nothing
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Returns every CUBEST01 child of this row as the typed row class and never
                ''' creates rows. An empty sequence means no row has REFPKEY equal to PKEY.
                ''' </summary>
                Public ReadOnly Property CUBEST01_Rows As IEnumerable(Of CUBEST01View.CUBEST01Table.CUBEST01Row)
                    Get
                        Dim childTable As CUBEST01View.CUBEST01Table = CType(MyBase.GetSafeChildTableProperties("CUBEST01"), CUBEST01View.CUBEST01Table)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of CUBEST01View.CUBEST01Table.CUBEST01Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup and creation rules as CUBEST01_Row, applied to CUBEST02. It is not
                ''' the Default property, so it must be called by name.
                ''' </summary>
                Public ReadOnly Property CUBEST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As CUBEST02View.CUBEST02Table.CUBEST02Row
                    Get
                        Dim childRow As CUBEST02View.CUBEST02Table.CUBEST02Row
                        Dim childTable As CUBEST02View.CUBEST02Table = CType(MyBase.GetSafeChildTableProperties("CUBEST02"), CUBEST02View.CUBEST02Table)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If childRows.Count > rowIndex Then
                            childRow = CType(childRows.Item(rowIndex), CUBEST02View.CUBEST02Table.CUBEST02Row)
                        ElseIf ensureRow Then
                            Do
                                childRow = CType(childTable.NewRow, CUBEST02View.CUBEST02Table.CUBEST02Row)
                                childRow.PKEY = System.Guid.NewGuid.ToString("N")
                                childRow.REFPKEY = Me.PKEY
                                ' Numbered from the current count, as in CUBEST01_Row.
                                childRow.IDX = childRows.Count
                                childTable.AddRow(childRow)
                            Loop While childRows.Count <= rowIndex
                        Else
                            childRow = Nothing
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Read-only enumeration of CUBEST02 children; no rows are created.
                ''' </summary>
                Public ReadOnly Property CUBEST02_Rows As IEnumerable(Of CUBEST02View.CUBEST02Table.CUBEST02Row)
                    Get
                        Dim childTable As CUBEST02View.CUBEST02Table = CType(MyBase.GetSafeChildTableProperties("CUBEST02"), CUBEST02View.CUBEST02Table)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of CUBEST02View.CUBEST02Table.CUBEST02Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Same rules as CUBEST02_Row, applied to CUBEST03 children.
                ''' </summary>
                Public ReadOnly Property CUBEST03_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As CUBEST03View.CUBEST03Table.CUBEST03Row
                    Get
                        Dim childRow As CUBEST03View.CUBEST03Table.CUBEST03Row
                        Dim childTable As CUBEST03View.CUBEST03Table = CType(MyBase.GetSafeChildTableProperties("CUBEST03"), CUBEST03View.CUBEST03Table)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If childRows.Count > rowIndex Then
                            childRow = CType(childRows.Item(rowIndex), CUBEST03View.CUBEST03Table.CUBEST03Row)
                        ElseIf ensureRow Then
                            Do
                                childRow = CType(childTable.NewRow, CUBEST03View.CUBEST03Table.CUBEST03Row)
                                ' Same GUID key, parent link and IDX numbering as the other child
                                ' accessors.
                                childRow.PKEY = System.Guid.NewGuid.ToString("N")
                                childRow.REFPKEY = Me.PKEY
                                childRow.IDX = childRows.Count
                                childTable.AddRow(childRow)
                            Loop While childRows.Count <= rowIndex
                        Else
                            childRow = Nothing
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Read-only enumeration of CUBEST03 children; no rows are created.
                ''' </summary>
                Public ReadOnly Property CUBEST03_Rows As IEnumerable(Of CUBEST03View.CUBEST03Table.CUBEST03Row)
                    Get
                        Dim childTable As CUBEST03View.CUBEST03Table = CType(MyBase.GetSafeChildTableProperties("CUBEST03"), CUBEST03View.CUBEST03Table)
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of CUBEST03View.CUBEST03Table.CUBEST03Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Access the row for the secondary child CustomField "USERDATZUIDBER"
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As CUBEView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        '***** Get or create the USERDATZUIDBERTable.
                        Dim childTable As CUBEView.USERDATZUIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), CUBEView.USERDATZUIDBERTable)
                        ' Looks up rows whose REFPKEY equals this row's PKEY. Because this getter
                        ' adds a row when none is found, even reading Author or Author_DESC can
                        ' add a row to the child table.
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

                        '***** Either fetch the existing secondary child row...
                        If childRows.Count <> 0 Then
                            ' Only the first match is used; this accessor and Author ignore any
                            ' further rows with the same REFPKEY.
                            Return CType(childRows.Item(0), CUBEView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            '***** ... or create a new one, initialize it and return it
                            Dim childRow As CUBEView.USERDATZUIDBERTable.USERDATZUIDBERRow = CType(childTable.NewRow, CUBEView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' Replaces the RowIdentifier key that USERDATZUIDBERTable.InitRow
                            ' assigned with a GUID in the N format.
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            ' IDX is not set here, so the new row keeps the IDX column default of
                            ' 0.
                            childRow.REFPKEY = Me.PKEY
                            ' The row is added before returning, so the next call finds it through
                            ' the index instead of creating a second one.
                            childTable.AddRow(childRow)
                            Return childRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Access the Autor CustomField
                ''' </summary>
                Public Property Author As String
                    Get
                        '***** Retreive the row and access the property...
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        '***** Check if the property is changed
                        Dim fieldRow As CUBEView.USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row()
                        ' Writes only when CommonFunctions.Compare.String reports that VALUEDB
                        ' differs from the new value, so assigning the current value leaves the
                        ' row untouched. The field row is fetched first, and that getter creates
                        ' it if none exists. So even a set that writes nothing can add a row.
                        If Not CommonFunctions.Compare.String(fieldRow.VALUEDB, value) Then
                            '***** Retrieve the row and set the property
                            fieldRow.VALUEDB = value
                            ' VALUE gets the same string as VALUEDB, so after a set Author and
                            ' Author_DESC agree. They differ only when the row's values were
                            ' written some other way.
                            fieldRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB. Like Author, it creates the field row if none
                ''' exists.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        '***** Retreive the row and access the property...
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Access the row for the secondary child CustomField "USERDATAENIDBER"
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As CUBEView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        '***** Get or create the USERDATAENIDBERTable.
                        Dim childTable As CUBEView.USERDATAENIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), CUBEView.USERDATAENIDBERTable)
                        ' Same lookup-or-create pattern as USERDATZUIDBER_Row, against the
                        ' USERDATAENIDBER table, so a read of LastModifiedBy can add a row.
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

                        '***** Either fetch the existing secondary child row...
                        If childRows.Count <> 0 Then
                            ' Only the first matching row is used; further rows with the same
                            ' REFPKEY are ignored.
                            Return CType(childRows.Item(0), CUBEView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            '***** ... or create a new one, initialize it and return it
                            Dim childRow As CUBEView.USERDATAENIDBERTable.USERDATAENIDBERRow = CType(childTable.NewRow, CUBEView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' The GUID replaces the RowIdentifier key set by
                            ' USERDATAENIDBERTable.InitRow, and IDX stays at its default 0.
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            childRow.REFPKEY = Me.PKEY
                            ' Added before returning so later calls find and reuse this row.
                            childTable.AddRow(childRow)
                            Return childRow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Access the LastModifiedBy CustomField
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        '***** Retreive the row and access the property...
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        '***** Check if the property is changed
                        Dim fieldRow As CUBEView.USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row()
                        ' Writes only when Compare.String sees a change. The getter call above has
                        ' already created the field row if there was none, even when nothing is
                        ' written.
                        If Not CommonFunctions.Compare.String(fieldRow.VALUEDB, value) Then
                            '***** Retrieve the row and set the property
                            fieldRow.VALUEDB = value
                            ' Keeps VALUE equal to VALUEDB, so LastModifiedBy_DESC returns the
                            ' same string after a set.
                            fieldRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE and, through USERDATAENIDBER_Row, creates the field row if none
                ''' exists.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        '***** Retreive the row and access the property...
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Secondary child table of CUBETable, linked by REFPKEY. CUBERow reads it through
        ''' USERDATZUIDBER_Row and the Author properties, creating one field row per CUBE row when
        ''' none exists. It is nested in CUBEView rather than in CUBETable, so it is always named
        ''' CUBEView.USERDATZUIDBERTable.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is flagged IsPKey. REFPKEY holds the parent's PKEY and is the column that both
            ''' the CUBETable relation and CUBERow's index lookup use. IDX, with default 0, is the
            ''' only column that is not a string.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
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

            ''' <summary>
            ''' Used by Clone; this instance has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Passes the parent to the base constructor as a ModelTable.
            ''' CUBETable.CreateChildTables calls this constructor with Me.
            ''' </summary>
            Public Sub New(parentTable As CUBEView.CUBETable)
                MyBase.New("USERDATZUIDBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same clone pattern as CUBETable.Clone: an empty instance filled by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CUBEView.USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Adds thirteen columns in declaration order. Both constructors call this before
            ''' InitClass.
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
            ''' Seeds the primary key with the row's RowIdentifier, so each new row has its own key
            ''' until USERDATZUIDBER_Row overwrites it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates and initializes a row without adding it; USERDATZUIDBER_Row calls AddRow
            ''' after setting the keys.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CUBEView.USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(CUBEView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' SecondaryChild, where CUBETable reports Main.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SecondaryChild
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable. Every property casts _container to that table to
            ''' find its column, so the row only works inside it.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As CUBEView.USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' CUBERow sets this to the parent's PKEY, and it is the value the REFPKEY index
                ''' groups rows by.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, CUBEView.USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, CUBEView.USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Written by the Author setter together with VALUEDB, and read by Author_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by Author, and compared against the new value in its setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Same layout and behavior as USERDATZUIDBERTable, under the table name USERDATAENIDBER.
        ''' CUBERow reads it through USERDATAENIDBER_Row and the LastModifiedBy properties.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same thirteen columns as USERDATZUIDBERTable: PKEY is the key and REFPKEY holds the
            ''' parent's PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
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

            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from CUBETable.CreateChildTables with the parent table.
            ''' </summary>
            Public Sub New(parentTable As CUBEView.CUBETable)
                MyBase.New("USERDATAENIDBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CUBEView.USERDATAENIDBERTable())
            End Function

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
            ''' Uses RowIdentifier as the first key, which USERDATAENIDBER_Row later replaces with a
            ''' GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Not added to the table here; USERDATAENIDBER_Row calls AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CUBEView.USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(CUBEView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SecondaryChild
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable; its properties cast _container to that table.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As CUBEView.USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the parent CUBE row's PKEY, the value the REFPKEY index groups by.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, CUBEView.USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, CUBEView.USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Written by the LastModifiedBy setter and read by LastModifiedBy_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by LastModifiedBy, and compared against the new value in its setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, CUBEView.USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class CUBERowView
            Inherits ModelRowView

            ''' <summary>
            ''' CUBERowView wraps one CUBERow for a CUBEView; each property casts _container to
            ''' CUBEView and goes through the matching view column. DisplayName gives
            ''' System.ComponentModel consumers, such as property grids and data binding, the
            ''' unprefixed table column name, while the property keeps its CUBE_ prefix.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")>
            Public Property CUBE_BEZEICHNUNG As String
                Get
                    Return Me.Get(Of String)(CType(_container, CUBEView).CUBE_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, CUBEView).CUBE_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Goes through CUBE_PKEYColumn, which wraps the table's primary key column.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property CUBE_PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, CUBEView).CUBE_PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, CUBEView).CUBE_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Typed Short at both ends to match CUBE_RELEVANZColumn.
            ''' </summary>
            <DisplayName("RELEVANZ")>
            Public Property CUBE_RELEVANZ As Short
                Get
                    Return Me.Get(Of Short)(CType(_container, CUBEView).CUBE_RELEVANZColumn)
                End Get
                Set(value As Short)
                    Me.Set(Of Short)(CType(_container, CUBEView).CUBE_RELEVANZColumn, value)
                End Set
            End Property
        End Class
    End Class

End Namespace
