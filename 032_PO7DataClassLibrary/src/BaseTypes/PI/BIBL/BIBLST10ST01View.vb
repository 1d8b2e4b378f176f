' Presents a child table of records, each holding a legal value as string, number and date, as one
' flat, bindable view joined with a lookup row that holds the record's LEGALID code and
' description. BIBLST10ST01Table owns the record columns. When it is built under a BIBLST10 parent
' table, it creates a LEGALIDTable child and links the record's PKEY to the child's REFPKEY.
' CreateColumns pulls columns from both tables by name into a single column set. NewRow wraps each
' underlying record row in a BIBLST10ST01RowView whose properties read and write through those
' view columns. On the record row itself, LEGALID_Row finds or creates the matching lookup row, so
' the LEGALID and LEGALID_DESC accessors always have a row to work on.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PatConstants
Imports ObroFen.Interfaces
Imports ObroFen.Common


Namespace BaseTypes.PI.BIBL

    Partial Public Class BIBLST10ST01View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
        ''' <summary>
        ''' Each view column wraps one column of the underlying tables; the three BIBLST10ST01_
        ''' fields map to the record table and stay Nothing until CreateColumns runs.
        ''' </summary>
        Protected _BIBLST10ST01_LEGALVALSTRColumn As ModelColumn(Of String, String)
        Protected _BIBLST10ST01_LEGALVALNUMColumn As ModelColumn(Of Long, Long)
        Protected _BIBLST10ST01_LEGALVALDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
        ''' <summary>
        ''' The LEGALID_ fields map to the lookup table's columns, so each view row exposes the
        ''' joined lookup values next to the record's own values.
        ''' </summary>
        Protected _LEGALID_VALUEColumn As ModelColumn(Of String, String)
        Protected _LEGALID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LEGALID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LEGALID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LEGALID_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

        ''' <summary>
        ''' Builds a view over a record table with no parent row to filter by; CreateView uses this
        ''' constructor when it is handed no parent row.
        ''' </summary>
        Public Sub New(mt As BIBLST10ST01Table)
            MyBase.New("BIBLST10_BIBLST10ST01", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors differ only in the parent's type; each passes the same
        ''' view name plus the row and relation to the base class, and CreateView picks among them
        ''' by the parent's runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLST10View.BIBLST10RowView, relation As ModelRelation)
            MyBase.New("BIBLST10_BIBLST10ST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST10View.BIBLST10Table.BIBLST10Row, relation As ModelRelation)
            MyBase.New("BIBLST10_BIBLST10ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A record row view can itself act as the parent, so a view over records can be opened
        ''' beneath another record.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLST10ST01View.BIBLST10ST01RowView, relation As ModelRelation)
            MyBase.New("BIBLST10_BIBLST10ST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row, relation As ModelRelation)
            MyBase.New("BIBLST10_BIBLST10ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks both source tables up by name in _tables and casts them, so a table of another
        ''' type fails here with an InvalidCastException before any column is built; the order of
        ''' the Columns.Add calls below sets the order of the view's column collection.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim tbl = CType(_tables.Value("BIBLST10ST01"), BIBLST10ST01Table)
            Dim tbl_LEGALID = CType(_tables.Value("LEGALID"), LEGALIDTable)

            ' Record-table columns come first, in the same order as their fields: string, number,
            ' date.
            _BIBLST10ST01_LEGALVALSTRColumn = New ModelColumn(Of String, String)("BIBLST10ST01_LEGALVALSTR", tbl.LEGALVALSTRColumn)
            Columns.Add(_BIBLST10ST01_LEGALVALSTRColumn)
            _BIBLST10ST01_LEGALVALNUMColumn = New ModelColumn(Of Long, Long)("BIBLST10ST01_LEGALVALNUM", tbl.LEGALVALNUMColumn)
            Columns.Add(_BIBLST10ST01_LEGALVALNUMColumn)
            ' The field is declared with System.DateTime and built with Date; in Visual Basic
            ' these are the same type.
            _BIBLST10ST01_LEGALVALDATColumn = New ModelColumn(Of Date, Date)("BIBLST10ST01_LEGALVALDAT", tbl.LEGALVALDATColumn)
            Columns.Add(_BIBLST10ST01_LEGALVALDATColumn)
            ' The five lookup columns follow; PKEY, REFPKEY and IDX of either table are not
            ' exposed by the view.
            _LEGALID_VALUEColumn = New ModelColumn(Of String, String)("LEGALID_VALUE", tbl_LEGALID.VALUEColumn)
            Columns.Add(_LEGALID_VALUEColumn)
            _LEGALID_VALUEFICColumn = New ModelColumn(Of String, String)("LEGALID_VALUEFIC", tbl_LEGALID.VALUEFICColumn)
            Columns.Add(_LEGALID_VALUEFICColumn)
            _LEGALID_VALUEQMODEColumn = New ModelColumn(Of String, String)("LEGALID_VALUEQMODE", tbl_LEGALID.VALUEQMODEColumn)
            Columns.Add(_LEGALID_VALUEQMODEColumn)
            _LEGALID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LEGALID_VALUEINFOCONDPARAM", tbl_LEGALID.VALUEINFOCONDPARAMColumn)
            Columns.Add(_LEGALID_VALUEINFOCONDPARAMColumn)
            _LEGALID_VALUEDBColumn = New ModelColumn(Of String, String)("LEGALID_VALUEDB", tbl_LEGALID.VALUEDBColumn)
            Columns.Add(_LEGALID_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' These read-only accessors hand out the columns built by CreateColumns, so callers and
        ''' the RowView properties get Nothing if they read them before that method has run.
        ''' </summary>
        Public ReadOnly Property BIBLST10ST01_LEGALVALSTRColumn As ModelColumn(Of String, String)
            Get
                Return _BIBLST10ST01_LEGALVALSTRColumn
            End Get
        End Property

        Public ReadOnly Property BIBLST10ST01_LEGALVALNUMColumn As ModelColumn(Of Long, Long)
            Get
                Return _BIBLST10ST01_LEGALVALNUMColumn
            End Get
        End Property

        Public ReadOnly Property BIBLST10ST01_LEGALVALDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return _BIBLST10ST01_LEGALVALDATColumn
            End Get
        End Property

        Public ReadOnly Property LEGALID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _LEGALID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property LEGALID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _LEGALID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property LEGALID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _LEGALID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property LEGALID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _LEGALID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property LEGALID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _LEGALID_VALUEDBColumn
            End Get
        End Property

#Region "Sub Classes"

        ''' <summary>
        ''' Wraps an underlying row for this view; the DirectCast throws InvalidCastException unless
        ''' the row is a BIBLST10ST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BIBLST10ST01RowView(Me, DirectCast(innerRow, BIBLST10ST01Table.BIBLST10ST01Row))
        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow produces, so the two must be changed together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BIBLST10ST01RowView)
            End Get
        End Property


        ''' <summary>
        ''' Holds the record rows beneath a BIBLST10 row and owns a LEGALID child table, which the
        ''' public constructor creates and links.
        ''' </summary>
        Public Class BIBLST10ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' PKEY is the only column flagged as primary key; InitRow fills it from each new row's
            ''' RowIdentifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' The value-type columns default to 0; LEGALVALDAT's default of Nothing is Date's
            ''' default value, midnight on 1 January of year 1, not a null.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly LEGALVALSTRColumn As New ModelColumn(Of String)("LEGALVALSTR", Nothing)
            Public ReadOnly LEGALVALNUMColumn As New ModelColumn(Of Long)("LEGALVALNUM", 0)
            Public ReadOnly LEGALVALDATColumn As New ModelColumn(Of Date)("LEGALVALDAT", Nothing)

#End Region

            ''' <summary>
            ''' Used by Clone; unlike the public constructor, it adds only the columns and calls
            ''' InitClass, creating neither the LEGALID child table nor the relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BIBLST10ST01")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Order matters here: the columns must exist before the relation can name PKEY, and
            ''' CreateChildTables must run before CreateRelation looks up the LEGALID table's
            ''' REFPKEY column by table name.
            ''' </summary>
            Public Sub New(parentTable As BIBLST10View.BIBLST10Table)
                MyBase.New("BIBLST10ST01", parentTable)

                AddColumns()
                CreateChildTables()
                ' Links each record's PKEY to the lookup rows whose REFPKEY holds the same value,
                ' which is the same key pair that LEGALID_Row searches and fills.
                CreateRelation("BIBLST10ST01_LEGALID", Columns.Column("PKEY"), Column("LEGALID", "REFPKEY"), True)
                InitClass()

            End Sub

            ''' <summary>
            ''' Builds the copy on the parameterless constructor and leaves the rest to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New BIBLST10ST01Table)

            End Function

            ''' <summary>
            ''' Column order here sets the order of the table's column collection; a new column
            ''' needs a field, an entry here and a typed property on BIBLST10ST01Row.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(LEGALVALSTRColumn)
                Columns.Add(LEGALVALNUMColumn)
                Columns.Add(LEGALVALDATColumn)

            End Sub

            ''' <summary>
            ''' The new LEGALIDTable receives this table as its parent in its constructor, and the
            ''' local variable is not used again. The public constructor calls this method before
            ''' CreateRelation, so an override must still provide a table named LEGALID.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim tbl = New LEGALIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses a constructor by checking the parent row's runtime type against the four
            ''' accepted types in turn. A parent of any other type goes to the base implementation,
            ''' and Nothing yields an unfiltered view over this table. For example, a
            ''' BIBLST10RowView parent matches the second check and yields a view tied to that row
            ''' and parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then Return New BIBLST10ST01View(Me)
                If TypeOf parentRow Is BIBLST10View.BIBLST10RowView Then Return New BIBLST10ST01View(DirectCast(parentRow, BIBLST10View.BIBLST10RowView), parentRelation)
                If TypeOf parentRow Is BIBLST10View.BIBLST10Table.BIBLST10Row Then Return New BIBLST10ST01View(DirectCast(parentRow, BIBLST10View.BIBLST10Table.BIBLST10Row), parentRelation)
                If TypeOf parentRow Is BIBLST10ST01View.BIBLST10ST01RowView Then Return New BIBLST10ST01View(DirectCast(parentRow, BIBLST10ST01View.BIBLST10ST01RowView), parentRelation)
                If TypeOf parentRow Is BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row Then Return New BIBLST10ST01View(DirectCast(parentRow, BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Seeds the primary key with the row's RowIdentifier, so a fresh row is keyed before
            ''' any caller sets PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Only creates and keys the row; LEGALID_Row shows the pattern of calling AddRow
            ''' afterwards to put such a row into its table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BIBLST10ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BIBLST10ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports the multi-reference child kind, while LEGALIDTable reports the
            ''' single-reference kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.ptMultiRefChild
                End Get
            End Property

            ''' <summary>
            ''' Typed row over a record; each property casts _container to the owning table to reach
            ''' its column field, so the row must belong to a BIBLST10ST01Table.
            ''' </summary>
            Public Class BIBLST10ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As BIBLST10ST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is also the key LEGALID_Row searches for and copies into the lookup row's
                ''' REFPKEY, so after PKEY changes, later lookups no longer find the old lookup row
                ''' and create a new one.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST10ST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BIBLST10ST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST10ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BIBLST10ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST10ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BIBLST10ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST10ST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BIBLST10ST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST10ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BIBLST10ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, BIBLST10ST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, BIBLST10ST01Table).IDXColumn, value)
                    End Set
                End Property

                Public Property LEGALVALSTR As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST10ST01Table).LEGALVALSTRColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BIBLST10ST01Table).LEGALVALSTRColumn, value)
                    End Set
                End Property

                Public Property LEGALVALNUM As Long
                    Get
                        Return [Get](DirectCast(_container, BIBLST10ST01Table).LEGALVALNUMColumn)
                    End Get
                    Set(ByVal value As Long)
                        [Set](DirectCast(_container, BIBLST10ST01Table).LEGALVALNUMColumn, value)
                    End Set
                End Property

                Public Property LEGALVALDAT As Date
                    Get
                        Return [Get](DirectCast(_container, BIBLST10ST01Table).LEGALVALDATColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](DirectCast(_container, BIBLST10ST01Table).LEGALVALDATColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get-or-create, so reading this property can add a row to the LEGALID table. It
                ''' uses the REFPKEY index to find lookup rows whose REFPKEY equals this record's
                ''' PKEY and returns the first. If there are none, it creates one with a fresh key
                ''' and this record's PKEY as REFPKEY and adds it.
                ''' </summary>
                Public ReadOnly Property LEGALID_Row As LEGALIDTable.LEGALIDRow
                    Get
                        ' The cast expects the child table found under the name LEGALID to be a
                        ' LEGALIDTable and throws InvalidCastException otherwise.
                        Dim mySubTable = DirectCast(GetSafeChildTableProperties("LEGALID"), LEGALIDTable)
                        Dim myResult = mySubTable.IndexContainer.GetIndex(mySubTable.REFPKEYColumn).Rows(PKEY)
                        ' Count is used as a condition, so any non-zero count returns the first
                        ' match; with two matching rows, only myResult(0) is returned and the
                        ' other is ignored.
                        If myResult.Count Then
                            Return DirectCast(myResult(0), LEGALIDTable.LEGALIDRow)
                        End If
                        Dim myNewRow = DirectCast(mySubTable.NewRow, LEGALIDTable.LEGALIDRow)
                        ' Format N writes the GUID as 32 hex digits without hyphens, replacing the
                        ' RowIdentifier key that InitRow set.
                        myNewRow.PKEY = Guid.NewGuid.ToString("N")
                        ' REFPKEY carries this record's PKEY, the same pairing that the table
                        ' constructor's relation uses.
                        myNewRow.REFPKEY = PKEY
                        mySubTable.AddRow(myNewRow)
                        Return myNewRow
                    End Get
                End Property

                ''' <summary>
                ''' LEGALID reads and writes the lookup row's VALUEDB; both directions go through
                ''' LEGALID_Row, so even a read on a record without a lookup row creates one.
                ''' </summary>
                Public Property LEGALID As String
                    Get
                        Return LEGALID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With LEGALID_Row
                            ' Writes only when CommonFunctions.Compare.String reports a
                            ' difference, so assigning the current value leaves both fields
                            ' untouched. When it does write, VALUE gets the same string as VALUEDB
                            ' and loses any description it held. For example, with VALUEDB "A" and
                            ' VALUE "Alpha", assigning "B" leaves both at "B".
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Shows the lookup row's VALUE, which after a LEGALID assignment is the same
                ''' string as LEGALID until something else sets VALUE.
                ''' </summary>
                Public ReadOnly Property LEGALID_DESC As String
                    Get
                        Return LEGALID_Row.VALUE
                    End Get

                End Property

            End Class

        End Class


#End Region

        ''' <summary>
        ''' Lookup table whose rows are tied to records through REFPKEY; LEGALID_Row adds a row here
        ''' when a record has none, and this table creates no child tables of its own.
        ''' </summary>
        Public Class LEGALIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ''' <summary>
            ''' REFPKEY carries the owning record's PKEY and is the column LEGALID_Row searches by
            ''' index.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' The LEGALID setter on the record row writes the same string to VALUE and VALUEDB;
            ''' LEGALID_DESC reads VALUE, and LEGALID reads VALUEDB.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

            ''' <summary>
            ''' Parameterless constructor used by Clone; the public one differs only in passing the
            ''' parent table to the base class.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LEGALID")

                AddColumns()
                InitClass()

            End Sub

            Public Sub New(parentTable As BIBLST10ST01View.BIBLST10ST01Table)
                MyBase.New("LEGALID", parentTable)

                AddColumns()
                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' Builds the copy on the parameterless constructor, so the copy is created without
                ' a parent table; InitClone does the rest.
                Return InitClone(New LEGALIDTable)

            End Function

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
            ''' Same keying as the record table: a new lookup row starts with its RowIdentifier as
            ''' PKEY, which LEGALID_Row then replaces with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New LEGALIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LEGALIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports the single-reference kind; LEGALID_Row reads only the first matching row per
            ''' record.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.ptSingleRefChild
                End Get
            End Property

            ''' <summary>
            ''' Typed lookup row; each property reaches its column by casting _container to
            ''' LEGALIDTable.
            ''' </summary>
            Public Class LEGALIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As LEGALIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, LEGALIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, LEGALIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, LEGALIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, LEGALIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, LEGALIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, LEGALIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, LEGALIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, LEGALIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, LEGALIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, LEGALIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, LEGALIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, LEGALIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, LEGALIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, LEGALIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB backs BIBLST10ST01Row.LEGALID and the view's LEGALID_VALUEDB column.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, LEGALIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, LEGALIDTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class


        ''' <summary>
        ''' Row wrapper that bound code sees for each record; its properties go through the view
        ''' columns that CreateColumns mapped onto the record and lookup tables.
        ''' </summary>
        Public Class BIBLST10ST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName drops the table prefix, so grids and property editors that read
            ''' System.ComponentModel attributes show the bare column name.
            ''' </summary>
            <DisplayName("LEGALVALSTR")>
            Public Property BIBLST10ST01_LEGALVALSTR As String
                Get
                    Return [Get](DirectCast(_container, BIBLST10ST01View).BIBLST10ST01_LEGALVALSTRColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BIBLST10ST01View).BIBLST10ST01_LEGALVALSTRColumn, value)
                End Set
            End Property

            <DisplayName("LEGALVALNUM")>
            Public Property BIBLST10ST01_LEGALVALNUM As Long
                Get
                    Return [Get](DirectCast(_container, BIBLST10ST01View).BIBLST10ST01_LEGALVALNUMColumn)
                End Get
                Set(value As Long)
                    [Set](DirectCast(_container, BIBLST10ST01View).BIBLST10ST01_LEGALVALNUMColumn, value)
                End Set
            End Property

            <DisplayName("LEGALVALDAT")>
            Public Property BIBLST10ST01_LEGALVALDAT As Date
                Get
                    Return [Get](DirectCast(_container, BIBLST10ST01View).BIBLST10ST01_LEGALVALDATColumn)
                End Get
                Set(value As Date)
                    [Set](DirectCast(_container, BIBLST10ST01View).BIBLST10ST01_LEGALVALDATColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display names mirror the record row's own properties: LEGALID_VALUE shows as
            ''' LEGALID_DESC and LEGALID_VALUEDB shows as LEGALID, matching
            ''' BIBLST10ST01Row.LEGALID_DESC (VALUE) and LEGALID (VALUEDB).
            ''' </summary>
            <DisplayName("LEGALID_DESC")>
            Public Property LEGALID_VALUE As String
                Get
                    Return [Get](DirectCast(_container, BIBLST10ST01View).LEGALID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BIBLST10ST01View).LEGALID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their column names as display
            ''' names.
            ''' </summary>
            <DisplayName("LEGALID_VALUEFIC")>
            Public Property LEGALID_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, BIBLST10ST01View).LEGALID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BIBLST10ST01View).LEGALID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("LEGALID_VALUEQMODE")>
            Public Property LEGALID_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, BIBLST10ST01View).LEGALID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BIBLST10ST01View).LEGALID_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("LEGALID_VALUEINFOCONDPARAM")>
            Public Property LEGALID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, BIBLST10ST01View).LEGALID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BIBLST10ST01View).LEGALID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This setter passes the value to the view column mapped to VALUEDB rather than to
            ''' BIBLST10ST01Row.LEGALID, so the copy into VALUE done there is not part of this path.
            ''' </summary>
            <DisplayName("LEGALID")>
            Public Property LEGALID_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, BIBLST10ST01View).LEGALID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, BIBLST10ST01View).LEGALID_VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

End Namespace
