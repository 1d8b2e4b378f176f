' Builds a view that flattens the one-to-one "ID" child data of each ADRSST01 row into seven
' string columns, and defines the two tables and the row view that view relies on. ADRSST01Table
' holds the key columns and, when built under an ADRSTable parent, creates an IDTable child linked
' from its PKEY to the child's REFPKEY. Each ADRSST01Row reaches its ID child through ID_Row,
' which creates and adds the child on first read if none exists. So reading ID or ID_DESC can add
' a row. ADRSST01View maps the IDTable columns to prefixed view columns in CreateColumns.
' ADRSST01RowView then reads and writes them through the owning view.
#Region "Imports"
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView
#End Region

Namespace BaseTypes.P6.ADRS
    ''' <summary>
    ''' View over the "ADRS_ADRSST01" data whose columns come from the nested IDTable, not from
    ''' ADRSST01Table itself. It can be rooted on a table or opened under a parent row together with
    ''' the relation that leads to it.
    ''' </summary>
    Public Class ADRSST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Filled only by CreateColumns, so they stay Nothing until the base class runs that
        ''' override. The public Column properties below return whatever these hold at that moment.
        ''' </summary>
        Protected _ID_VALUEColumn As ModelColumn(Of String, String)
        Protected _ID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ID_VALUE1Column As ModelColumn(Of String, String)
        Protected _ID_VALUE2Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Root view over a whole ADRSST01Table. ADRSST01Table.CreateView uses it when it is given
        ''' no parent row.
        ''' </summary>
        Public Sub New(mt As ADRSST01Table)
            MyBase.New("ADRS_ADRSST01", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of the parent. Each passes
        ''' the same view name and relation to the base. CreateView below picks among them by the
        ''' runtime type of the row.
        ''' </summary>
        Public Sub New(parentRow As ADRSRowView, relation As ModelRelation)
            MyBase.New("ADRS_ADRSST01", parentRow, relation)

        End Sub

        Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
            MyBase.New("ADRS_ADRSST01", parentRow, relation)

        End Sub

        Public Sub New(parentRow As ADRSST01RowView, relation As ModelRelation)
            MyBase.New("ADRS_ADRSST01", parentRow, relation)

        End Sub

        Public Sub New(parentRow As ADRSST01Table.ADRSST01Row, relation As ModelRelation)
            MyBase.New("ADRS_ADRSST01", parentRow, relation)

        End Sub

#Region "Create Columns"
        ''' <summary>
        ''' Looks up the child table registered as "ID" and wraps each of its value columns in a
        ''' view column whose name carries an "ID_" prefix. The view therefore shows ID child values
        ''' as if they were columns of the parent row.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The direct cast fails if the table registered as "ID" is not an IDTable. It is
            ' Nothing if no such table is registered, and the first column access then fails.
            Dim _IDTable As IDTable = CType(Tables("ID"), IDTable)

            ' The two Nothing arguments are passed for every column here; the order of the
            ' Columns.Add calls sets the view's column order.
            _ID_VALUEColumn = New ModelColumn(Of String, String)("ID_VALUE", _IDTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_ID_VALUEColumn)

            _ID_VALUEFICColumn = New ModelColumn(Of String, String)("ID_VALUEFIC", _IDTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_ID_VALUEFICColumn)

            _ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ID_VALUEQMODE", _IDTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_ID_VALUEQMODEColumn)

            _ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ID_VALUEINFOCONDPARAM", _IDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_ID_VALUEINFOCONDPARAMColumn)

            _ID_VALUEDBColumn = New ModelColumn(Of String, String)("ID_VALUEDB", _IDTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_ID_VALUEDBColumn)

            _ID_VALUE1Column = New ModelColumn(Of String, String)("ID_VALUE1", _IDTable.VALUE1Column, Nothing, Nothing)
            Columns.Add(_ID_VALUE1Column)

            _ID_VALUE2Column = New ModelColumn(Of String, String)("ID_VALUE2", _IDTable.VALUE2Column, Nothing, Nothing)
            Columns.Add(_ID_VALUE2Column)

        End Sub
#End Region

        Public ReadOnly Property ID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ID_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _ID_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ID_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _ID_VALUE2Column
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in the typed row view. The cast assumes the inner row is an
        ''' ADRSST01Row and throws InvalidCastException for any other row type.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase

            Return New ADRSST01RowView(Me, CType(innerRow, ADRSST01Table.ADRSST01Row))
        End Function

        ''' <summary>
        ''' Must match the type NewRow creates so that consumers working by type see
        ''' ADRSST01RowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSST01RowView)
            End Get
        End Property

