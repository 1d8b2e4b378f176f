' Maps the K011 table into a model view: K011Table owns ten typed columns with PKEY as the primary
' key, and K011View wraps each one in a view column whose name adds a "K011_" prefix. Building the
' table from a document adds its columns, creates the K011ST01 child table, then relates PKEY to
' that table's REFPKEY column. K011Row reads and writes its fields through the table's column
' objects and finds its child rows through an index on REFPKEY, keyed by its own PKEY. K011RowView
' is the row type the view creates by wrapping a K011Row, and it reaches fields through the view's
' columns.
Option Explicit On
Option Strict Off
Option Infer Off

Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K011
    Partial Public Class K011View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View columns, one per table column; they stay Nothing until CreateColumns assigns them,
        ''' and the public properties below return them as they are.
        ''' </summary>
        Protected _K011_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _K011_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
        Protected _K011_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
        Protected _K011_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
        Protected _K011_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
        Protected _K011_PKEYColumn As ModelColumn(Of String, String)
        Protected _K011_USERÄN1Column As ModelColumn(Of String, String)
        Protected _K011_USERÄN2Column As ModelColumn(Of String, String)
        Protected _K011_USERÄN3Column As ModelColumn(Of String, String)
        Protected _K011_USERZUColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a new K011Table for the document, so this view gets a fresh table with its own
        ''' K011ST01 child table and relation.
        ''' </summary>
        Public Sub New(ByVal document As K011Document)
            MyClass.New(New K011Table(document))
        End Sub

        ''' <summary>
        ''' Passes the table to the base under the name "K011", the same key CreateColumns uses to
        ''' read it back from _tables.
        ''' </summary>
        Public Sub New(ByVal mt As K011Table)
            MyBase.New("K011", mt)
        End Sub

        ''' <summary>
        ''' The two parent-row constructors build a view of K011 rows reached through a relation
        ''' from a parent row, given either as a view row or as a table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As K011RowView, ByVal relation As ModelRelation)
            MyBase.New("K011", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K011Table.K011Row, ByVal relation As ModelRelation)
            MyBase.New("K011", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Each view column is named "K011_" plus the table column name and wraps that table
        ''' column. Adding a table column therefore means adding its field, a line here, a property
        ''' below and a K011RowView accessor. Columns are added in name order, not in K011Table's
        ''' order, so positions differ between the view and the table.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' _tables("K011") must hold a K011Table; with any other type the implicit conversion
            ' allowed by Option Strict Off fails at run time, and with Nothing the first column
            ' access throws.
            Dim table As K011Table = _tables("K011")
            _K011_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K011_BEZEICHNUNG", table.BEZEICHNUNGColumn)
            Columns.Add(_K011_BEZEICHNUNGColumn)

            ' The three numbered DATUMÄN columns, DATUMZU and the USER columns below follow the
            ' same pattern: a DateTime or String view column over the table column with the same
            ' name.
            _K011_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("K011_DATUMÄN1", table.DATUMÄN1Column)
            Columns.Add(_K011_DATUMÄN1Column)

            _K011_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("K011_DATUMÄN2", table.DATUMÄN2Column)
            Columns.Add(_K011_DATUMÄN2Column)

            _K011_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("K011_DATUMÄN3", table.DATUMÄN3Column)
            Columns.Add(_K011_DATUMÄN3Column)

            _K011_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("K011_DATUMZU", table.DATUMZUColumn)
            Columns.Add(_K011_DATUMZUColumn)

            _K011_PKEYColumn = New ModelColumn(Of String, String)("K011_PKEY", table.PKEYColumn)
            Columns.Add(_K011_PKEYColumn)

            _K011_USERÄN1Column = New ModelColumn(Of String, String)("K011_USERÄN1", table.USERÄN1Column)
            Columns.Add(_K011_USERÄN1Column)

            _K011_USERÄN2Column = New ModelColumn(Of String, String)("K011_USERÄN2", table.USERÄN2Column)
            Columns.Add(_K011_USERÄN2Column)

            _K011_USERÄN3Column = New ModelColumn(Of String, String)("K011_USERÄN3", table.USERÄN3Column)
            Columns.Add(_K011_USERÄN3Column)

            _K011_USERZUColumn = New ModelColumn(Of String, String)("K011_USERZU", table.USERZUColumn)
            Columns.Add(_K011_USERZUColumn)
        End Sub

        ''' <summary>
        ''' Read-only accessors for the view column fields; K011RowView reads and writes every value
        ''' through them.
        ''' </summary>
        Public ReadOnly Property K011_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _K011_BEZEICHNUNGColumn
            End Get
        End Property
        Public ReadOnly Property K011_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
            Get
                Return _K011_DATUMÄN1Column
            End Get
        End Property
        Public ReadOnly Property K011_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
            Get
                Return _K011_DATUMÄN2Column
            End Get
        End Property
        Public ReadOnly Property K011_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
            Get
                Return _K011_DATUMÄN3Column
            End Get
        End Property
        Public ReadOnly Property K011_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _K011_DATUMZUColumn
            End Get
        End Property
        Public ReadOnly Property K011_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _K011_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property K011_USERÄN1Column As ModelColumn(Of String, String)
            Get
                Return _K011_USERÄN1Column
            End Get
        End Property
        Public ReadOnly Property K011_USERÄN2Column As ModelColumn(Of String, String)
            Get
                Return _K011_USERÄN2Column
            End Get
        End Property
        Public ReadOnly Property K011_USERÄN3Column As ModelColumn(Of String, String)
            Get
                Return _K011_USERÄN3Column
            End Get
        End Property
        Public ReadOnly Property K011_USERZUColumn As ModelColumn(Of String, String)
            Get
                Return _K011_USERZUColumn
            End Get
        End Property

        ''' <summary>
        ''' Each inner row the view receives is wrapped in a K011RowView. DirectCast throws
        ''' InvalidCastException if the row is not a K011Row, so the view works only over K011Table
        ''' rows.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New K011RowView(Me, DirectCast(innerRow, K011Table.K011Row))
        End Function

        ''' <summary>
        ''' Reports K011RowView as the element type, matching what NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K011RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table holding K011 rows; its column objects are the ones K011Row reads through and the
        ''' view columns wrap.
        ''' </summary>
        Public Class K011Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged as primary key; InitRow writes
            ''' initialPrimaryKeyValue into it, and child rows point back at it through REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly DATUMÄN1Column As New ModelColumn(Of Date)("DATUMÄN1")
            Public ReadOnly USERÄN1Column As New ModelColumn(Of String)("USERÄN1")
            Public ReadOnly DATUMÄN2Column As New ModelColumn(Of Date)("DATUMÄN2")
            Public ReadOnly USERÄN2Column As New ModelColumn(Of String)("USERÄN2")
            Public ReadOnly DATUMÄN3Column As New ModelColumn(Of Date)("DATUMÄN3")
            Public ReadOnly USERÄN3Column As New ModelColumn(Of String)("USERÄN3")
            Public ReadOnly DATUMZUColumn As New ModelColumn(Of Date)("DATUMZU")
            Public ReadOnly USERZUColumn As New ModelColumn(Of String)("USERZU")
            Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG")

            ''' <summary>
            ''' Parameterless form used by Clone: it adds the columns but has no document and
            ''' creates neither the child table nor the relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K011")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Order matters here. The columns must exist before Columns("PKEY") is looked up, and
            ''' the K011ST01 table must be created before Column("K011ST01", "REFPKEY") can find it.
            ''' </summary>
            Public Sub New(ByVal document As K011Document)
                MyBase.New("K011", document)
                AddColumns()
                CreateChildTables()
                CreateRelation("K011_K011ST01", Columns("PKEY"), Column("K011ST01", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the parameterless constructor, so any child table or relation
            ''' it has comes from InitClone, not from this class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New K011Table)
            End Function

            ''' <summary>
            ''' The order here sets the table's column order, with PKEY first; both constructors
            ''' call it before anything reads Columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(DATUMÄN1Column)
                Columns.Add(USERÄN1Column)
                Columns.Add(DATUMÄN2Column)
                Columns.Add(USERÄN2Column)
                Columns.Add(DATUMÄN3Column)
                Columns.Add(USERÄN3Column)
                Columns.Add(DATUMZUColumn)
                Columns.Add(USERZUColumn)
                Columns.Add(BEZEICHNUNGColumn)
            End Sub

            ''' <summary>
            ''' The new table is not kept in a field: it is given Me and is found later by the name
            ''' "K011ST01" through GetSafeChildTableProperties and Column. A derived table may
            ''' override this, but the relation in the document constructor still expects a K011ST01
            ''' table with a REFPKEY column.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim K011ST01_V As New K011ST01View.K011ST01Table(Me)
            End Sub

            ''' <summary>
            ''' Returns a top-level view over this table; the relation and parent row arguments do
            ''' not change the result.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New K011View(Me)
            End Function

            ''' <summary>
            ''' Every row from NewRow gets initialPrimaryKeyValue in the primary key column before
            ''' the caller sees it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates and initialises a row but does not add it; the caller must pass it to
            ''' AddRow, as K011ST01_Row does for child rows.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K011Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K011Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Normal
                End Get
            End Property

            ''' <summary>
            ''' Typed row for K011Table; each property casts _container to K011Table, so a K011Row
            ''' works only while its container is a K011Table.
            ''' </summary>
            Public Class K011Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As K011Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY also keys the child lookups below: changing it after child rows exist
                ''' leaves them under the old REFPKEY value, so these lookups no longer return them.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.[Get](DirectCast(_container, K011Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, K011Table).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The date and user properties are typed pass-throughs to Get and Set on the
                ''' matching table column.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return Me.[Get](DirectCast(_container, K011Table).DATUMÄN1Column)
                    End Get
                    Set(value As Date)
                        Me.[Set](DirectCast(_container, K011Table).DATUMÄN1Column, value)
                    End Set
                End Property
                Public Property USERÄN1 As String
                    Get
                        Return Me.[Get](DirectCast(_container, K011Table).USERÄN1Column)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, K011Table).USERÄN1Column, value)
                    End Set
                End Property
                Public Property DATUMÄN2 As Date
                    Get
                        Return Me.[Get](DirectCast(_container, K011Table).DATUMÄN2Column)
                    End Get
                    Set(value As Date)
                        Me.[Set](DirectCast(_container, K011Table).DATUMÄN2Column, value)
                    End Set
                End Property
                Public Property USERÄN2 As String
                    Get
                        Return Me.[Get](DirectCast(_container, K011Table).USERÄN2Column)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, K011Table).USERÄN2Column, value)
                    End Set
                End Property
                Public Property DATUMÄN3 As Date
                    Get
                        Return Me.[Get](DirectCast(_container, K011Table).DATUMÄN3Column)
                    End Get
                    Set(value As Date)
                        Me.[Set](DirectCast(_container, K011Table).DATUMÄN3Column, value)
                    End Set
                End Property
                Public Property USERÄN3 As String
                    Get
                        Return Me.[Get](DirectCast(_container, K011Table).USERÄN3Column)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, K011Table).USERÄN3Column, value)
                    End Set
                End Property
                Public Property DATUMZU As Date
                    Get
                        Return Me.[Get](DirectCast(_container, K011Table).DATUMZUColumn)
                    End Get
                    Set(value As Date)
                        Me.[Set](DirectCast(_container, K011Table).DATUMZUColumn, value)
                    End Set
                End Property
                Public Property USERZU As String
                    Get
                        Return Me.[Get](DirectCast(_container, K011Table).USERZUColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, K011Table).USERZUColumn, value)
                    End Set
                End Property
                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.[Get](DirectCast(_container, K011Table).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, K011Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child row at position rowIndex among the K011ST01 rows whose REFPKEY
                ''' equals this row's PKEY. If there are too few and ensureRow is True, new child
                ''' rows are appended until that position exists; otherwise the result is Nothing.
                ''' Example: with two children and rowIndex 4, rows with IDX 2, 3 and 4 are added
                ''' and the last one is returned.
                ''' </summary>
                Default Public ReadOnly Property K011ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As K011ST01View.K011ST01Table.K011ST01Row
                    Get
                        Dim result As K011ST01View.K011ST01Table.K011ST01Row
                        Dim etc As K011ST01View.K011ST01Table = GetSafeChildTableProperties("K011ST01")
                        ' idx is the index's collection for this PKEY; the loop below relies on it
                        ' growing as rows are added to etc.
                        Dim idx As ModelRowCollection = etc.IndexContainer.GetIndex(etc.REFPKEYColumn).Rows(PKEY)
                        If idx.Count > rowIndex Then
                            result = DirectCast(idx(rowIndex), K011ST01View.K011ST01Table.K011ST01Row)
                        ElseIf ensureRow Then
                            ' Each pass adds one row, so the loop ends once idx.Count exceeds
                            ' rowIndex; reaching this branch means Count <= rowIndex, so at least
                            ' one row is always needed.
                            Do
                                result = DirectCast(etc.NewRow, K011ST01View.K011ST01Table.K011ST01Row)
                                ' A fresh GUID in "N" form (32 hex digits, no hyphens) gives each
                                ' added child its own key.
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                ' IDX is set to the count before adding, so each appended child's
                                ' IDX equals its position in idx, continuing on from the existing
                                ' rows.
                                result.IDX = idx.Count
                                etc.AddRow(result)
                            Loop While idx.Count <= rowIndex
                        Else
                            result = Nothing
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' All K011ST01 children of this row, cast lazily from the REFPKEY index. Unlike
                ''' K011ST01_Row, it never creates rows, and with no children it yields nothing.
                ''' </summary>
                Public ReadOnly Property K011ST01_Rows As IEnumerable(Of K011ST01View.K011ST01Table.K011ST01Row)
                    Get
                        Dim etc As K011ST01View.K011ST01Table = GetSafeChildTableProperties("K011ST01")
                        Dim idx As ModelRowCollection = etc.IndexContainer.GetIndex(etc.REFPKEYColumn).Rows(PKEY)
                        Return idx.Cast(Of K011ST01View.K011ST01Table.K011ST01Row)()
                    End Get
                End Property
            End Class
        End Class

        Partial Public Class K011RowView
            Inherits ModelRowView

            ''' <summary>
            ''' K011RowView reaches every field through the K011View column properties, so its
            ''' container must be a K011View whose CreateColumns has run. DisplayName shows the
            ''' table column name without the "K011_" prefix wherever System.ComponentModel metadata
            ''' is read, such as in data binding.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")> _
            Public Property K011_BEZEICHNUNG As String
                Get
                    Return Me.[Get](DirectCast(_container, K011View).K011_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, K011View).K011_BEZEICHNUNGColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The date properties use DateTime, the same type that K011Row declares as Date.
            ''' </summary>
            <DisplayName("DATUMÄN1")> _
            Public Property K011_DATUMÄN1 As DateTime
                Get
                    Return Me.[Get](DirectCast(_container, K011View).K011_DATUMÄN1Column)
                End Get
                Set(value As DateTime)
                    Me.[Set](DirectCast(_container, K011View).K011_DATUMÄN1Column, value)
                End Set
            End Property
            <DisplayName("DATUMÄN2")> _
            Public Property K011_DATUMÄN2 As DateTime
                Get
                    Return Me.[Get](DirectCast(_container, K011View).K011_DATUMÄN2Column)
                End Get
                Set(value As DateTime)
                    Me.[Set](DirectCast(_container, K011View).K011_DATUMÄN2Column, value)
                End Set
            End Property
            <DisplayName("DATUMÄN3")> _
            Public Property K011_DATUMÄN3 As DateTime
                Get
                    Return Me.[Get](DirectCast(_container, K011View).K011_DATUMÄN3Column)
                End Get
                Set(value As DateTime)
                    Me.[Set](DirectCast(_container, K011View).K011_DATUMÄN3Column, value)
                End Set
            End Property
            <DisplayName("DATUMZU")> _
            Public Property K011_DATUMZU As DateTime
                Get
                    Return Me.[Get](DirectCast(_container, K011View).K011_DATUMZUColumn)
                End Get
                Set(value As DateTime)
                    Me.[Set](DirectCast(_container, K011View).K011_DATUMZUColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' K011_PKEY reads and writes through the view column that wraps the table's primary
            ''' key column, PKEYColumn.
            ''' </summary>
            <DisplayName("PKEY")> _
            Public Property K011_PKEY As String
                Get
                    Return Me.[Get](DirectCast(_container, K011View).K011_PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, K011View).K011_PKEYColumn, value)
                End Set
            End Property
            <DisplayName("USERÄN1")> _
            Public Property K011_USERÄN1 As String
                Get
                    Return Me.[Get](DirectCast(_container, K011View).K011_USERÄN1Column)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, K011View).K011_USERÄN1Column, value)
                End Set
            End Property
            <DisplayName("USERÄN2")> _
            Public Property K011_USERÄN2 As String
                Get
                    Return Me.[Get](DirectCast(_container, K011View).K011_USERÄN2Column)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, K011View).K011_USERÄN2Column, value)
                End Set
            End Property
            <DisplayName("USERÄN3")> _
            Public Property K011_USERÄN3 As String
                Get
                    Return Me.[Get](DirectCast(_container, K011View).K011_USERÄN3Column)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, K011View).K011_USERÄN3Column, value)
                End Set
            End Property
            <DisplayName("USERZU")> _
            Public Property K011_USERZU As String
                Get
                    Return Me.[Get](DirectCast(_container, K011View).K011_USERZUColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, K011View).K011_USERZUColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
