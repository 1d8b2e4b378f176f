' Defines an in-memory table of six columns, an internal INTBEA table holding VALUEDB, VALUE and
' three more string attributes, and a view that shows those INTBEA fields as flat INTBEA_ columns
' on each main row. When an ADRSST06Table is built with a parent, it also builds the ADRSST06ST01
' and INTBEA child tables and links its PKEY to each child's REFPKEY. Child rows are then found by
' looking up the parent's PKEY in the child's REFPKEY index. Row objects read and write through
' the column fields of their owning table, and the row view does the same through the view's
' INTBEA_ columns, which CreateColumns binds to INTBEATable columns. Reading a main row's INTBEA
' members creates its internal row on first use.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.ADRS

Partial Public Class ADRSST06View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each of these five view columns is bound in CreateColumns to the INTBEATable column of the
    ''' same name without the INTBEA_ prefix; they stay Nothing until CreateColumns has run.
    ''' </summary>
    Protected _INTBEA_VALUEColumn As ModelColumn(Of String, String)
    Protected _INTBEA_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _INTBEA_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _INTBEA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _INTBEA_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over the whole table with no parent row filter; CreateView uses it when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(mt As ADRSST06View.ADRSST06Table)
        MyBase.New("ADRS_ADRSST06", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the parent type, so CreateView can forward a
    ''' row view or a raw row of either ADRS or ADRSST06 together with the relation that filters
    ''' this view.
    ''' </summary>
    Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
        MyBase.New("ADRS_ADRSST06", parentRow, relation)
    End Sub

    Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
        MyBase.New("ADRS_ADRSST06", parentRow, relation)
    End Sub

    Public Sub New(parentRow As ADRSST06View.ADRSST06RowView, relation As ModelRelation)
        MyBase.New("ADRS_ADRSST06", parentRow, relation)
    End Sub

    Public Sub New(parentRow As ADRSST06View.ADRSST06Table.ADRSST06Row, relation As ModelRelation)
        MyBase.New("ADRS_ADRSST06", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' The INTBEA table is fetched by name from the inherited _tables; DirectCast throws if the
        ' entry under that key is not an INTBEATable.
        Dim internalTable As ADRSST06View.INTBEATable = DirectCast(_tables.Value("INTBEA"), ADRSST06View.INTBEATable)
        ' Each view column pairs its prefixed view name with the matching INTBEA column and is
        ' added to Columns right after it is built.
        _INTBEA_VALUEColumn = New ModelColumn(Of String, String)("INTBEA_VALUE", internalTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_INTBEA_VALUEColumn)
        _INTBEA_VALUEFICColumn = New ModelColumn(Of String, String)("INTBEA_VALUEFIC", internalTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_INTBEA_VALUEFICColumn)
        _INTBEA_VALUEQMODEColumn = New ModelColumn(Of String, String)("INTBEA_VALUEQMODE", internalTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_INTBEA_VALUEQMODEColumn)
        _INTBEA_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("INTBEA_VALUEINFOCONDPARAM", internalTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_INTBEA_VALUEINFOCONDPARAMColumn)
        _INTBEA_VALUEDBColumn = New ModelColumn(Of String, String)("INTBEA_VALUEDB", internalTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_INTBEA_VALUEDBColumn)
    End Sub

    Public ReadOnly Property INTBEA_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _INTBEA_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property INTBEA_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _INTBEA_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property INTBEA_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _INTBEA_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property INTBEA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _INTBEA_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property INTBEA_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _INTBEA_VALUEDBColumn
        End Get
    End Property

    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' Wraps a main-table row in a row view; the cast throws if the base hands over a row of
        ' any other table type.
        Return New ADRSST06RowView(Me, DirectCast(innerRow, ADRSST06Table.ADRSST06Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(ADRSST06RowView)
        End Get
    End Property

#Region " Table Class "

    Public Class ADRSST06Table
        Inherits ObroFen.Data.Specialized.ModelTable

        'Spalten müssen public readonly sein, wegen direktem Zugriff im Sinne von ADRSST06Table.USERDATZUIDBERColumn
#Region " Columns "

        ''' <summary>
        ''' PKEY is the primary key: InitRow fills it from the row identifier, and both child
        ''' relations start from it.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        ''' <summary>
        ''' IDX is the only non-string column and defaults to 0 instead of Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

#End Region

        ''' <summary>
        ''' Parameterless constructor used by Clone: it adds the columns but builds no child tables
        ''' and no relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSST06")

            AddColumns()
            InitClass()
        End Sub

        Public Sub New(parentTable As ADRSView.ADRSTable)
            MyBase.New("ADRSST06", parentTable)

            AddColumns()

            ' Child tables are constructed with Me as parent before the relations, since each
            ' CreateRelation call looks up the child's REFPKEY column by child table name; the
            ' local variables are not read afterwards.
            CreateChildTables()

            ' Links this table's PKEY to ADRSST06ST01.REFPKEY; the child row accessors below query
            ' the REFPKEY index with a row's PKEY.
            CreateRelation("ADRSST06_ADRSST06ST01", Columns.Column("PKEY"), Column("ADRSST06ST01", "REFPKEY"), True)

            CreateRelation("ADRSST06_INTBEA", Columns.Column("PKEY"), Column("INTBEA", "REFPKEY"), True)

            ' InitClass runs last in both constructors, once the columns, and here the children
            ' and relations, exist.
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone starts from the parameterless constructor and leaves the copying of contents to
        ''' the inherited InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As New ADRSST06Table

            Return InitClone(result)
        End Function

        Protected Sub AddColumns()
            Columns.Add(Me.PKEYColumn)
            Columns.Add(Me.USERDATZUIDBERColumn)
            Columns.Add(Me.USERDATAENIDBERColumn)
            Columns.Add(Me.REFPKEYColumn)
            Columns.Add(Me.REFPKEYMAINColumn)
            Columns.Add(Me.IDXColumn)
        End Sub

        ''' <summary>
        ''' Overridable so a subclass can build other child tables, but the parent-bound constructor
        ''' still looks up children named ADRSST06ST01 and INTBEA.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim st01Table As New ADRSST06ST01View.ADRSST06ST01Table(Me)
            Dim internalTable As New ADRSST06View.INTBEATable(Me)
        End Sub

        ''' <summary>
        ''' Picks a constructor by the runtime type of parentRow; Nothing gives an unfiltered view,
        ''' and a parent of any other type falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New ADRSST06View(Me)
            ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                Return New ADRSST06View(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                Return New ADRSST06View(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST06View.ADRSST06RowView Then
                Return New ADRSST06View(DirectCast(parentRow, ADRSST06View.ADRSST06RowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST06View.ADRSST06Table.ADRSST06Row Then
                Return New ADRSST06View(DirectCast(parentRow, ADRSST06View.ADRSST06Table.ADRSST06Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Every new row takes its RowIdentifier as PKEY, so a row from NewRow already has a
            ' key before any child row refers to it.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSST06Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSST06Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Marks this as a root table, in contrast to INTBEATable, which reports
                ' InternalTable.
                Return enumTableKind.root
            End Get
        End Property

#Region " Row Class "

        ''' <summary>
        ''' Each property casts _container to ADRSST06Table to reach its public column fields, so a
        ''' row works only inside that table type.
        ''' </summary>
        Public Class ADRSST06Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As ADRSST06Table)
                MyBase.New(table)
            End Sub

#Region " Properties "

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, ADRSST06Table).PKEYColumn)
                End Get
                Set
                    [Set](DirectCast(_container, ADRSST06Table).PKEYColumn, Value)
                End Set
            End Property
            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](DirectCast(_container, ADRSST06Table).USERDATZUIDBERColumn)
                End Get
                Set
                    [Set](DirectCast(_container, ADRSST06Table).USERDATZUIDBERColumn, Value)
                End Set
            End Property
            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](DirectCast(_container, ADRSST06Table).USERDATAENIDBERColumn)
                End Get
                Set
                    [Set](DirectCast(_container, ADRSST06Table).USERDATAENIDBERColumn, Value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, ADRSST06Table).REFPKEYColumn)
                End Get
                Set
                    [Set](DirectCast(_container, ADRSST06Table).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](DirectCast(_container, ADRSST06Table).REFPKEYMAINColumn)
                End Get
                Set
                    [Set](DirectCast(_container, ADRSST06Table).REFPKEYMAINColumn, Value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, ADRSST06Table).IDXColumn)
                End Get
                Set
                    [Set](DirectCast(_container, ADRSST06Table).IDXColumn, Value)
                End Set
            End Property

