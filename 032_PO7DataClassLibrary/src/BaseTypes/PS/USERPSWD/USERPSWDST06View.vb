' Defines a data view that joins rows of a main table (server, path, user name and a Char-array
' password) with a child properties table named PROTOCOL, and shows both tables' columns as one
' flat set of view columns. The nested USERPSWDST06Table builds its columns and, when built under
' a USERPSWD parent table, creates the PROTOCOL child table and a relation from its PKEY to the
' child's REFPKEY; its CreateView picks the view constructor that matches the runtime type of the
' parent row. A main row reaches its protocol record through PROTOCOL_Row, which looks the record
' up by REFPKEY and creates and adds one if none exists, so reading it can change the child table.
' CreateColumns in the view looks both tables up by name and wraps their columns, and
' USERPSWDST06RowView reads and writes values through those wrapped columns. Setting a row's
' PROTOCOL writes VALUEDB and VALUE and clears VALUE1 to VALUE3, but only when the new value
' differs from the stored VALUEDB.
Option Strict On
Option Explicit On

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants


Namespace BaseTypes.PS.USERPSWD
Partial Public Class USERPSWDST06View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' The view-column fields stay Nothing until CreateColumns assigns them, so the matching public
    ''' properties below also return Nothing before then.
    ''' </summary>
    Protected _USERPSWDST06_SERVERColumn As ModelColumn(Of String, String)
    Protected _USERPSWDST06_PATHColumn As ModelColumn(Of String, String)
    Protected _USERPSWDST06_USERNAMEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Password values stay Char arrays on both sides of the wrapper, matching PASSWORDColumn in
    ''' the main table, not String like the other columns.
    ''' </summary>
    Protected _USERPSWDST06_PASSWORDColumn As ModelColumn(Of Char(), Char())
    ''' <summary>
    ''' The PROTOCOL_ fields wrap columns of the child PROTOCOLTable, not of the main table; this is
    ''' how child values appear beside main-row values in one view.
    ''' </summary>
    Protected _PROTOCOL_VALUEColumn As ModelColumn(Of String, String)
    Protected _PROTOCOL_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PROTOCOL_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _PROTOCOL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PROTOCOL_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _PROTOCOL_VALUE1Column As ModelColumn(Of String, String)
    Protected _PROTOCOL_VALUE2Column As ModelColumn(Of String, String)
    Protected _PROTOCOL_VALUE3Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a top-level view over a whole main table; CreateView uses this constructor when it
    ''' gets no parent row. Every constructor passes the same view name to the base.
    ''' </summary>
    Public Sub New(mt As USERPSWDST06Table)
        MyBase.New("USERPSWD_USERPSWDST06", mt)
    End Sub

    ''' <summary>
    ''' Builds a view under a USERPSWD row view; CreateView chooses this overload when the parent
    ''' row is a USERPSWDView.USERPSWDRowView.
    ''' </summary>
    Public Sub New(parentRow As USERPSWDView.USERPSWDRowView, relation As ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but the parent is a plain USERPSWD table row instead of its row
    ''' view.
    ''' </summary>
    Public Sub New(parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, relation As ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a USERPSWDST06 row view act as parent of another USERPSWDST06 view, through the
    ''' relation passed in.
    ''' </summary>
    Public Sub New(parentRow As USERPSWDST06RowView, relation As ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, for a plain USERPSWDST06Row parent.
    ''' </summary>
    Public Sub New(parentRow As USERPSWDST06Table.USERPSWDST06Row, relation As ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches both tables by their names and wraps each shown column under a name made of the
    ''' table prefix and the column name, e.g. PROTOCOLTable.VALUEDBColumn becomes
    ''' "PROTOCOL_VALUEDB". CType throws InvalidCastException if an entry holds a table of another
    ''' type. Columns are added in this order, so the main-table columns come before the protocol
    ''' columns in Columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim tblMain As USERPSWDST06Table = CType(_tables.Value("USERPSWDST06"), USERPSWDST06Table)
        Dim tblProtocol As PROTOCOLTable = CType(_tables.Value("PROTOCOL"), PROTOCOLTable)

        ' Only SERVER, PATH, USERNAME and PASSWORD of the main table get view columns; key,
        ' reference and IDX columns are not wrapped here.
        _USERPSWDST06_SERVERColumn = New ModelColumn(Of String, String)("USERPSWDST06_SERVER", tblMain.SERVERColumn, Nothing, Nothing)
        Columns.Add(_USERPSWDST06_SERVERColumn)
        _USERPSWDST06_PATHColumn = New ModelColumn(Of String, String)("USERPSWDST06_PATH", tblMain.PATHColumn, Nothing, Nothing)
        Columns.Add(_USERPSWDST06_PATHColumn)
        _USERPSWDST06_USERNAMEColumn = New ModelColumn(Of String, String)("USERPSWDST06_USERNAME", tblMain.USERNAMEColumn, Nothing, Nothing)
        Columns.Add(_USERPSWDST06_USERNAMEColumn)
        _USERPSWDST06_PASSWORDColumn = New ModelColumn(Of Char(), Char())("USERPSWDST06_PASSWORD", tblMain.PASSWORDColumn, Nothing, Nothing)
        Columns.Add(_USERPSWDST06_PASSWORDColumn)

        ' Protocol columns are wrapped in the same order as their fields; VALUEDB is wrapped after
        ' VALUEINFOCONDPARAM and before VALUE1.
        _PROTOCOL_VALUEColumn = New ModelColumn(Of String, String)("PROTOCOL_VALUE", tblProtocol.VALUEColumn, Nothing, Nothing)
        Columns.Add(_PROTOCOL_VALUEColumn)
        _PROTOCOL_VALUEFICColumn = New ModelColumn(Of String, String)("PROTOCOL_VALUEFIC", tblProtocol.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_PROTOCOL_VALUEFICColumn)
        _PROTOCOL_VALUEQMODEColumn = New ModelColumn(Of String, String)("PROTOCOL_VALUEQMODE", tblProtocol.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_PROTOCOL_VALUEQMODEColumn)
        _PROTOCOL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PROTOCOL_VALUEINFOCONDPARAM", tblProtocol.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_PROTOCOL_VALUEINFOCONDPARAMColumn)
        _PROTOCOL_VALUEDBColumn = New ModelColumn(Of String, String)("PROTOCOL_VALUEDB", tblProtocol.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_PROTOCOL_VALUEDBColumn)
        _PROTOCOL_VALUE1Column = New ModelColumn(Of String, String)("PROTOCOL_VALUE1", tblProtocol.VALUE1Column, Nothing, Nothing)
        Columns.Add(_PROTOCOL_VALUE1Column)
        _PROTOCOL_VALUE2Column = New ModelColumn(Of String, String)("PROTOCOL_VALUE2", tblProtocol.VALUE2Column, Nothing, Nothing)
        Columns.Add(_PROTOCOL_VALUE2Column)
        _PROTOCOL_VALUE3Column = New ModelColumn(Of String, String)("PROTOCOL_VALUE3", tblProtocol.VALUE3Column, Nothing, Nothing)
        Columns.Add(_PROTOCOL_VALUE3Column)
    End Sub

    ''' <summary>
    ''' The column properties only return the fields set in CreateColumns; the row view casts its
    ''' container to this class and reads them to get and set values.
    ''' </summary>
    Public ReadOnly Property USERPSWDST06_SERVERColumn As ModelColumn(Of String, String)
        Get
            Return _USERPSWDST06_SERVERColumn
        End Get
    End Property

    Public ReadOnly Property USERPSWDST06_PATHColumn As ModelColumn(Of String, String)
        Get
            Return _USERPSWDST06_PATHColumn
        End Get
    End Property

    Public ReadOnly Property USERPSWDST06_USERNAMEColumn As ModelColumn(Of String, String)
        Get
            Return _USERPSWDST06_USERNAMEColumn
        End Get
    End Property

    Public ReadOnly Property USERPSWDST06_PASSWORDColumn As ModelColumn(Of Char(), Char())
        Get
            Return _USERPSWDST06_PASSWORDColumn
        End Get
    End Property

    Public ReadOnly Property PROTOCOL_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _PROTOCOL_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property PROTOCOL_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _PROTOCOL_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property PROTOCOL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _PROTOCOL_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property PROTOCOL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _PROTOCOL_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property PROTOCOL_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _PROTOCOL_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property PROTOCOL_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _PROTOCOL_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property PROTOCOL_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _PROTOCOL_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property PROTOCOL_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _PROTOCOL_VALUE3Column
        End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a typed row view; CType throws if innerRow is not a USERPSWDST06Row,
    ''' for example a PROTOCOLRow.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New USERPSWDST06RowView(Me, CType(innerRow, USERPSWDST06Table.USERPSWDST06Row))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow creates, so both must change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(USERPSWDST06RowView)
        End Get
    End Property

#Region "PROPERTIES -----------------------------------------------------------------------------------------------"
    ''' <summary>
    ''' Main table of the view; with the parent-table constructor it owns the PROTOCOL child table
    ''' and the relation to it.
    ''' </summary>
    Public Class USERPSWDST06Table
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' PKEY is the primary key column; InitRow fills it from RowIdentifier for each new row,
        ''' and the child table's REFPKEY is matched against it.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Both columns are stored and exposed as row properties but not wrapped as view columns.
        ''' </summary>
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)

        ''' <summary>
        ''' Reference columns are added to the table and exposed on the row, but nothing shown here
        ''' writes them.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)

        ''' <summary>
        ''' IDX is the only non-string column apart from PASSWORD; it starts at 0, not Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

        Public ReadOnly SERVERColumn As New ModelColumn(Of String)("SERVER", Nothing)
        Public ReadOnly PATHColumn As New ModelColumn(Of String)("PATH", Nothing)
        Public ReadOnly USERNAMEColumn As New ModelColumn(Of String)("USERNAME", Nothing)
        ''' <summary>
        ''' Password column holds a Char array whose default is Nothing.
        ''' </summary>
        Public ReadOnly PASSWORDColumn As New ModelColumn(Of Char())("PASSWORD", Nothing)

        ''' <summary>
        ''' Parameterless constructor used by Clone; it adds columns and calls InitClass but itself
        ''' creates no child table and no relation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERPSWDST06")

            Call AddColumns()

            Call InitClass()
        End Sub

        ''' <summary>
        ''' Order matters: AddColumns must run before CreateRelation looks up "PKEY", and
        ''' CreateChildTables must run before it looks up the PROTOCOL table's "REFPKEY"; InitClass
        ''' runs last, after the full structure exists.
        ''' </summary>
        Public Sub New(parentTable As USERPSWDView.USERPSWDTable)
            MyBase.New("USERPSWDST06", parentTable)

            Call AddColumns()
            Call CreateChildTables()
            ' Links this table's PKEY to the child's REFPKEY under the name
            ' "USERPSWDST06_PROTOCOL"; PROTOCOL_Row searches the child table on the same pair of
            ' columns.
            Call CreateRelation("USERPSWDST06_PROTOCOL", Columns.Column("PKEY"), Me.Column("PROTOCOL", "REFPKEY"), True)

            Call InitClass()
        End Sub

        ''' <summary>
        ''' Clones start from the parameterless constructor, so any child table or relation in the
        ''' copy comes from InitClone, not from this class.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERPSWDST06Table)
        End Function

        ''' <summary>
        ''' Adds every declared column exactly once; the order of the calls gives the column order
        ''' in Columns.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)

            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)

            Columns.Add(SERVERColumn)
            Columns.Add(PATHColumn)
            Columns.Add(USERNAMEColumn)
            Columns.Add(PASSWORDColumn)
        End Sub

        ''' <summary>
        ''' The new PROTOCOLTable is only kept in a local variable; it gets this table as its
        ''' parent, and later code finds it by the name "PROTOCOL". Overridable, so a subclass can
        ''' add or change child tables.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim buf As ObroFen.Data.Specialized.ModelTable
            buf = New PROTOCOLTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses the view constructor from the parent row's runtime type: Nothing gives a
        ''' top-level view; USERPSWD rows and row views, and this table's own rows and row views,
        ''' get the matching overload; any other type falls back to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New USERPSWDST06View(Me)
            ElseIf TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then
                Return New USERPSWDST06View(CType(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
            ElseIf TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
                Return New USERPSWDST06View(CType(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
            ElseIf TypeOf parentRow Is USERPSWDST06RowView Then
                Return New USERPSWDST06View(CType(parentRow, USERPSWDST06RowView), parentRelation)
            ElseIf TypeOf parentRow Is USERPSWDST06Table.USERPSWDST06Row Then
                Return New USERPSWDST06View(CType(parentRow, USERPSWDST06Table.USERPSWDST06Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Sets the primary key to the row's RowIdentifier before the row is returned, so each row
        ''' from NewRow already has a PKEY.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Creates and initialises a typed row but does not add it to the table; callers add it, as
        ''' PROTOCOL_Row does with AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERPSWDST06Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERPSWDST06Row)
            End Get
        End Property

        ''' <summary>
        ''' Marks this as the main table, in contrast to the PROTOCOL table, which reports
        ''' Properties.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Main
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose accessors cast _container to USERPSWDST06Table to reach the column
        ''' objects; the cast throws if the row belongs to a table of another type.
        ''' </summary>
        Public Class USERPSWDST06Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERPSWDST06Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Holds the key that PROTOCOL_Row uses to find the child record, so changing it after
            ''' a protocol record exists makes the next lookup miss that record.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST06Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERPSWDST06Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST06Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERPSWDST06Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST06Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERPSWDST06Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST06Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERPSWDST06Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST06Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERPSWDST06Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Typed as Integer, defaulting to 0 from the column definition.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, USERPSWDST06Table).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, USERPSWDST06Table).IDXColumn, value)
                End Set
            End Property


            Public Property SERVER As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST06Table).SERVERColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERPSWDST06Table).SERVERColumn, value)
                End Set
            End Property

            Public Property PATH As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST06Table).PATHColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERPSWDST06Table).PATHColumn, value)
                End Set
            End Property

            Public Property USERNAME As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST06Table).USERNAMEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERPSWDST06Table).USERNAMEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the stored Char array itself as the column holds it; the caller gets no
            ''' converted string.
            ''' </summary>
            Public Property PASSWORD As Char()
                Get
                    Return [Get](Of Char())(CType(_container, USERPSWDST06Table).PASSWORDColumn)
                End Get
                Set(value As Char())
                    [Set](Of Char())(CType(_container, USERPSWDST06Table).PASSWORDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Finds this row's protocol record through the index on the child's REFPKEY, keyed by
            ''' this row's PKEY, and returns the first match. With no match it creates a child row,
            ''' overwrites the PKEY set by InitRow with a new GUID, sets REFPKEY to this PKEY, and
            ''' adds it. Example: PKEY "A1" with no child yields a new child row with REFPKEY "A1".
            ''' Reading this property, or PROTOCOL and PROTOCOL_DESC which call it, can therefore
            ''' add a row.
            ''' </summary>
            Public ReadOnly Property PROTOCOL_Row As PROTOCOLTable.PROTOCOLRow
                Get
                    Dim tblProperties As PROTOCOLTable = CType(GetSafeChildTableProperties("PROTOCOL"), PROTOCOLTable)
                    Dim rows = tblProperties.IndexContainer.GetIndex(New ModelColumn() {tblProperties.REFPKEYColumn}).Rows(PKEY)
                    ' If several child rows share this REFPKEY, only the first returned by the
                    ' index is used.
                    If rows.Count <> 0 Then
                        Return CType(rows(0), PROTOCOLTable.PROTOCOLRow)
                    Else
                        Dim row As PROTOCOLTable.PROTOCOLRow = CType(tblProperties.NewRow, PROTOCOLTable.PROTOCOLRow)
                        ' Format "N" gives 32 hex digits without hyphens.
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = Me.PKEY
                        tblProperties.AddRow(row)
                        Return row
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Reads VALUEDB of the protocol record, creating the record if it is missing.
            ''' </summary>
            Public Property PROTOCOL As String
                Get
                    Return PROTOCOL_Row.VALUEDB
                End Get
                Set(value As String)
                    With PROTOCOL_Row
                        ' When the comparison reports the new value equal to the stored VALUEDB,
                        ' nothing is written, so VALUE and VALUE1 to VALUE3 keep their current
                        ' contents.
                        If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then

                        Else
                            ' A changed value goes to both VALUEDB and VALUE, and VALUE1 to VALUE3
                            ' are cleared. Example: VALUEDB "X" set to "Y" gives VALUEDB "Y",
                            ' VALUE "Y" and VALUE1, VALUE2, VALUE3 Nothing; setting "Y" again
                            ' changes nothing.
                            .VALUEDB = value
                            .VALUE = value
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the protocol record, which the PROTOCOL setter keeps equal to
            ''' VALUEDB unless VALUE is written directly.
            ''' </summary>
            Public ReadOnly Property PROTOCOL_DESC As String
                Get
                    Return PROTOCOL_Row.VALUE
                End Get
            End Property

        End Class

    End Class
#End Region
#Region "PROPERTIES -----------------------------------------------------------------------------------------------"
    ''' <summary>
    ''' Child properties table for the main table; each record points to its main row through
    ''' REFPKEY, and VALUE1 to VALUE3 carry ColFunction tags.
    ''' </summary>
    Public Class PROTOCOLTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The primary key is set from RowIdentifier by InitRow, then replaced with a GUID string
        ''' when PROTOCOL_Row creates the record.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

        ''' <summary>
        ''' Holds the PKEY of the owning main row; it is the column the relation targets and the
        ''' column PROTOCOL_Row indexes.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)


        ''' <summary>
        ''' VALUEDB is what the main row's PROTOCOL property reads and compares against.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' These three are tagged in AddColumns and cleared whenever the main row's PROTOCOL
        ''' changes to a new value.
        ''' </summary>
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
        Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
        Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)

        ''' <summary>
        ''' Used by Clone; builds the columns with no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("PROTOCOL")

            Call AddColumns()

            Call InitClass()
        End Sub

        ''' <summary>
        ''' Built from the main table's CreateChildTables; unlike the main table, it creates no
        ''' child tables or relations of its own.
        ''' </summary>
        Public Sub New(parentTable As USERPSWDST06Table)
            MyBase.New("PROTOCOL", parentTable)

            Call AddColumns()
            Call InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PROTOCOLTable)
        End Function

        ''' <summary>
        ''' Adds every declared column once, in declaration order. VALUE1, VALUE2 and VALUE3 each
        ''' get a distinct "ColFunction" entry in ExtendedProperties right after being added.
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
            VALUE1Column.ExtendedProperties("ColFunction") = "READ"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "WRITE"
            Columns.Add(VALUE3Column)
            VALUE3Column.ExtendedProperties("ColFunction") = "EXECUTE"
        End Sub

        ''' <summary>
        ''' Same key rule as the main table: each new row's primary key starts as its RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Returns an initialised row that is not yet in the table; PROTOCOL_Row adds it with
        ''' AddRow after setting PKEY and REFPKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New PROTOCOLRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PROTOCOLRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as a properties table, as opposed to the Main kind of its parent.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose accessors cast _container to PROTOCOLTable; the cast throws if the row
        ''' sits in a table of another type.
        ''' </summary>
        Public Class PROTOCOLRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As PROTOCOLTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, PROTOCOLTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, PROTOCOLTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, PROTOCOLTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, PROTOCOLTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, PROTOCOLTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, PROTOCOLTable).IDXColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' VALUE is written together with VALUEDB by the main row's PROTOCOL setter and read
            ''' back by PROTOCOL_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, PROTOCOLTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, PROTOCOLTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, PROTOCOLTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, PROTOCOLTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, PROTOCOLTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, PROTOCOLTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, PROTOCOLTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, PROTOCOLTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Setting VALUEDB here directly skips the main row's PROTOCOL setter, so VALUE and
            ''' VALUE1 to VALUE3 are left unchanged.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, PROTOCOLTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, PROTOCOLTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Cleared to Nothing whenever the main row's PROTOCOL changes.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, PROTOCOLTable).VALUE1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, PROTOCOLTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return [Get](Of String)(CType(_container, PROTOCOLTable).VALUE2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, PROTOCOLTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3 As String
                Get
                    Return [Get](Of String)(CType(_container, PROTOCOLTable).VALUE3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, PROTOCOLTable).VALUE3Column, value)
                End Set
            End Property


        End Class

    End Class
#End Region
#Region "PROPERTIES -----------------------------------------------------------------------------------------------"
    Partial Public Class USERPSWDST06RowView
        Inherits ModelRowView

        ''' <summary>
        ''' Row view accessors cast _container to USERPSWDST06View and get or set through that
        ''' view's wrapped columns; they return Nothing from the column property if CreateColumns
        ''' has not run. DisplayName gives each property a short label without the table prefix.
        ''' </summary>
        <System.ComponentModel.DisplayName("SERVER")>
        Public Property USERPSWDST06_SERVER As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST06View).USERPSWDST06_SERVERColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, USERPSWDST06View).USERPSWDST06_SERVERColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PATH")>
        Public Property USERPSWDST06_PATH As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST06View).USERPSWDST06_PATHColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, USERPSWDST06View).USERPSWDST06_PATHColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERNAME")>
        Public Property USERPSWDST06_USERNAME As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST06View).USERPSWDST06_USERNAMEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, USERPSWDST06View).USERPSWDST06_USERNAMEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Carries the password as a Char array through the view column, like the table row does.
        ''' </summary>
        <System.ComponentModel.DisplayName("PASSWORD")>
        Public Property USERPSWDST06_PASSWORD As Char()
            Get
                Return [Get](Of Char())(CType(_container, USERPSWDST06View).USERPSWDST06_PASSWORDColumn)
            End Get
            Set(value As Char())
                [Set](Of Char())(CType(_container, USERPSWDST06View).USERPSWDST06_PASSWORDColumn, value)
            End Set
        End Property

#Region "PROTOCOL"
        ''' <summary>
        ''' Labelled PROTOCOL_DESC to match the table row property that returns VALUE. This setter
        ''' writes the view column and does not itself call the row's PROTOCOL setter, so VALUEDB
        ''' and VALUE1 to VALUE3 are not touched here.
        ''' </summary>
        <System.ComponentModel.DisplayName("PROTOCOL_DESC")>
        Public Property PROTOCOL_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUEColumn, value)
            End Set
        End Property


        <System.ComponentModel.DisplayName("PROTOCOL_VALUEFIC")>
        Public Property PROTOCOL_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PROTOCOL_VALUEQMODE")>
        Public Property PROTOCOL_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PROTOCOL_VALUEINFOCONDPARAM")>
        Public Property PROTOCOL_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled PROTOCOL because it shows VALUEDB, the value the table row's PROTOCOL property
        ''' returns; setting it here does not itself clear VALUE1 to VALUE3.
        ''' </summary>
        <System.ComponentModel.DisplayName("PROTOCOL")>
        Public Property PROTOCOL_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE1 to VALUE3 are the columns tagged with ColFunction in PROTOCOLTable and cleared
        ''' when the table row's PROTOCOL changes.
        ''' </summary>
        <System.ComponentModel.DisplayName("PROTOCOL_VALUE1")>
        Public Property PROTOCOL_VALUE1 As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUE1Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PROTOCOL_VALUE2")>
        Public Property PROTOCOL_VALUE2 As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUE2Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUE2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PROTOCOL_VALUE3")>
        Public Property PROTOCOL_VALUE3 As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUE3Column)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, USERPSWDST06View).PROTOCOL_VALUE3Column, value)
            End Set
        End Property


#End Region

    End Class

#End Region

End Class
End Namespace
