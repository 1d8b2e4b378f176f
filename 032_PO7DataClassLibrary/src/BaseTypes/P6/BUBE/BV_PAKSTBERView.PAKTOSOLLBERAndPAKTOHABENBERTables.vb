' Gives each BV_PAKSTBERRow string accessors whose values live in child-table rows linked back to
' it through REFPKEY, and declares child tables that hold such values. Each shown *_Row getter
' looks up the child row whose REFPKEY equals this row's PKEY and, when none exists, creates and
' adds one, so even reading a value can add a row to a child table. Each plain accessor reads
' VALUEDB on that child row, its setter writes the same text into VALUEDB and VALUE, and the
' matching *_DESC accessor reads VALUE. PAKTOSOLLBERTable and PAKTOHABENBERTable share one
' eight-column layout, and PABUBRUTTOBERTable repeats that column list with a parameterless
' constructor.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.BUBE
Partial Public Class BV_PAKSTBERView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class BV_PAKSTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class BV_PAKSTBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Reads VALUEDB of the row returned by PAUSTKENSHBER_Row; the setter goes through the
            ''' same row, so getter and setter always work on one linked child row.
            ''' </summary>
            Public Property PAUSTKENSH As String
                Get
                    Return PAUSTKENSHBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With PAUSTKENSHBER_Row
                        ' The write happens only when Compare.String reports the stored VALUEDB
                        ' and the new value as different, so assigning the current value leaves
                        ' both columns untouched; when it does write, VALUE is overwritten with
                        ' the same raw text, replacing whatever description it held.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE rather than VALUEDB; right after a set through PAUSTKENSH both hold
            ''' the same text, so they differ only once VALUE is written some other way.
            ''' </summary>
            Public ReadOnly Property PAUSTKENSH_DESC As String
                Get
                    Return PAUSTKENSHBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Finds or creates the PAUSTKTONRBER child row belonging to this row. For example,
            ''' with PKEY "A" and no child row whose REFPKEY is "A", the lookup returns zero rows,
            ''' so a new row keyed by a fresh GUID with REFPKEY "A" is added and returned; a later
            ''' call finds that row at index 0 and returns it without adding another.
            ''' </summary>
            Public ReadOnly Property PAUSTKTONRBER_Row As PAUSTKTONRBERTable.PAUSTKTONRBERRow
                Get
                    Dim table As PAUSTKTONRBERTable = GetSafeChildTableProperties("PAUSTKTONRBER")
                    ' Uses the child table's index on REFPKEY to collect the rows pointing at this
                    ' row's PKEY; if several match, only the first one is ever used.
                    Dim condition As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    Dim row As PAUSTKTONRBERTable.PAUSTKTONRBERRow
                    If condition.Count <> 0 Then
                        row = condition(0)
                    Else
                        ' NewRow returns the base row type; assigning it to the typed variable
                        ' relies on the table creating PAUSTKTONRBERRow instances.
                        row = table.NewRow
                        ' Gives the new child row its own key, a fresh GUID formatted with "N" as
                        ' 32 hex digits without hyphens.
                        row.PKEY = Guid.NewGuid.ToString("N")
                        ' REFPKEY is the column the lookup above matches on, so setting it to this
                        ' row's PKEY is what ties the new child row to this row.
                        row.REFPKEY = PKEY
                        ' Adds the new row to the child table, so merely reading the property
                        ' changes the table's contents even when no value is ever set.
                        table.AddRow(row)
                    End If
                    ' Assigning to the property's own name inside its getter sets the value the
                    ' getter returns; it calls no setter, which this read-only property does not
                    ' have.
                    PAUSTKTONRBER_Row = row
                End Get
            End Property
            ''' <summary>
            ''' Both the getter and the setter go through PAUSTKTONRBER_Row, so each access repeats
            ''' the index lookup and the first one adds the child row when none is linked yet.
            ''' </summary>
            Public Property PAUSTKTONR As String
                Get
                    Return PAUSTKTONRBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With PAUSTKTONRBER_Row
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE of the same child row, and like PAUSTKTONR it can create that row on
            ''' first access.
            ''' </summary>
            Public ReadOnly Property PAUSTKTONR_DESC As String
                Get
                    Return PAUSTKTONRBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same find-or-create steps as PAUSTKTONRBER_Row, applied to the PAKSTSOLLBER child
            ''' table: the first row whose REFPKEY equals PKEY is returned, otherwise a new
            ''' GUID-keyed row linked by REFPKEY is added and returned.
            ''' </summary>
            Public ReadOnly Property PAKSTSOLLBER_Row As PAKSTSOLLBERTable.PAKSTSOLLBERRow
                Get
                    Dim table As PAKSTSOLLBERTable = GetSafeChildTableProperties("PAKSTSOLLBER")
                    Dim condition As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    Dim row As PAKSTSOLLBERTable.PAKSTSOLLBERRow
                    If condition.Count <> 0 Then
                        row = condition(0)
                    Else
                        row = table.NewRow
                        row.PKEY = Guid.NewGuid.ToString("N")
                        row.REFPKEY = PKEY
                        table.AddRow(row)
                    End If
                    PAKSTSOLLBER_Row = row
                End Get
            End Property
            ''' <summary>
            ''' Setting PAKSTSOLL to the text VALUEDB already holds writes nothing; a different text
            ''' is written to both VALUEDB and VALUE of the PAKSTSOLLBER child row.
            ''' </summary>
            Public Property PAKSTSOLL As String
                Get
                    Return PAKSTSOLLBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With PAKSTSOLLBER_Row
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Goes through PAKSTSOLLBER_Row as well, so reading only the description can still add
            ''' the child row.
            ''' </summary>
            Public ReadOnly Property PAKSTSOLL_DESC As String
                Get
                    Return PAKSTSOLLBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Finds or creates the PAKSTHABENBER child row for this row's PKEY; because the lookup
            ''' runs on every call, the row added by the first call is the one later calls return.
            ''' </summary>
            Public ReadOnly Property PAKSTHABENBER_Row As PAKSTHABENBERTable.PAKSTHABENBERRow
                Get
                    Dim table As PAKSTHABENBERTable = GetSafeChildTableProperties("PAKSTHABENBER")
                    Dim condition As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    Dim row As PAKSTHABENBERTable.PAKSTHABENBERRow
                    If condition.Count <> 0 Then
                        row = condition(0)
                    Else
                        row = table.NewRow
                        row.PKEY = Guid.NewGuid.ToString("N")
                        row.REFPKEY = PKEY
                        table.AddRow(row)
                    End If
                    PAKSTHABENBER_Row = row
                End Get
            End Property
            ''' <summary>
            ''' Works on the PAKSTHABENBER child row: the getter returns VALUEDB, the setter changes
            ''' VALUEDB and VALUE together only when the new text differs.
            ''' </summary>
            Public Property PAKSTHABEN As String
                Get
                    Return PAKSTHABENBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With PAKSTHABENBER_Row
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property PAKSTHABEN_DESC As String
                Get
                    Return PAKSTHABENBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Finds or creates the PABUNETTOBER child row; a new row gets a fresh GUID key and
            ''' REFPKEY set to this row's PKEY before it is added.
            ''' </summary>
            Public ReadOnly Property PABUNETTOBER_Row As PABUNETTOBERTable.PABUNETTOBERRow
                Get
                    Dim table As PABUNETTOBERTable = GetSafeChildTableProperties("PABUNETTOBER")
                    Dim condition As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    Dim row As PABUNETTOBERTable.PABUNETTOBERRow
                    If condition.Count <> 0 Then
                        row = condition(0)
                    Else
                        row = table.NewRow
                        row.PKEY = Guid.NewGuid.ToString("N")
                        row.REFPKEY = PKEY
                        table.AddRow(row)
                    End If
                    PABUNETTOBER_Row = row
                End Get
            End Property
            ''' <summary>
            ''' Same VALUEDB read and change-only write into VALUEDB and VALUE, on the PABUNETTOBER
            ''' child row.
            ''' </summary>
            Public Property PABUNETTO As String
                Get
                    Return PABUNETTOBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With PABUNETTOBER_Row
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE of the PABUNETTOBER child row, which PABUNETTO's setter keeps equal to
            ''' VALUEDB.
            ''' </summary>
            Public ReadOnly Property PABUNETTO_DESC As String
                Get
                    Return PABUNETTOBER_Row.VALUE
                End Get
            End Property
        End Class

    End Class

    ''' <summary>
    ''' Child table named "PAKTOSOLLBER" whose rows carry a REFPKEY to a parent row plus several
    ''' string value columns; the public constructor receives a BV_PAKSTBERTable as parent and
    ''' TableKind reports it as a child table.
    ''' </summary>
    Public Class PAKTOSOLLBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "ADD COLUMNS"
        ''' <summary>
        ''' Marked as the primary key; InitRow fills it from the row's RowIdentifier when a row is
        ''' made through NewRow. String columns here default to Nothing.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' The only non-string column; a row that never sets IDX reads 0.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parameterless constructor used by Clone; it builds the table without a parent table.
        ''' Both constructors add the columns before calling InitClass.
        ''' </summary>
        Protected Sub New()
            MyBase.New("PAKTOSOLLBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Used when the table is built under a BV_PAKSTBERTable parent; it passes the same table
        ''' name as the parameterless constructor.
        ''' </summary>
        Public Sub New(parentTable As BV_PAKSTBERTable)
            MyBase.New("PAKTOSOLLBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a new parentless instance through the protected constructor and hands it to
        ''' InitClone, whose result is returned as a ModelTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PAKTOSOLLBERTable())
        End Function

        ''' <summary>
        ''' Registers the column fields in a fixed order; each table instance owns its own column
        ''' objects, and the row properties reach them through their owning table.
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
        ''' Sets the primary-key column of a freshly built row to its RowIdentifier, so every row
        ''' from NewRow has a key before the caller sees it; the caller can still overwrite PKEY
        ''' afterwards.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Creates a row bound to this table and passes it through InitRow, so the returned row
        ''' already carries its key.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New PAKTOSOLLBERRow(Me))
        End Function
        ''' <summary>
        ''' Reports PAKTOSOLLBERRow as the row type, matching what NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PAKTOSOLLBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Reports this table as a child table; parentless instances made by Clone report the same.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.childTable
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Typed row whose properties read and write cells through the column fields of its owning
        ''' PAKTOSOLLBERTable.
        ''' </summary>
        Public Class PAKTOSOLLBERRow
            Inherits ObroFen.Data.ModelRow

#Region "Properties"
            Public Sub New(table As PAKTOSOLLBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each accessor casts _container to PAKTOSOLLBERTable to reach the column instance;
            ''' DirectCast throws InvalidCastException if the row is held by a container of another
            ''' type.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOSOLLBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOSOLLBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Verweis auf 1. Ebene
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOSOLLBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOSOLLBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Sortierung
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, PAKTOSOLLBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, PAKTOSOLLBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOSOLLBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOSOLLBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOSOLLBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOSOLLBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOSOLLBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOSOLLBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOSOLLBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOSOLLBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Separate column from VALUE; writing one of them does not change the other.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOSOLLBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOSOLLBERTable).VALUEDBColumn, value)
                End Set
            End Property
#End Region
        End Class

    End Class

    ''' <summary>
    ''' Same layout and behavior as PAKTOSOLLBERTable under the table name "PAKTOHABENBER", with
    ''' PAKTOHABENBERRow as its row type.
    ''' </summary>
    Public Class PAKTOHABENBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "ADD COLUMNS"
        ''' <summary>
        ''' Primary key column, filled from RowIdentifier by InitRow; IDX below is the only column
        ''' with a non-Nothing default, 0.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parameterless constructor used by Clone, creating the table without a parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("PAKTOHABENBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the table under a BV_PAKSTBERTable parent, adding columns before InitClass as the
        ''' other constructor does.
        ''' </summary>
        Public Sub New(parentTable As BV_PAKSTBERTable)
            MyBase.New("PAKTOHABENBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones into a fresh parentless PAKTOHABENBERTable, so the result keeps this class's
        ''' columns and row type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PAKTOHABENBERTable())
        End Function

        ''' <summary>
        ''' Same column order as PAKTOSOLLBERTable, so both tables list their columns identically.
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
        ''' Gives each new row its RowIdentifier as primary key before NewRow returns it.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Creates a PAKTOHABENBERRow bound to this table, matching the type RowType reports.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New PAKTOHABENBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PAKTOHABENBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.childTable
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Typed row whose properties reach their cells through the column fields of the owning
        ''' PAKTOHABENBERTable.
        ''' </summary>
        Public Class PAKTOHABENBERRow
            Inherits ObroFen.Data.ModelRow

#Region "Properties"
            Public Sub New(table As PAKTOHABENBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' The cast to PAKTOHABENBERTable throws if the row's container is of another type, as
            ''' in every accessor of this row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOHABENBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOHABENBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Verweis auf 1. Ebene
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOHABENBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOHABENBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Sortierung
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, PAKTOHABENBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, PAKTOHABENBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOHABENBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOHABENBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOHABENBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOHABENBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOHABENBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOHABENBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOHABENBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOHABENBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Separate column from VALUE; each property writes only its own cell.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PAKTOHABENBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, PAKTOHABENBERTable).VALUEDBColumn, value)
                End Set
            End Property
#End Region
        End Class

    End Class

    Partial Public Class PABUBRUTTOBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "ADD COLUMNS"
        ''' <summary>
        ''' Repeats the eight column fields of the two tables above, with PKEY as primary key and
        ''' IDX defaulting to 0.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parameterless constructor naming the table "PABUBRUTTOBER"; it passes no parent table
        ''' and, like the others, adds the columns before calling InitClass.
        ''' </summary>
        Protected Sub New()
            MyBase.New("PABUBRUTTOBER")
            AddColumns()
            InitClass()
        End Sub
#End Region

    End Class

End Class
End Namespace
