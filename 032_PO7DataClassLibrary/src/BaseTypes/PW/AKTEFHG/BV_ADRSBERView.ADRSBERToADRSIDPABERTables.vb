Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTEFHG

Partial Public Class BV_ADRSBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "BV_ADRSBER TABLE"

    Partial Public Class ADRSBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Add a new row to the BV_ADRSBER table. 
        ''' </summary>
        ''' <returns>The newly created BV_ADRSBER row.</returns>
        Public Overrides Function NewRow() As ModelRowBase
            ' Builds a row bound to this table and passes it through InitRow before returning it,
            ' so callers get a row the table has already initialized; the result is typed as
            ' ModelRowBase, so callers cast to ADRSBERRow to reach the typed column properties.
            Return InitRow(New ADRSBERRow(Me))
        End Function

        ''' <summary>
        ''' Get the System.Type of the row class instances of this table.
        ''' </summary>
        ''' <returns>the System.Type of the row class instances of this table</returns>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Reports the concrete row class that NewRow creates, so code that works from
                ' RowType and code that works from NewRow see the same type.
                Return GetType(ADRSBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Always VIEW for this table, and ADRSFKTBERTable and ADRSIDPABERTable below return the
        ''' same kind, so code that switches on TableKind treats all three tables of this view
        ''' alike.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.VIEW
            End Get
        End Property

        ''' <summary>
        ''' BV_ADRSBER row class.
        ''' </summary>
        Public Class ADRSBERRow
            Inherits ObroFen.Data.ModelRow

            '''<summary>
            ''' Create a new BV_ADRSBER row. No arguments.
            ''' </summary>
            Public Sub New(ByVal table As ADRSBERTable)
                ' The constructor accepts only an ADRSBERTable, which matches the DirectCast that
                ' each column property below applies to _container.
                MyBase.New(table)
            End Sub

#Region "Column Access"

            'PKEY [DB_STRING] nvarchar(255) null
            Public Property PKEY() As [String]
                Get
                    ' Each accessor casts _container to ADRSBERTable and passes that table's
                    ' column object to the base [Get] or [Set]; the square brackets escape the VB
                    ' keywords Get and Set, and a container of another type makes DirectCast throw
                    ' InvalidCastException instead of returning Nothing.
                    Return [Get](DirectCast(_container, ADRSBERTable).PKEYColumn)
                End Get
                Set(ByVal Value As [String])
                    ' The setter uses the same PKEYColumn object as the getter, so reads and
                    ' writes of PKEY address one column.
                    [Set](DirectCast(_container, ADRSBERTable).PKEYColumn, Value)
                End Set
            End Property
            'REFPKEY [DB_STRING] nvarchar(255) null
            Public Property REFPKEY() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSBERTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            'IDX [DB_INTEGER] int not null
            Public Property IDX() As [Int32]
                Get
                    ' IDX is typed Int32 rather than String, following the int not null column
                    ' noted above.
                    Return [Get](DirectCast(_container, ADRSBERTable).IDXColumn)
                End Get
                Set(ByVal Value As [Int32])
                    [Set](DirectCast(_container, ADRSBERTable).IDXColumn, Value)
                End Set
            End Property
            'VALUE [DB_STRING] nvarchar(255) null
            Public Property VALUE() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSBERTable).VALUEColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSBERTable).VALUEColumn, Value)
                End Set
            End Property
            'VALUEFIC [DB_STRING] nvarchar(255) null
            Public Property VALUEFIC() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSBERTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            'VALUEQMODE [DB_STRING] nvarchar(255) null
            Public Property VALUEQMODE() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            'VALUEINFOCONDPARAM [DB_STRING] nvarchar(255) null
            Public Property VALUEINFOCONDPARAM() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            'VALUEDB [DB_STRING] nvarchar(255) null
            Public Property VALUEDB() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSBERTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSBERTable).VALUEDBColumn, Value)
                End Set
            End Property

#End Region

        End Class
        ' class ADRSBERRow
    End Class
    ' class ADRSBERTable

#End Region