#Region "Table"
        ''' <summary>
        ''' Table of ADRSST01 rows keyed by PKEY, with REFPKEY, REFPKEYMAIN and IDX alongside. It
        ''' owns the "ID" child table that carries the row's values.
        ''' </summary>
        Public Class ADRSST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Flagged as primary key; InitRow fills it with the row's RowIdentifier for every row
            ''' made through NewRow.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

            ''' <summary>
            ''' Used only by Clone: this path adds the columns but creates no IDTable child and no
            ''' relation, unlike the public constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSST01")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order matters. Columns must exist before the relation references PKEY. The child
            ''' table must be created before Me.Column("ID", "REFPKEY") can resolve it.
            ''' </summary>
            Public Sub New(parentTable As ADRSView.ADRSTable)
                MyBase.New("ADRSST01", parentTable)
                AddColumns()
                ' Creates the IDTable child with this table as its parent. CreateRelation on the
                ' next line and the row properties later reach it by the name "ID".
                CreateChildTables()

                ' Links each row's PKEY to REFPKEY in the ID child table. ID_Row filters the child
                ' by this same pair of columns.
                CreateRelation("ADRSST01_ID", Columns.Column("PKEY"), Me.Column("ID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the protected constructor, so it has the four columns but no
            ''' ID child table or relation from construction; anything further comes from InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSST01Table())
            End Function

#Region "Add Columns"
            ''' <summary>
            ''' Columns are added in the order PKEY, REFPKEY, REFPKEYMAIN, IDX, which fixes their
            ''' position in the table.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)

            End Sub
#End Region
#Region "Add Child Tables"
            ''' <summary>
            ''' Overridable, so a subclass can add or replace child tables; the public constructor
            ''' calls it before creating the relation.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim childTable As New IDTable(Me)

            End Sub
#End Region
            ''' <summary>
            ''' Chooses the view constructor from the runtime type of the parent row. No parent
            ''' gives a root view. An ADRS row, plain or wrapped, gives a view under that ADRS row.
            ''' An ADRSST01 row, plain or wrapped, gives a view nested under a row of the same kind.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New ADRSST01View(Me)
                End If
                If TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New ADRSST01View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                End If
                If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New ADRSST01View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                End If
                If TypeOf parentRow Is ADRSST01View.ADRSST01RowView Then
                    Return New ADRSST01View(CType(parentRow, ADRSST01View.ADRSST01RowView), parentRelation)
                End If
                If TypeOf parentRow Is ADRSST01View.ADRSST01Table.ADRSST01Row Then
                    Return New ADRSST01View(CType(parentRow, ADRSST01View.ADRSST01Table.ADRSST01Row), parentRelation)
                End If
                ' Any other parent row type falls back to the base implementation, which yields a
                ' view that is not an ADRSST01View.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            ''' <summary>
            ''' Initialisiert die Spalten des Rowindexes und kann keine überflüssigen Spalten löschen.
            ''' </summary>
            ''' <param name="result">Index-Row</param>
            ''' <returns>initialisierte Indexrow</returns>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Every new row therefore starts with its primary key equal to its RowIdentifier.
                ' ID_Row overwrites this for ID child rows with a new GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' The single entry point for new rows, so InitRow always runs on them before they are
            ''' returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ADRSST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Reported as SubST01Table, while the nested IDTable reports SubST02Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SubST01Table
                End Get
            End Property

            ''' <summary>
            ''' Typed row of ADRSST01Table; every accessor casts _container to ADRSST01Table, so the
            ''' row must belong to that table type.
            ''' </summary>
            Public Class ADRSST01Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Initialisiert eine neuen Parameter-Datenzeile.
                ''' </summary>
                ''' <param name="table">Datentabelle</param>
                Public Sub New(table As ADRSST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Overloads shadows the base member of the same name and reads the typed column
                ''' object held by the owning table.
                ''' </summary>
                Public Overloads Property [PKEY] As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ADRSST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Overloads Property [REFPKEY] As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ADRSST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Overloads Property [REFPKEYMAIN] As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ADRSST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Overloads Property [IDX] As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, ADRSST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, ADRSST01Table).IDXColumn, value)
                    End Set
                End Property
#Region "ID"
                ''' <summary>
                ''' Returns the ID child row whose REFPKEY equals this row's PKEY, using the child
                ''' table's REFPKEY index. If several match, the first is returned. If none match, a
                ''' child row is created, linked and added before it is returned. Even a read
                ''' therefore changes the child table.
                ''' </summary>
                Public ReadOnly Property ID_Row As IDTable.IDRow
                    Get
                        Dim childTable As IDTable = GetSafeChildTableProperties(Of IDTable)("ID")
                        ' The lookup key is this row's current PKEY. If PKEY changes later,
                        ' existing child rows keep the old value in REFPKEY and no longer match.
                        Dim myRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(New Object() {PKEY})
                        If myRows.Count = 0 Then
                            Dim CheckRow As IDTable.IDRow = CType(childTable.NewRow, IDTable.IDRow)
                            ' Format "N" gives 32 hex digits without hyphens. The GUID replaces
                            ' the RowIdentifier key that InitRow put on the new row.
                            CheckRow.PKEY = Guid.NewGuid.ToString("N")
                            ' This is the value the index lookup above filters on. For example, a
                            ' parent with PKEY "k1" gets a child with REFPKEY "k1".
                            CheckRow.REFPKEY = Me.PKEY
                            childTable.AddRow(CheckRow)
                            Return CheckRow
                        End If
                        Return CType(myRows(0), IDTable.IDRow)

                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes the ID child's VALUEDB. Reading first goes through ID_Row and
                ''' so can create the child row.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return ID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ID_Row
                            ' Writes only when CommonFunctions.Compare.String reports the stored
                            ' and new values as different. Setting the same value again leaves
                            ' VALUE1 and VALUE2 as they are.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' A changed ID resets both dependent fields. For example, with
                                ' VALUEDB "A", setting "B" gives VALUEDB = VALUE = "B" and VALUE1
                                ' = VALUE2 = Nothing.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the child's VALUE, which the ID setter fills with the same text as
                ''' VALUEDB; other writers of VALUE can make the two differ.
                ''' </summary>
                Public ReadOnly Property ID_DESC As String
                    Get
                        Return ID_Row.VALUE

                    End Get
                End Property
#End Region
            End Class

        End Class
#End Region
#Region "Table"
        ''' <summary>
        ''' Child table "ID" holding one set of values per parent row, joined to ADRSST01Table
        ''' through REFPKEY. Its VALUE columns are what ADRSST01View exposes.
        ''' </summary>
        Public Class IDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly fields, so both constructors must assign every column before AddColumns
            ''' adds them to the table.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless path used by Clone, giving the same columns with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ID")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ModelColumn(Of String)("VALUE2")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same column set as the protected constructor, but registered under the given
            ''' ADRSST01Table as parent.
            ''' </summary>
            Public Sub New(parentTable As ADRSST01View.ADRSST01Table)
                MyBase.New("ID", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ModelColumn(Of String)("VALUE2")
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' The clone comes from the parentless constructor, so it is not attached to any
            ''' ADRSST01Table through construction.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New IDTable())
            End Function

