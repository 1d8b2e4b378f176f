' Defines the ADRSST08 table, nested in ADRSST08View, with rows keyed by PKEY and four lookup
' child tables: INTBEAABANRED, ANSPFREMD, BEABANRED and BEABABRED. Relations run from its PKEY to
' each child's REFPKEY. The parent-aware constructor adds its own columns, then creates the child
' tables, then the relations, and calls InitClass last. For each lookup, an ADRSST08Row offers
' three things: a _Row accessor, a value property backed by the child's VALUEDB, and a _DESC
' property backed by its VALUE. The _Row accessor finds the child row whose REFPKEY equals the
' row's PKEY, or creates one. CreateView picks the ADRSST08View constructor that matches the
' runtime type of the parent row.
Namespace BaseTypes.PO.ADRS
Partial Public Class ADRSST08View
    Inherits ObroFen.Data.Specialized.ModelView
    Public Class ADRSST08Table
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Parameterless form used by Clone. It adds the six columns but creates no child tables
        ''' and no relations, and it passes no parent table to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSST08")
            ' In VB the column fields are initialized right after MyBase.New returns, so
            ' AddColumns already sees the column objects here.
            AddColumns()
            Me.InitClass()
        End Sub
        ''' <summary>
        ''' Builds the table as a child of an ADRSTable, and the order of the steps below matters.
        ''' </summary>
        Public Sub New(parentTable As ADRSView.ADRSTable)
            MyBase.New("ADRSST08", parentTable)
            AddColumns()
            CreateChildTables()    'danach die ChildTabellen erzeugen
            ' The relations must come after CreateChildTables, because Me.Column finds each
            ' child's REFPKEY column by the child table's name. Each relation pairs this table's
            ' PKEY with the child's REFPKEY, the same pair the row's lookup accessors search on.
            Me.CreateRelation("ADRSST08_INTBEAABANRED", Me.Columns.Column("PKEY"), Me.Column("INTBEAABANRED", "REFPKEY"), True)
            Me.CreateRelation("ADRSST08_ANSPFREMD", Me.Columns.Column("PKEY"), Me.Column("ANSPFREMD", "REFPKEY"), True)
            Me.CreateRelation("ADRSST08_BEABANRED", Me.Columns.Column("PKEY"), Me.Column("BEABANRED", "REFPKEY"), True)
            Me.CreateRelation("ADRSST08_BEABABRED", Me.Columns.Column("PKEY"), Me.Column("BEABABRED", "REFPKEY"), True)

            ' InitClass runs last in both constructors, once the columns (and here the children
            ' and relations) are in place.
            Me.InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The new instance comes from the parameterless constructor, so when InitClone
            ' receives it, it has the six columns but no child tables or relations of its own.
            Return InitClone(New ADRSST08Table())
        End Function