#Region "ADRSFKTBER TABLE"

    ''' <summary>
    ''' Holds rows with thirteen columns: the PKEY key, REFPKEY, the integer IDX, and an ID group
    ''' and a VALUE group, each made of a plain column plus FIC, QMODE, INFOCONDPARAM and DB
    ''' variants; the columns are instance fields declared at the end of the class and registered by
    ''' AddColumns in each constructor.
    ''' </summary>
    Public Class ADRSFKTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        '''<summary>
        ''' ADRSFKTBER table in non-relational mode
        ''' </summary>
        Protected Sub New()
            ' Non-relational form: only the table name goes to the base, with no parent table;
            ' being Protected, it is reachable from inside this class, as Clone uses it, and from
            ' derived classes.
            MyBase.New("ADRSFKTBER")
            ' The column fields already exist here, because VB runs instance field initializers
            ' right after the MyBase.New call and before the rest of the constructor body, so
            ' AddColumns never adds Nothing.
            AddColumns()
            ' InitClass runs after AddColumns, so whatever it does sees the complete column
            ' collection.
            InitClass()
        End Sub

        '''<summary>
        ''' ADRSFKTBER table in relational mode
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            ' Relational form: the parent BV_ADRSBERTable goes to the base together with the table
            ' name, and the remaining steps match the other constructor, so both forms end up with
            ' the same columns in the same order.
            MyBase.New("ADRSFKTBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        '''<summary>
        ''' Creates a new table instance with "this" initial property values, but no rows.
        ''' </summary>
        '''<returns>The cloned table.</returns>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone comes from the parameterless constructor, so it gets its own fresh column
            ' objects and no parent table, even when this table was built in relational mode.
            Dim cln As ADRSFKTBERTable = New BV_ADRSBERView.ADRSFKTBERTable
            ' Only the Expressions and ExtendedProperties collections are carried over; rows are
            ' not copied, so the clone starts empty.
            Me.Expressions.CopyTo(cln.Expressions)
            Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

        '''<summary>
        ''' Add all columns.
        ''' </summary>
        Protected Sub AddColumns()
            ' The order of these Add calls fixes the column order of the table: PKEY, REFPKEY and
            ' IDX first, then the five ID columns, then the five VALUE columns; a new column field
            ' needs a matching Add here to become part of the table.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        '''<summary>
        ''' Initialize the row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Stores the row's RowIdentifier in the primary key column before the row is handed
            ' back, so each row created through NewRow starts with a key value.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            ' Returns the same instance it received, which lets NewRow wrap the row constructor in
            ' InitRow in one expression.
            Return result
        End Function

        ''' <summary>
        ''' Add a new row to the ADRSFKTBER table. 
        ''' </summary>
        ''' <returns>The newly created ADRSFKTBER row.</returns>
        Public Overrides Function NewRow() As ModelRowBase
            ' Creates an ADRSFKTBERRow bound to this table and runs it through InitRow above, so
            ' the key is set before the caller sees the row; the returned row still needs a cast
            ' to ADRSFKTBERRow for typed access.
            Return InitRow(New ADRSFKTBERRow(Me))
        End Function

        ''' <summary>
        ''' Get the System.Type of the row class instances of this table.
        ''' </summary>
        ''' <returns>the System.Type of the row class instances of this table</returns>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Must stay in step with the row class that NewRow constructs.
                Return GetType(ADRSFKTBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports the same VIEW kind as the other tables of this view.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.VIEW
            End Get
        End Property

        '''<summary>
        ''' ADRSFKTBER row class.
        ''' </summary>
        Public Class ADRSFKTBERRow
            Inherits ObroFen.Data.ModelRow

            '''<summary>
            ''' Creates a new BV_ADRSFKTBER row. No arguments.
            ''' </summary>
            Public Sub New(ByVal table As ADRSFKTBERTable)
                ' Accepts only an ADRSFKTBERTable, the type that every column property below casts
                ' _container to.
                MyBase.New(table)
            End Sub

#Region "Column Access"

            'PKEY [DB_STRING] nvarchar(255) null
            Public Property PKEY() As [String]
                Get
                    ' Reads through the table's PKEYColumn field; DirectCast throws
                    ' InvalidCastException if _container is not an ADRSFKTBERTable.
                    Return [Get](DirectCast(_container, ADRSFKTBERTable).PKEYColumn)
                End Get
                Set(ByVal Value As [String])
                    ' Writes use the same PKEYColumn object as the getter, so reads and writes of
                    ' PKEY address one column.
                    [Set](DirectCast(_container, ADRSFKTBERTable).PKEYColumn, Value)
                End Set
            End Property
            'REFPKEY [DB_STRING] nvarchar(255) null
            Public Property REFPKEY() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSFKTBERTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSFKTBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            'IDX [DB_INTEGER] int not null
            Public Property IDX() As [Int32]
                Get
                    ' IDX goes through the Int32 column whose default is 0, matching the int not
                    ' null noted above, while the string columns default to Nothing.
                    Return [Get](DirectCast(_container, ADRSFKTBERTable).IDXColumn)
                End Get
                Set(ByVal Value As [Int32])
                    [Set](DirectCast(_container, ADRSFKTBERTable).IDXColumn, Value)
                End Set
            End Property
            'ID [DB_STRING] nvarchar(255) null
            Public Property ID() As [String]
                Get
                    ' The ID group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) follows the same
                    ' pattern as the VALUE group further down: one plain property plus four
                    ' suffixed ones, each mapped to its own column field.
                    Return [Get](DirectCast(_container, ADRSFKTBERTable).IDColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSFKTBERTable).IDColumn, Value)
                End Set
            End Property
            'IDFIC [DB_STRING] nvarchar(255) null
            Public Property IDFIC() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSFKTBERTable).IDFICColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSFKTBERTable).IDFICColumn, Value)
                End Set
            End Property
            'IDQMODE [DB_STRING] nvarchar(255) null
            Public Property IDQMODE() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSFKTBERTable).IDQMODEColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSFKTBERTable).IDQMODEColumn, Value)
                End Set
            End Property
            'IDINFOCONDPARAM [DB_STRING] nvarchar(255) null
            Public Property IDINFOCONDPARAM() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSFKTBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSFKTBERTable).IDINFOCONDPARAMColumn, Value)
                End Set
            End Property
            'IDDB [DB_STRING] nvarchar(255) null
            Public Property IDDB() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSFKTBERTable).IDDBColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSFKTBERTable).IDDBColumn, Value)
                End Set
            End Property
            'VALUE [DB_STRING] nvarchar(255) null
            Public Property VALUE() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSFKTBERTable).VALUEColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSFKTBERTable).VALUEColumn, Value)
                End Set
            End Property
            'VALUEFIC [DB_STRING] nvarchar(255) null
            Public Property VALUEFIC() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSFKTBERTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSFKTBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            'VALUEQMODE [DB_STRING] nvarchar(255) null
            Public Property VALUEQMODE() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSFKTBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSFKTBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            'VALUEINFOCONDPARAM [DB_STRING] nvarchar(255) null
            Public Property VALUEINFOCONDPARAM() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSFKTBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSFKTBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            'VALUEDB [DB_STRING] nvarchar(255) null
            Public Property VALUEDB() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSFKTBERTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSFKTBERTable).VALUEDBColumn, Value)
                End Set
            End Property

#End Region

        End Class
        ' class ADRSFKTBERRow

#Region "Column Properties"

        ''' <summary>
        ''' PKEYColumn is the only column here flagged IsPKey; its declared default is Nothing, and
        ''' InitRow fills the primary key of new rows from RowIdentifier.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' The only non-string column, typed Int32 with default 0, unlike the string columns whose
        ''' default is Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of [Int32])("IDX", 0) 'Integer column as int not null
        ''' <summary>
        ''' These fields are created per table instance, so two tables, such as an original and its
        ''' clone, never share column objects.
        ''' </summary>
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

    End Class
    ' class ADRSFKTBERTable

#End Region

#Region "ADRSIDPABER TABLE"

    Partial Public Class ADRSIDPABERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        '''<summary>
        ''' ADRSIDPABER table in non-relational mode
        ''' </summary>
        Protected Sub New()
            ' Same setup sequence as ADRSFKTBERTable: the name goes to the base, then AddColumns,
            ' then InitClass, which relies on the column fields being initialized before the
            ' constructor body runs.
            MyBase.New("ADRSIDPABER")
            AddColumns()
            InitClass()
        End Sub

        '''<summary>
        ''' ADRSIDPABER table in relational mode
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            ' The relational form takes a BV_ADRSBERTable parent, the same parent type that the
            ' ADRSFKTBER table takes.
            MyBase.New("ADRSIDPABER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        '''<summary>
        ''' Creates a new table instance with "this" initial property values, but no rows.
        ''' </summary>
        '''<returns>The cloned table.</returns>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' As with ADRSFKTBERTable, the copy comes from the parameterless constructor, so it
            ' has no parent table and no rows, only the copied Expressions and ExtendedProperties.
            Dim cln As ADRSIDPABERTable = New BV_ADRSBERView.ADRSIDPABERTable
            Me.Expressions.CopyTo(cln.Expressions)
            Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

        '''<summary>
        ''' Add all columns.
        ''' </summary>
        Protected Sub AddColumns()
            ' Registers the same thirteen columns in the same order as ADRSFKTBERTable, so both
            ' tables expose the same column layout.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        '''<summary>
        ''' Initialize the row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Fills the primary key from the row's RowIdentifier, as ADRSFKTBERTable does, so rows
            ' from NewRow arrive keyed.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Add a new row to the ADRSIDPABER table. 
        ''' </summary>
        ''' <returns>The newly created ADRSIDPABER row.</returns>
        Public Overrides Function NewRow() As ModelRowBase
            ' Builds an ADRSIDPABERRow and passes it through InitRow, so the key is set before the
            ' row is returned.
            Return InitRow(New ADRSIDPABERRow(Me))
        End Function

        ''' <summary>
        ''' Get the System.Type of the row class instances of this table.
        ''' </summary>
        ''' <returns>the System.Type of the row class instances of this table</returns>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Kept equal to the class that NewRow creates.
                Return GetType(ADRSIDPABERRow)
            End Get
        End Property

        ''' <summary>
        ''' VIEW, as for the other two tables of this view.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.VIEW
            End Get
        End Property

        '''<summary>
        ''' ADRSIDPABER row class.
        ''' </summary>
        Partial Public Class ADRSIDPABERRow
            Inherits ObroFen.Data.ModelRow

            '''<summary>
            ''' Creates a new BV_ADRSIDPABER row. No arguments.
            ''' </summary>
            Public Sub New(ByVal table As ADRSIDPABERTable)
                ' The row class is Partial; this constructor ties it to an ADRSIDPABERTable, the
                ' type that each accessor casts _container to.
                MyBase.New(table)
            End Sub

#Region "Column Access"

            'PKEY [DB_STRING] nvarchar(255) null
            Public Property PKEY() As [String]
                Get
                    ' Same get and set pattern as the other rows: DirectCast to the owning table,
                    ' then its column field; a row owned by a different table type makes this
                    ' throw InvalidCastException.
                    Return [Get](DirectCast(_container, ADRSIDPABERTable).PKEYColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSIDPABERTable).PKEYColumn, Value)
                End Set
            End Property
            'REFPKEY [DB_STRING] nvarchar(255) null
            Public Property REFPKEY() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSIDPABERTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSIDPABERTable).REFPKEYColumn, Value)
                End Set
            End Property
            'IDX [DB_INTEGER] int not null
            Public Property IDX() As [Int32]
                Get
                    ' Int32 accessor over IDXColumn, whose default is 0.
                    Return [Get](DirectCast(_container, ADRSIDPABERTable).IDXColumn)
                End Get
                Set(ByVal Value As [Int32])
                    [Set](DirectCast(_container, ADRSIDPABERTable).IDXColumn, Value)
                End Set
            End Property
            'ID [DB_STRING] nvarchar(255) null
            Public Property ID() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSIDPABERTable).IDColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSIDPABERTable).IDColumn, Value)
                End Set
            End Property
            'IDFIC [DB_STRING] nvarchar(255) null
            Public Property IDFIC() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSIDPABERTable).IDFICColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSIDPABERTable).IDFICColumn, Value)
                End Set
            End Property
            'IDQMODE [DB_STRING] nvarchar(255) null
            Public Property IDQMODE() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSIDPABERTable).IDQMODEColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSIDPABERTable).IDQMODEColumn, Value)
                End Set
            End Property
            'IDINFOCONDPARAM [DB_STRING] nvarchar(255) null
            Public Property IDINFOCONDPARAM() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSIDPABERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSIDPABERTable).IDINFOCONDPARAMColumn, Value)
                End Set
            End Property
            'IDDB [DB_STRING] nvarchar(255) null
            Public Property IDDB() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSIDPABERTable).IDDBColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSIDPABERTable).IDDBColumn, Value)
                End Set
            End Property
            'VALUE [DB_STRING] nvarchar(255) null
            Public Property VALUE() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSIDPABERTable).VALUEColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSIDPABERTable).VALUEColumn, Value)
                End Set
            End Property
            'VALUEFIC [DB_STRING] nvarchar(255) null
            Public Property VALUEFIC() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSIDPABERTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSIDPABERTable).VALUEFICColumn, Value)
                End Set
            End Property
            'VALUEQMODE [DB_STRING] nvarchar(255) null
            Public Property VALUEQMODE() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSIDPABERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSIDPABERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            'VALUEINFOCONDPARAM [DB_STRING] nvarchar(255) null
            Public Property VALUEINFOCONDPARAM() As [String]
                Get
                    Return [Get](DirectCast(_container, ADRSIDPABERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As [String])
                    [Set](DirectCast(_container, ADRSIDPABERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

#End Region

        End Class
        ' class ADRSIDPABERRow

#Region "Column Properties"

        ''' <summary>
        ''' Flagged IsPKey like PKEYColumn of ADRSFKTBERTable; InitRow fills the key of new rows
        ''' from RowIdentifier.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' The Int32 column with default 0; all other columns of this table are strings defaulting
        ''' to Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of [Int32])("IDX", 0) 'Integer column as int not null
        ''' <summary>
        ''' Declared per instance, so each table and each clone owns its own column objects, which
        ''' AddColumns registers in each constructor.
        ''' </summary>
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

    End Class
    ' class ADRSIDPABERTable

#End Region

End Class
' class BV_ADRSBERView

End Namespace