#End Region

#Region " Child Rows "

            ''' <summary>
            ''' Default indexed property: returns the ADRSST06ST01 row at position rowIndex among
            ''' rows whose REFPKEY equals this PKEY, chosen by position in the index result, not by
            ''' IDX; if out of range it returns Nothing unless ensureRow is True.
            ''' </summary>
            Default Public ReadOnly Property ADRSST06ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row
                Get
                    Dim result As ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row
                    Dim table As ADRSST06ST01View.ADRSST06ST01Table = DirectCast(GetSafeChildTableProperties("ADRSST06ST01"), ADRSST06ST01View.ADRSST06ST01Table)
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    If rows.Count > rowIndex Then
                        result = DirectCast(rows(rowIndex), ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row)
                    Else
                        If ensureRow Then
                            ' The loop appends rows until rowIndex exists and relies on rows being
                            ' the live index result that grows with each AddRow. Example: with 2
                            ' matching rows and rowIndex 4, it adds rows with IDX 2, 3 and 4 and
                            ' returns the last one.
                            Do
                                result = DirectCast(table.NewRow, ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row)
                                ' Each appended row gets a fresh GUID in the 32-hex-digit N format
                                ' as PKEY, replacing the RowIdentifier that InitRow put there.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                result.IDX = rows.Count
                                table.AddRow(result)
                            Loop Until rows.Count > rowIndex
                        Else
                            result = Nothing
                        End If
                    End If

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Lists the matching child rows without creating any; the result is empty when no row
            ''' references this PKEY.
            ''' </summary>
            Public ReadOnly Property ADRSST06ST01_Rows() As IEnumerable(Of ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row)
                Get
                    Dim table As ADRSST06ST01View.ADRSST06ST01Table = DirectCast(GetSafeChildTableProperties("ADRSST06ST01"), ADRSST06ST01View.ADRSST06ST01Table)
                    Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row)()
                End Get
            End Property
            ''' <summary>
            ''' Get-or-create: returns the first INTBEA row referencing this PKEY, and when none
            ''' exists adds one, so merely reading this property can add a row to the internal
            ''' table. A new row has IDX 0 and its VALUE columns start as Nothing.
            ''' </summary>
            Public ReadOnly Property INTBEA_Row() As INTBEATable.INTBEARow
                Get
                    Dim result As INTBEATable.INTBEARow
                    Dim table As INTBEATable = DirectCast(GetSafeChildTableProperties("INTBEA"), INTBEATable)
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    If rows.Count = 0 Then
                        result = DirectCast(table.NewRow, INTBEATable.INTBEARow)
                        ' The GUID replaces the PKEY that InitRow set, as in ADRSST06ST01_Row.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        table.AddRow(result)
                    Else
                        ' Extra INTBEA rows for the same PKEY beyond the first are ignored by
                        ' every accessor here.
                        result = DirectCast(rows(0), INTBEATable.INTBEARow)
                    End If

                    Return result
                End Get
            End Property