#Region "Columns"
        ''' <summary>
        ''' The columns are added in declaration order. PKEY is the only column flagged IsPKey. IDX
        ''' is the only Integer column and defaults to 0, while the String columns default to
        ''' Nothing.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(USERDATZUIDBERColumn)
            Me.Columns.Add(USERDATAENIDBERColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(REFPKEYMAINColumn)
            Me.Columns.Add(IDXColumn)
        End Sub
        ''' <summary>
        ''' Gets the <see cref="PKEYColumn"/> of the <see cref="ADRSST08Table"/> .
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Gets the <see cref="USERDATZUIDBERColumn"/> of the <see cref="ADRSST08Table"/> .
        ''' </summary>
        Public ReadOnly USERDATZUIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        ''' <summary>
        ''' Gets the <see cref="USERDATAENIDBERColumn"/> of the <see cref="ADRSST08Table"/> .
        ''' </summary>
        Public ReadOnly USERDATAENIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        ''' <summary>
        ''' Gets the <see cref="REFPKEYColumn"/> of the <see cref="ADRSST08Table"/> .
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' Gets the <see cref="REFPKEYMAINColumn"/> of the <see cref="ADRSST08Table"/> .
        ''' </summary>
        Public ReadOnly REFPKEYMAINColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        ''' <summary>
        ''' Gets the <see cref="IDXColumn"/> of the <see cref="ADRSST08Table"/> .
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
#End Region
        ''' <summary>
        ''' Each child constructor receives Me as its parent. Later code reaches these tables only
        ''' by name: Me.Column in the constructor and GetSafeChildTableProperties in the row. So
        ''' these four names must agree with the names the child tables pass to their base
        ''' constructors. An override that creates a different set still leaves the constructor
        ''' relating all four names.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim ct As ObroFen.Data.Specialized.ModelTable
            ct = New INTBEAABANREDTable(Me) 'INTBEAABANRED
            ct = New ANSPFREMDTable(Me) 'ANSPFREMD
            ct = New BEABANREDTable(Me) 'BEABANRED
            ct = New BEABABREDTable(Me) 'BEABABRED

        End Sub

        ''' <summary>
        ''' Returns a view over this table. With no parent row it is a top-level ADRSST08View.
        ''' Otherwise the constructor is chosen by the parent row's runtime type, tested in the
        ''' order ADRSRowView, ADRSRow, ADRSST08RowView, ADRSST08Row. Any other parent row type
        ''' falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                ' With no parent row, parentRelation is not used.
                Return New ADRSST08View(Me)
            ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                Return New ADRSST08View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                Return New ADRSST08View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST08RowView Then
                Return New ADRSST08View(CType(parentRow, ADRSST08RowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST08Table.ADRSST08Row Then
                Return New ADRSST08View(CType(parentRow, ADRSST08Table.ADRSST08Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Seeds the primary key column with the row's RowIdentifier, so a new row has a key
            ' before the caller sets any other field.
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Every new row goes through InitRow, so its key column is filled as soon as NewRow
            ' returns.
            Return InitRow(New ADRSST08Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSST08Row)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' This table reports SpecificTable, while all four of its child tables report
                ' LookupTable.
                Return PatConstants.enumTableKind.SpecificTable
            End Get
        End Property
        ''' <summary>
        ''' Every accessor casts _container to ADRSST08Table, so the row must belong to such a table
        ''' or the cast throws InvalidCastException.
        ''' </summary>
        Public Class ADRSST08Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As ADRSST08Table)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' The lookup accessors search each child's REFPKEY index for this value. After PKEY
            ''' changes, existing children are no longer found, and the next read of a _Row accessor
            ''' adds a new child row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, ADRSST08Table).PKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, ADRSST08Table).PKEYColumn, Value)
                End Set
            End Property
            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](CType(_container, ADRSST08Table).USERDATZUIDBERColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, ADRSST08Table).USERDATZUIDBERColumn, Value)
                End Set
            End Property
            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](CType(_container, ADRSST08Table).USERDATAENIDBERColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, ADRSST08Table).USERDATAENIDBERColumn, Value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, ADRSST08Table).REFPKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, ADRSST08Table).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](CType(_container, ADRSST08Table).REFPKEYMAINColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, ADRSST08Table).REFPKEYMAINColumn, Value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, ADRSST08Table).IDXColumn)
                End Get
                Set(Value As Integer)
                    [Set](CType(_container, ADRSST08Table).IDXColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Gets the Associated Child-Rows of type INTBEAABANREDRow.
            ''' </summary>
            Public ReadOnly Property INTBEAABANRED_Row As INTBEAABANREDTable.INTBEAABANREDRow
                Get
                    'Verweis auf Lookup-Tabelle besorgen lassen
                    Dim lookupTable As INTBEAABANREDTable = GetSafeChildTableProperties("INTBEAABANRED")

                    ' Searches the index on the child's REFPKEY column, keyed by this row's PKEY.
                    Dim lookupRows As ObroFen.Data.Collections.ModelRowCollection = lookupTable.IndexContainer.GetIndex(lookupTable.REFPKEYColumn).Rows(PKEY)
                    ' Count is used as a Boolean, so any nonzero count takes this branch. When
                    ' several child rows carry the same REFPKEY, only the first one in the index
                    ' is returned.
                    If lookupRows.Count Then
                        Return lookupRows(0)
                    Else
                        ' With no child yet, even a plain read creates and adds one, including
                        ' reads through INTBEAABANRED and INTBEAABANRED_DESC. Example: a row with
                        ' PKEY "A1" gets a child with a new 32-hex-digit key and REFPKEY "A1".
                        Dim lookupRow As INTBEAABANREDTable.INTBEAABANREDRow = lookupTable.NewRow
                        ' The GUID replaces the RowIdentifier that the child table's InitRow
                        ' stored, and it is set before AddRow, so the row enters the table with
                        ' its final key.
                        lookupRow.PKEY = System.Guid.NewGuid.ToString("N") 'Neue PKEY-Value generieren lassen
                        lookupRow.REFPKEY = PKEY
                        lookupTable.AddRow(lookupRow)
                        Return lookupRow
                    End If

                End Get
            End Property
            Public Property INTBEAABANRED As String
                Get
                    ' Returns the stored code in VALUEDB; the description in VALUE is what
                    ' INTBEAABANRED_DESC returns.
                    Return INTBEAABANRED_Row.VALUEDB
                End Get
                Set(Value As String)
                    Dim lookupRow As INTBEAABANREDTable.INTBEAABANREDRow = INTBEAABANRED_Row
                    ' Writes only when Compare.String reports a difference, so assigning the
                    ' current value leaves VALUE untouched. Example: setting "X" over "W" gives
                    ' VALUEDB "X" and VALUE "X", and any description held in VALUE is overwritten
                    ' by the code.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(lookupRow.VALUEDB, Value) Then
                        lookupRow.VALUEDB = Value
                        lookupRow.VALUE = Value
                    End If
                End Set
            End Property
            Public ReadOnly Property INTBEAABANRED_DESC As String
                Get
                    Return INTBEAABANRED_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same find-or-create rule against the ANSPFREMD child table: it returns the first row
            ''' whose REFPKEY equals PKEY, or adds a new one with a GUID key.
            ''' </summary>
            Public ReadOnly Property ANSPFREMD_Row As ANSPFREMDTable.ANSPFREMDRow
                Get
                    'Verweis auf Lookup-Tabelle besorgen lassen
                    Dim lookupTable As ANSPFREMDTable = GetSafeChildTableProperties("ANSPFREMD")

                    Dim lookupRows As ObroFen.Data.Collections.ModelRowCollection = lookupTable.IndexContainer.GetIndex(lookupTable.REFPKEYColumn).Rows(PKEY)
                    If lookupRows.Count Then
                        Return lookupRows(0)
                    Else
                        Dim lookupRow As ANSPFREMDTable.ANSPFREMDRow = lookupTable.NewRow
                        lookupRow.PKEY = System.Guid.NewGuid.ToString("N") 'Neue PKEY-Value generieren lassen
                        lookupRow.REFPKEY = PKEY
                        lookupTable.AddRow(lookupRow)
                        Return lookupRow
                    End If

                End Get
            End Property
            ''' <summary>
            ''' Same change check as INTBEAABANRED: VALUEDB and VALUE are written together, and only
            ''' when the value differs.
            ''' </summary>
            Public Property ANSPFREMD As String
                Get
                    Return ANSPFREMD_Row.VALUEDB
                End Get
                Set(Value As String)
                    Dim lookupRow As ANSPFREMDTable.ANSPFREMDRow = ANSPFREMD_Row
                    If Not ObroFen.Common.CommonFunctions.Compare.String(lookupRow.VALUEDB, Value) Then
                        lookupRow.VALUEDB = Value
                        lookupRow.VALUE = Value
                    End If
                End Set
            End Property
            Public ReadOnly Property ANSPFREMD_DESC As String
                Get
                    Return ANSPFREMD_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create against BEABANRED. This child also carries VALUE1 to VALUE5, which
            ''' the setter below resets.
            ''' </summary>
            Public ReadOnly Property BEABANRED_Row As BEABANREDTable.BEABANREDRow
                Get
                    'Verweis auf Lookup-Tabelle besorgen lassen
                    Dim lookupTable As BEABANREDTable = GetSafeChildTableProperties("BEABANRED")

                    Dim lookupRows As ObroFen.Data.Collections.ModelRowCollection = lookupTable.IndexContainer.GetIndex(lookupTable.REFPKEYColumn).Rows(PKEY)
                    If lookupRows.Count Then
                        Return lookupRows(0)
                    Else
                        Dim lookupRow As BEABANREDTable.BEABANREDRow = lookupTable.NewRow
                        lookupRow.PKEY = System.Guid.NewGuid.ToString("N") 'Neue PKEY-Value generieren lassen
                        lookupRow.REFPKEY = PKEY
                        lookupTable.AddRow(lookupRow)
                        Return lookupRow
                    End If

                End Get
            End Property
            Public Property BEABANRED As String
                Get
                    Return BEABANRED_Row.VALUEDB
                End Get
                Set(Value As String)
                    Dim lookupRow As BEABANREDTable.BEABANREDRow = BEABANRED_Row
                    ' On a real change the code and description both take the new value, and
                    ' VALUE1 to VALUE5 become Nothing. Example: VALUEDB "A" with VALUE1 "x", set
                    ' to "B", ends with VALUEDB "B", VALUE "B" and VALUE1 Nothing. Assigning the
                    ' same value clears nothing.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(lookupRow.VALUEDB, Value) Then
                        lookupRow.VALUEDB = Value
                        lookupRow.VALUE = Value
                        lookupRow.VALUE1 = Nothing
                        lookupRow.VALUE2 = Nothing
                        lookupRow.VALUE3 = Nothing
                        lookupRow.VALUE4 = Nothing
                        lookupRow.VALUE5 = Nothing
                    End If
                End Set
            End Property
            Public ReadOnly Property BEABANRED_DESC As String
                Get
                    Return BEABANRED_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create against BEABABRED, the other child that has VALUE1 to VALUE5.
            ''' </summary>
            Public ReadOnly Property BEABABRED_Row As BEABABREDTable.BEABABREDRow
                Get
                    'Verweis auf Lookup-Tabelle besorgen lassen
                    Dim lookupTable As BEABABREDTable = GetSafeChildTableProperties("BEABABRED")

                    Dim lookupRows As ObroFen.Data.Collections.ModelRowCollection = lookupTable.IndexContainer.GetIndex(lookupTable.REFPKEYColumn).Rows(PKEY)
                    If lookupRows.Count Then
                        Return lookupRows(0)
                    Else
                        Dim lookupRow As BEABABREDTable.BEABABREDRow = lookupTable.NewRow
                        lookupRow.PKEY = System.Guid.NewGuid.ToString("N") 'Neue PKEY-Value generieren lassen
                        lookupRow.REFPKEY = PKEY
                        lookupTable.AddRow(lookupRow)
                        Return lookupRow
                    End If

                End Get
            End Property
            Public Property BEABABRED As String
                Get
                    Return BEABABRED_Row.VALUEDB
                End Get
                Set(Value As String)
                    Dim lookupRow As BEABABREDTable.BEABABREDRow = BEABABRED_Row
                    ' Same reset as BEABANRED: a differing value writes VALUEDB and VALUE, then
                    ' clears VALUE1 to VALUE5.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(lookupRow.VALUEDB, Value) Then
                        lookupRow.VALUEDB = Value
                        lookupRow.VALUE = Value
                        lookupRow.VALUE1 = Nothing
                        lookupRow.VALUE2 = Nothing
                        lookupRow.VALUE3 = Nothing
                        lookupRow.VALUE4 = Nothing
                        lookupRow.VALUE5 = Nothing
                    End If
                End Set
            End Property
            Public ReadOnly Property BEABABRED_DESC As String
                Get
                    ' To change the description alone, write BEABABRED_Row.VALUE directly, because
                    ' the BEABABRED setter overwrites VALUE with the code.
                    Return BEABABRED_Row.VALUE
                End Get
            End Property

        End Class

    End Class
End Class
End Namespace