#Region "Add Columns"
            ''' <summary>
            ''' Adds the columns in declaration order and tags the last two through
            ''' ExtendedProperties.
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
                ' Each tag goes on after its column has been added; "Optionsgruppe" marks VALUE1
                ' and "Option" marks VALUE2 under the key "ColFunction".
                VALUE1Column.ExtendedProperties("ColFunction") = "Optionsgruppe"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "Option"

            End Sub
#End Region
            ''' <summary>
            ''' Initialisiert die Spalten des Rowindexes und kann keine überflüssigen Spalten löschen.
            ''' </summary>
            ''' <param name="result">Index-Row</param>
            ''' <returns>initialisierte Indexrow</returns>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Gives each new ID row its RowIdentifier as primary key. ID_Row then replaces
                ' that with a GUID for the rows it creates.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' ID_Row creates child rows through this, so InitRow runs on them before PKEY and
            ''' REFPKEY are set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New IDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(IDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as SubST02Table, one level below ADRSST01Table's SubST01Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SubST02Table
                End Get
            End Property

            ''' <summary>
            ''' Typed row of IDTable; each accessor casts _container to ADRSST01View.IDTable, so the
            ''' row must live in that table.
            ''' </summary>
            Public Class IDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Initialisiert eine neuen Parameter-Datenzeile.
                ''' </summary>
                ''' <param name="table">Datentabelle</param>
                Public Sub New(table As ADRSST01View.IDTable)
                    MyBase.New(table)
                End Sub

                Public Overloads Property [PKEY] As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSST01View.IDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ADRSST01View.IDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Overloads Property [REFPKEY] As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSST01View.IDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ADRSST01View.IDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Overloads Property [IDX] As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, ADRSST01View.IDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, ADRSST01View.IDTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is the description side: ADRSST01Row.ID_DESC reads it, and the ID setter
                ''' writes it together with VALUEDB.
                ''' </summary>
                Public Overloads Property [VALUE] As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSST01View.IDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ADRSST01View.IDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Overloads Property [VALUEFIC] As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSST01View.IDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ADRSST01View.IDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Overloads Property [VALUEQMODE] As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSST01View.IDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ADRSST01View.IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Overloads Property [VALUEINFOCONDPARAM] As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSST01View.IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ADRSST01View.IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what ADRSST01Row.ID returns, and changing it through that setter also
                ''' clears VALUE1 and VALUE2.
                ''' </summary>
                Public Overloads Property [VALUEDB] As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSST01View.IDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ADRSST01View.IDTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Overloads Property [VALUE1] As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSST01View.IDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ADRSST01View.IDTable).VALUE1Column, value)
                    End Set
                End Property
                Public Overloads Property [VALUE2] As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSST01View.IDTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ADRSST01View.IDTable).VALUE2Column, value)
                    End Set
                End Property

            End Class

        End Class
#End Region
#Region "RowView"
        ''' <summary>
        ''' Row view of ADRSST01View. Each property reads or writes through one of the view's ID_
        ''' columns, so it depends on CreateColumns having filled them. A property whose column is
        ''' still Nothing has no column to work with.
        ''' </summary>
        Public Class ADRSST01RowView
            Inherits ObroFen.Data.ModelRowView
            Public Sub New(container As ObroFen.Data.Specialized.ModelView, row As ADRSST01Table.ADRSST01Row)
                MyBase.New(container, row)

            End Sub

            ''' <summary>
            ''' Shown as "ID_DESC" because it maps to the child's VALUE, which the table row exposes
            ''' as ID_DESC.
            ''' </summary>
            <DisplayName("ID_DESC")>
            Public Property ID_VALUE() As String
                Get
                    ' The cast requires the container to be an ADRSST01View; the value comes from
                    ' the view column that wraps IDTable.VALUEColumn.
                    Return [Get](CType(_container, ADRSST01View).ID_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, ADRSST01View).ID_VALUEColumn, Value)
                End Set
            End Property
            <DisplayName("ID_VALUEFIC")>
            Public Property ID_VALUEFIC() As String
                Get
                    Return [Get](CType(_container, ADRSST01View).ID_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, ADRSST01View).ID_VALUEFICColumn, Value)
                End Set
            End Property
            <DisplayName("ID_VALUEQMODE")>
            Public Property ID_VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, ADRSST01View).ID_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, ADRSST01View).ID_VALUEQMODEColumn, Value)
                End Set
            End Property
            <DisplayName("ID_VALUEINFOCONDPARAM")>
            Public Property ID_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, ADRSST01View).ID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, ADRSST01View).ID_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "ID" because it maps to VALUEDB, the same value ADRSST01Row.ID returns. A
            ''' write here sets that column alone and does not clear VALUE1 and VALUE2 as the ID
            ''' setter does.
            ''' </summary>
            <DisplayName("ID")>
            Public Property ID_VALUEDB() As String
                Get
                    Return [Get](CType(_container, ADRSST01View).ID_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, ADRSST01View).ID_VALUEDBColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Maps to VALUE1, the column tagged "Optionsgruppe"; VALUE2 below carries the "Option"
            ''' tag.
            ''' </summary>
            <DisplayName("ID_VALUE1")>
            Public Property ID_VALUE1() As String
                Get
                    Return [Get](CType(_container, ADRSST01View).ID_VALUE1Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, ADRSST01View).ID_VALUE1Column, Value)
                End Set
            End Property
            <DisplayName("ID_VALUE2")>
            Public Property ID_VALUE2() As String
                Get
                    Return [Get](CType(_container, ADRSST01View).ID_VALUE2Column)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, ADRSST01View).ID_VALUE2Column, Value)
                End Set
            End Property

        End Class
#End Region
    End Class
End Namespace