#End Region

#Region " Parent Rows "

            ''' <summary>
            ''' INTBEA exposes the internal row's VALUEDB; the setter writes both VALUEDB and VALUE,
            ''' so right after a set INTBEA_DESC returns the same string.
            ''' </summary>
            Public Property INTBEA() As String
                    Get
                        Return INTBEA_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With INTBEA_Row
                            ' When the stored VALUEDB already compares equal, nothing is written
                            ' and VALUE keeps its current content; for example, setting the same
                            ' value again keeps a VALUE that was set separately.
                            If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
            End Property
            ''' <summary>
            ''' Read-only counterpart that returns VALUE; like INTBEA it creates the internal row if
            ''' none exists yet.
            ''' </summary>
            Public ReadOnly Property INTBEA_DESC() As String
                    Get
                        Return INTBEA_Row.VALUE
                    End Get
            End Property

#End Region

        End Class

#End Region

    End Class

#End Region

#Region " Internal Tables "

    ''' <summary>
    ''' Internal table whose rows hang off ADRSST06 rows through REFPKEY; the view projects its five
    ''' value columns and ADRSST06Row uses only the first match.
    ''' </summary>
    Public Class INTBEATable
        Inherits ObroFen.Data.Specialized.ModelTable

        'Spalten müssen public readonly sein, wegen direktem Zugriff im Sinne von INTBEATable.VALUEColumn müssen public readonly sein

