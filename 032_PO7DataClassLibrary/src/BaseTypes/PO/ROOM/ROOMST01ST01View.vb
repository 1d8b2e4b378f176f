' Defines a data model for structure elements that each carry a free-text remark, plus a detail
' table holding one selected value per element in several forms: display value, foreign code,
' search mode, condition parameter and stored database value. ROOMST01ST01Table owns the element
' rows. When built under a ROOMST01 parent, it creates a REFIDTable child and relates its own PKEY
' to the child's REFPKEY. The outer view flattens columns from both tables into ModelColumns in
' CreateColumns, and ROOMST01ST01RowView reads and writes through them. On the element row,
' REFID_Row finds the matching detail row or creates one, so even reading REFID or REFID_DESC can
' add a detail row.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Imports System.ComponentModel

Namespace BaseTypes.PO.ROOM
''' <summary>
''' View over ROOMST01ST01 rows that also exposes the REFID detail columns, so one row view shows
''' the remark and the selected value together.
''' </summary>
Public Class ROOMST01ST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Standalone view over a whole table with no parent row; every constructor passes the same
    ''' view key to the base class.
    ''' </summary>
    Sub New(ByVal mt As ROOMST01ST01Table)
        MyBase.New("ROOMST01_ROOMST01ST01", mt)
    End Sub

    ''' <summary>
    ''' Child view whose rows come from a ROOMST01 row view through the given relation; the other
    ''' three constructors do the same for a plain ROOMST01 row, a ROOMST01ST01 row view and a plain
    ''' ROOMST01ST01 row, and CreateView picks between them.
    ''' </summary>
    Sub New(ByVal parentRow As ROOMST01View.ROOMST01RowView, ByVal relation As ModelRelation)
        MyBase.New("ROOMST01_ROOMST01ST01", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As ROOMST01View.ROOMST01Table.ROOMST01Row, ByVal relation As ModelRelation)
        MyBase.New("ROOMST01_ROOMST01ST01", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As ROOMST01ST01RowView, ByVal relation As ModelRelation)
        MyBase.New("ROOMST01_ROOMST01ST01", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As ROOMST01ST01Table.ROOMST01ST01Row, ByVal relation As ModelRelation)
        MyBase.New("ROOMST01_ROOMST01ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Looks up both tables by name in _tables; if either name maps to a table of another type,
    ''' DirectCast throws, so both must be registered before columns are built.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        With DirectCast(_tables.Value("ROOMST01ST01"), ROOMST01ST01Table)
            ' The detail columns come from the REFID table, not the element table; the view names
            ' carry a "REFID_" prefix so they stay distinct from the element's own columns.
            Dim refTable As REFIDTable = DirectCast(_tables.Value("REFID"), REFIDTable)

            ' Each view column wraps a source table column; the view column name, for example
            ' "ROOMST01ST01_BEMERKUNG", is what the row view reads back through the matching
            ' property.
            _ROOMST01ST01_BEMERKUNGColumn = New ModelColumn(Of String, String)("ROOMST01ST01_BEMERKUNG", .BEMERKUNGColumn, Nothing, Nothing)
            Columns.Add(_ROOMST01ST01_BEMERKUNGColumn)

            _REFID_VALUEColumn = New ModelColumn(Of String, String)("REFID_VALUE", refTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_REFID_VALUEColumn)

            _REFID_VALUEFICColumn = New ModelColumn(Of String, String)("REFID_VALUEFIC", refTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_REFID_VALUEFICColumn)

            _REFID_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFID_VALUEQMODE", refTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_REFID_VALUEQMODEColumn)

            _REFID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFID_VALUEINFOCONDPARAM", refTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_REFID_VALUEINFOCONDPARAMColumn)

            ' VALUEDB is the stored value; the row view shows it under the display name "REFID",
            ' matching the element row's REFID property, which also returns VALUEDB.
            _REFID_VALUEDBColumn = New ModelColumn(Of String, String)("REFID_VALUEDB", refTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_REFID_VALUEDBColumn)

        End With

    End Sub

    ''' <summary>
    ''' The backing fields stay Nothing until CreateColumns runs, so the public column properties
    ''' return Nothing before then.
    ''' </summary>
    Protected _ROOMST01ST01_BEMERKUNGColumn As ModelColumn(Of String, String)
    Public ReadOnly Property ROOMST01ST01_BEMERKUNGColumn As ModelColumn(Of String, String)
        Get
            Return _ROOMST01ST01_BEMERKUNGColumn
        End Get
    End Property

    Protected _REFID_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property REFID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _REFID_VALUEColumn
        End Get
    End Property

    Protected _REFID_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property REFID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _REFID_VALUEFICColumn
        End Get
    End Property

    Protected _REFID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property REFID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _REFID_VALUEQMODEColumn
        End Get
    End Property

    Protected _REFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property REFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _REFID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Protected _REFID_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property REFID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _REFID_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner table row in a row view; DirectCast throws if the inner row is not a
    ''' ROOMST01ST01Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New ROOMST01ST01RowView(Me, DirectCast(innerRow, ROOMST01ST01Table.ROOMST01ST01Row))
    End Function

    ''' <summary>
    ''' Must agree with the type NewRow actually creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(ROOMST01ST01RowView)
        End Get
    End Property


    ''' <summary>
    ''' Element table: one row per structure element, linked to its ROOMST01 parent by REFPKEY and
    ''' ordered within it by IDX.
    ''' </summary>
    Public Class ROOMST01ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ' PKEY: Eindeutiger Datensatzschlüssel
        ' REFPKEY: ROOMST01 Primärschlüssel
        ' IDX: Index des Strukturelementes

        ' BEMERKUNG: Bemerkung
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

        ''' <summary>
        ''' String columns with a Nothing second argument, unlike IDX, which is created with 0.
        ''' </summary>
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        ''' <summary>
        ''' Integer column created with 0 where the string columns pass Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

        ' ROOMST01ST01
        Public ReadOnly BEMERKUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEMERKUNG", Nothing)

        ''' <summary>
        ''' Parameterless constructor used by Clone; it adds columns but creates no REFID child
        ''' table and no relation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ROOMST01ST01")

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Order matters: AddColumns must run before CreateRelation looks up "PKEY" in Columns, and
        ''' CreateChildTables must run before Column("REFID", "REFPKEY") can resolve the child
        ''' table's column.
        ''' </summary>
        Sub New(ByVal parentTable As ROOMST01View.ROOMST01Table)
            MyBase.New("ROOMST01ST01", parentTable)

            AddColumns()

            CreateChildTables()

            ' Links each element row's PKEY to REFID.REFPKEY; REFID_Row relies on the same key
            ' through an index on REFPKEY.
            CreateRelation("ROOMST01ST01_REFID", Columns.Column("PKEY"), Column("REFID", "REFPKEY"), True)

            InitClass()
        End Sub

        ''' <summary>
        ''' The copy is built by the parameterless constructor, so that constructor itself adds no
        ''' child table or relation; anything beyond that comes from InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ROOMST01ST01Table)
        End Function

        ''' <summary>
        ''' Adds columns in the same order as they are declared; both constructors call this first.
        ''' </summary>
        Protected Sub AddColumns()

            Columns.Add(PKEYColumn)

            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)

            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)

            Columns.Add(BEMERKUNGColumn)
        End Sub

        ''' <summary>
        ''' Building the REFIDTable with Me as parent is the whole step: its constructor passes this
        ''' table to its base. Overridable, so a subclass can change which child tables are created.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            Dim childTable As New REFIDTable(Me)

        End Sub

        ''' <summary>
        ''' Chooses the view constructor from the runtime type of the parent row. With no parent row
        ''' it builds a standalone view; otherwise the first matching type wins. For example, a
        ''' ROOMST01ST01RowView parent, meaning nested elements, gets the fourth constructor. Any
        ''' other parent type falls back to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            CreateView = Nothing

            If parentRow Is Nothing Then
                CreateView = New ROOMST01ST01View(Me)

            Else
                If TypeOf parentRow Is ROOMST01View.ROOMST01RowView Then
                    CreateView = New ROOMST01ST01View(DirectCast(parentRow, ROOMST01View.ROOMST01RowView), parentRelation)

                ElseIf TypeOf parentRow Is ROOMST01View.ROOMST01Table.ROOMST01Row Then
                    CreateView = New ROOMST01ST01View(DirectCast(parentRow, ROOMST01View.ROOMST01Table.ROOMST01Row), parentRelation)

                ElseIf TypeOf parentRow Is ROOMST01ST01View.ROOMST01ST01RowView Then
                    CreateView = New ROOMST01ST01View(DirectCast(parentRow, ROOMST01ST01View.ROOMST01ST01RowView), parentRelation)

                ElseIf TypeOf parentRow Is ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row Then
                    CreateView = New ROOMST01ST01View(DirectCast(parentRow, ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row), parentRelation)

                Else
                    CreateView = MyBase.CreateView(parentRelation, parentRow)

                End If
            End If

        End Function

        ''' <summary>
        ''' Seeds the primary key from the row's RowIdentifier, so each new row has a key before any
        ''' caller sets PKEY.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Creates and initializes a row but leaves adding it to the caller; REFID_Row calls AddRow
        ''' separately after NewRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ROOMST01ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(ROOMST01ST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Normal kind; the REFID table reports Detail instead.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Normal
            End Get
        End Property

        ''' <summary>
        ''' Typed row: each property casts _container to ROOMST01ST01Table and reads or writes
        ''' through that table's column, so the row must belong to a table of this type.
        ''' </summary>
        Public Class ROOMST01ST01Row
            Inherits ObroFen.Data.ModelRow

            Sub New(ByVal table As ROOMST01ST01Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY is also the key used to find this row's REFID detail row, so changing it
            ''' detaches the existing detail row from REFID_Row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ROOMST01ST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, ROOMST01ST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ROOMST01ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, ROOMST01ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ROOMST01ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, ROOMST01ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the parent ROOMST01 row's key.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ROOMST01ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, ROOMST01ST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ROOMST01ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, ROOMST01ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer column: reads return the column's Integer value, not a string.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, ROOMST01ST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, ROOMST01ST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property BEMERKUNG As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ROOMST01ST01Table).BEMERKUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, ROOMST01ST01Table).BEMERKUNGColumn, value)
                End Set
            End Property


            ''' <summary>
            '''  Freie Textauswahl SET
            ''' </summary>
            ''' <value>SET set values</value>
            Public ReadOnly Property REFID_Row As REFIDTable.REFIDRow
                Get

                    ' Looks up detail rows through the REFID table's index on REFPKEY, using this
                    ' row's PKEY. If any match, the first is returned; if none, a new detail row
                    ' is created and added. For example, a row with PKEY "A" and no detail row
                    ' gets a new REFID row with REFPKEY "A" on first read, so this getter changes
                    ' the data.
                    REFID_Row = Nothing

                    ' Child Rows
                    Dim childTable As REFIDTable = DirectCast(GetSafeChildTableProperties("REFID"), REFIDTable)
                    ' If several detail rows share this PKEY, only the first is ever used.
                    Dim checkRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

                    If checkRows.Count <> 0 Then
                        REFID_Row = DirectCast(checkRows(0), REFIDTable.REFIDRow)

                    Else
                        REFID_Row = DirectCast(childTable.NewRow, REFIDTable.REFIDRow)

                        ' Overwrites the RowIdentifier-based key that InitRow set with a
                        ' 32-character hex GUID (format "N", no hyphens).
                        REFID_Row.PKEY = Guid.NewGuid.ToString("N")
                        ' Setting REFPKEY before AddRow links the new row to this element, so
                        ' later lookups by PKEY can find it.
                        REFID_Row.REFPKEY = PKEY

                        childTable.AddRow(REFID_Row)
                    End If

                End Get
            End Property

            ''' <summary>
            '''  Freie Textauswahl SET
            ''' </summary>
            ''' <value>SET set values</value>
            Public Property REFID As String
                Get
                    ' Returns the stored database value; because it goes through REFID_Row,
                    ' reading it can create the detail row.
                    REFID = REFID_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With REFID_Row
                        ' Writes only when the new value differs by
                        ' CommonFunctions.Compare.String. It then sets VALUEDB and VALUE together,
                        ' so the display value becomes the raw value. Example: with VALUEDB "Y",
                        ' setting "X" sets both to "X"; setting "X" again changes nothing.
                        ' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are left as they are.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property


            ' VALUE: Freie Textauswahl
            Public ReadOnly Property REFID_DESC As String
                Get
                    ' Returns VALUE, which differs from REFID whenever VALUE was set directly on
                    ' the detail row rather than through the REFID setter.
                    REFID_DESC = REFID_Row.VALUE

                End Get
            End Property

        End Class

    End Class


    ''' <summary>
    ''' Detail table holding the selected value for an element; rows are tied to their owner only
    ''' through REFPKEY, which REFID_Row fills with the element's PKEY.
    ''' </summary>
    Public Class REFIDTable

        Inherits ObroFen.Data.Specialized.ModelTable

        ' PKEY: Eindeutiger Datensatzschlüssel
        ' REFPKEY: REFID Sub Primärschlüssel
        ' IDX: Index des Subdatensatzes

        ' VALUE: Wert
        ' VALUEFIC: Fremdcode und/oder Wert
        ' VALUEQMODE: Platzhalterverhalten bei der Suche mit CTRL+E (Wert, WertFIC)
        ' VALUEINFOCONDPARAM: Löschbedingungen nur beim PAT der zugeordnet werden Wert und Fremdcode
        ' VALUEDB: REFID: Datenbankwert, welcher gespeichert wird
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

        ' REFID
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' first creation called by Dictionary
        ''' </summary>
        ''' <remarks></remarks>
        Protected Sub New()
            MyBase.New("REFID")

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' second creation called by parentTable
        ''' </summary>
        ''' <remarks></remarks>
        Sub New(ByVal parentTable As ROOMST01ST01Table)
            MyBase.New("REFID", parentTable)

            AddColumns()
            InitClass()

        End Sub

        ''' <summary>
        ''' Like the element table, the copy comes from the parameterless constructor, so it starts
        ''' without a parent table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New REFIDTable)

        End Function

        ''' <summary>
        ''' Adds key columns first, then the value columns, in declaration order.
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
        End Sub

        ''' <summary>
        ''' Same key seeding as the element table; REFID_Row later replaces this key with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New REFIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(REFIDRow)
            End Get
        End Property

        ''' <summary>
        ''' Detail kind, unlike the element table's Normal.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Detail
            End Get
        End Property

        ''' <summary>
        ''' REFPKEY kann alles sein
        ''' </summary>
        ''' <remarks></remarks>
        Public Class REFIDRow
            Inherits ObroFen.Data.ModelRow


            ''' <summary>
            ''' Row properties cast _container to REFIDTable, so a REFIDRow must live in a
            ''' REFIDTable.
            ''' </summary>
            Sub New(ByVal table As REFIDTable)

                MyBase.New(table)

            End Sub


            ''' <summary>
            ''' Reads and writes go through the table's typed columns, as in the element row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, REFIDTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the owning element's PKEY; REFID_Row's index lookup matches on this column.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, REFIDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, REFIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, REFIDTable).IDXColumn, value)
                End Set
            End Property


            ''' <summary>
            '''  Freie Textauswahl
            ''' </summary>
            ''' <value>GET return default value.</value>
            Public Property VALUE() As String
                Get
                    ' The REFID setter on the element row overwrites this along with VALUEDB.
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).VALUEColumn)
                End Get
                Set(ByVal newValue As String)
                    [Set](Of String)(DirectCast(_container, REFIDTable).VALUEColumn, newValue)
                End Set
            End Property

            ''' <summary>
            '''  Index 1 enthaelt den Wert (aus JQUERY). Hier wird der sprechende Klartextwert abgelegt. Index 2 enthaelt den jQuery-Index. Dieser ist nur fuer die Wartung wichtig ohne Redesign nicht loeschbar
            ''' </summary>
            ''' <value>old definition: predefined in Roomlistview character2 but not stored (def: -)</value>
            Public Property VALUEFIC() As String
                Get
                    ' Plain string column; nothing in this code parses or splits its content.
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, REFIDTable).VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' 0 Suchmodus normal, 1 Suchmodus CTRL+E: LIKE%, 2 Suchmodus CTRL+E: %LIKE%, 3 Suchmodus CTRL+E: %LIKE
            ''' </summary>
            ''' <value>0 Suchmodus normal, 1 Suchmodus CTRL+E: LIKE% , 2 Suchmodus CTRL+E:  %LIKE% , 3 Suchmodus CTRL+E:  %LIKE</value>
            Public Property VALUEQMODE() As String
                Get
                    ' Stored as a string, so the numeric modes from the summary are held as text
                    ' such as "2"; any string is accepted here.
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, REFIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            '''  FormAbfrageTestbedingungen Suchbedingung 0=IS NULL oder , 1=NOT IS NULL oder,2=NOT IN ( , 3=IN (  's. PatConstants.LOGIC_CODE
            ''' </summary>
            ''' <value>Suchbedingung  's.PatConstants.LOGIC_CODE</value>
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    ' Also stored as a string; this code applies no check against the listed
                    ' condition codes.
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, REFIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            '''  Freie Textauswahl DBWERT
            ''' </summary>
            ''' <value>default value.</value>
            Public Property VALUEDB() As String
                Get
                    ' This is the column the element row's REFID property reads and compares
                    ' against on write.
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, REFIDTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' VIEW
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class ROOMST01ST01RowView
        Inherits ModelRowView


        ''' <summary>
        ''' Row view properties go through the view's ModelColumns rather than the table's columns;
        ''' DisplayName from System.ComponentModel sets the name that property-based binding shows.
        ''' </summary>
        <DisplayName("BEMERKUNG")>
        Public Property ROOMST01ST01_BEMERKUNG As String
            Get
                Return [Get](Of String)(DirectCast(_container, ROOMST01ST01View).ROOMST01ST01_BEMERKUNGColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, ROOMST01ST01View).ROOMST01ST01_BEMERKUNGColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' Shown as "REFID_DESC" because it carries VALUE, the same column the element row's
        ''' REFID_DESC returns.
        ''' </summary>
        <DisplayName("REFID_DESC")>
        Public Property REFID_VALUE As String
            Get
                Return [Get](Of String)(DirectCast(_container, ROOMST01ST01View).REFID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, ROOMST01ST01View).REFID_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' These view columns map directly to the REFID table columns of the same names.
        ''' </summary>
        <DisplayName("REFID_VALUEFIC")>
        Public Property REFID_VALUEFIC As String
            Get
                Return [Get](Of String)(DirectCast(_container, ROOMST01ST01View).REFID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, ROOMST01ST01View).REFID_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("REFID_VALUEQMODE")>
        Public Property REFID_VALUEQMODE As String
            Get
                Return [Get](Of String)(DirectCast(_container, ROOMST01ST01View).REFID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, ROOMST01ST01View).REFID_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("REFID_VALUEINFOCONDPARAM")>
        Public Property REFID_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(DirectCast(_container, ROOMST01ST01View).REFID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, ROOMST01ST01View).REFID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "REFID" because it carries VALUEDB, the column the element row's REFID property
        ''' reads and writes.
        ''' </summary>
        <DisplayName("REFID")>
        Public Property REFID_VALUEDB As String
            Get
                Return [Get](Of String)(DirectCast(_container, ROOMST01ST01View).REFID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, ROOMST01ST01View).REFID_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