#Region " Columns "

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

        ''' <summary>
        ''' Parameterless constructor used by Clone; it adds the columns with no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("INTBEA")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Unlike ADRSST06Table, it builds no child tables or relations of its own.
        ''' </summary>
        Public Sub New(ByVal parentTable As ADRSST06View.ADRSST06Table)
            MyBase.New("INTBEA", parentTable)

            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As New INTBEATable

            Return InitClone(result)
        End Function

        Protected Sub AddColumns()
            Columns.Add(Me.PKEYColumn)
            Columns.Add(Me.REFPKEYColumn)
            Columns.Add(Me.IDXColumn)
            Columns.Add(Me.VALUEColumn)
            Columns.Add(Me.VALUEFICColumn)
            Columns.Add(Me.VALUEQMODEColumn)
            Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Columns.Add(Me.VALUEDBColumn)
        End Sub

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Same keying rule as the main table: PKEY starts as the row identifier, though
            ' INTBEA_Row then overwrites it with a GUID.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New INTBEARow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(INTBEARow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return enumTableKind.InternalTable
            End Get
        End Property

#Region " Row Class "

        ''' <summary>
        ''' Each property casts _container to INTBEATable, so these rows work only inside that table
        ''' type.
        ''' </summary>
        Public Class INTBEARow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As INTBEATable)
                MyBase.New(table)
            End Sub

#Region " Properties "

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, INTBEATable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, INTBEATable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, INTBEATable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, INTBEATable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, INTBEATable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, INTBEATable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, INTBEATable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, INTBEATable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, INTBEATable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, INTBEATable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, INTBEATable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, INTBEATable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, INTBEATable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, INTBEATable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, INTBEATable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, INTBEATable).VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class

#End Region

    End Class

#End Region

#Region " RowView "

    Partial Public Class ADRSST06RowView
        Inherits ModelRowView

#Region " Columns "

        ''' <summary>
        ''' The display name INTBEA_DESC matches the row property that returns VALUE, while the
        ''' property name follows the view column INTBEA_VALUE.
        ''' </summary>
        <DisplayName("INTBEA_DESC")>
        Public Property INTBEA_VALUE As String
            Get
                ' Reads through the view's column, which CreateColumns bound to
                ' INTBEATable.VALUEColumn; the other four properties follow the same pattern.
                Return [Get](DirectCast(_container, ADRSST06View).INTBEA_VALUEColumn)
            End Get
            Set
                [Set](DirectCast(_container, ADRSST06View).INTBEA_VALUEColumn, Value)
            End Set
        End Property

        <DisplayName("INTBEA_VALUEFIC")>
        Public Property INTBEA_VALUEFIC As String
            Get
                Return [Get](DirectCast(_container, ADRSST06View).INTBEA_VALUEFICColumn)
            End Get
            Set
                [Set](DirectCast(_container, ADRSST06View).INTBEA_VALUEFICColumn, Value)
            End Set
        End Property

        <DisplayName("INTBEA_VALUEQMODE")>
        Public Property INTBEA_VALUEQMODE As String
            Get
                Return [Get](DirectCast(_container, ADRSST06View).INTBEA_VALUEQMODEColumn)
            End Get
            Set
                [Set](DirectCast(_container, ADRSST06View).INTBEA_VALUEQMODEColumn, Value)
            End Set
        End Property

        <DisplayName("INTBEA_VALUEINFOCONDPARAM")>
        Public Property INTBEA_VALUEINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, ADRSST06View).INTBEA_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                [Set](DirectCast(_container, ADRSST06View).INTBEA_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as INTBEA, matching the ADRSST06Row property that reads and writes VALUEDB.
        ''' </summary>
        <DisplayName("INTBEA")>
        Public Property INTBEA_VALUEDB As String
            Get
                Return [Get](DirectCast(_container, ADRSST06View).INTBEA_VALUEDBColumn)
            End Get
            Set
                ' Unlike the INTBEA setter on ADRSST06Row, this writes VALUEDB through the view
                ' column alone, without copying it into VALUE.
                [Set](DirectCast(_container, ADRSST06View).INTBEA_VALUEDBColumn, Value)
            End Set
        End Property

#End Region

    End Class

#End Region

End Class


End Namespace
