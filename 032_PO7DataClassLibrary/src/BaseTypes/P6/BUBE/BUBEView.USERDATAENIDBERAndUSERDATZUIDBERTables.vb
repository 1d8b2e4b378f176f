' Defines two list-kind model tables nested in BUBEView, "USERDATAENIDBER" and "USERDATZUIDBER",
' which have identical thirteen-column layouts and differ only in table name and row type, plus a
' constructor for the partial "UZ" table. Each constructor passes the table name (and optionally a
' parent BUBETable) to the base, registers the column fields through AddColumns, then calls
' InitClass. NewRow builds a typed row bound to its table and passes it through InitRow, which
' seeds the primary key from the row's identifier. Each typed row property casts its container
' back to the owning table and reads or writes through that table's column object.
Imports PatConstants
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.BUBE

Partial Public Class BUBEView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Tables definitions"

''' <summary>
''' Table registered under the name "USERDATAENIDBER". Its column fields are instance members, so
''' every table instance, including each clone, owns its own column objects.
''' </summary>
Public Class USERDATAENIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns objects"
    ''' <summary>
    ''' Of the thirteen columns, only this one is flagged with IsPKey. VB runs these field
    ''' initializers right after MyBase.New and before the rest of the constructor, so the fields
    ''' are already non-null when AddColumns adds them.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
    ''' <summary>
    ''' IDX is the only Integer column, so it takes 0 as its second constructor argument where every
    ''' String column takes Nothing.
    ''' </summary>
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
    Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
    Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
    Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
    Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region


#Region "Constructors"

    ''' <summary>
    ''' Parameterless and protected, so outside code cannot create a parentless table this way.
    ''' Clone relies on it. InitClass runs after AddColumns, so it sees all thirteen columns already
    ''' in Columns.
    ''' </summary>
    Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        AddColumns()
        InitClass()
    End Sub

    ''' <summary>
    ''' Public entry point for a table attached to a BUBETable parent. It uses the same name and the
    ''' same add-columns-then-InitClass order as the protected constructor.
    ''' </summary>
    Public Sub New(parentTable As BUBETable)
        MyBase.New("USERDATAENIDBER", parentTable)
        AddColumns()
        InitClass()
    End Sub

#End Region

    ''' <summary>
    ''' Builds an empty instance through the protected constructor, so the new table gets its own
    ''' column set. That instance then goes through InitClone. No parent is passed at construction,
    ''' unlike the public constructor.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATAENIDBERTable())
    End Function

    ''' <summary>
    ''' The order of these Add calls sets the column positions in Columns. The second table uses the
    ''' same order, so a column sits at the same position in both tables. The method is not
    ''' Overridable, so the constructors always run this exact list.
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
    ''' Writes the row's RowIdentifier into the table's primary key column. Every row created
    ''' through NewRow therefore starts with a key equal to its identifier, and the same row object
    ''' is returned for chaining.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function

    ''' <summary>
    ''' The declared return type is ModelRowBase, so callers must cast to USERDATAENIDBERRow to use
    ''' the typed properties.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
    End Function

    ''' <summary>
    ''' Reports the nested row class, keeping it consistent with the type NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(USERDATAENIDBERRow)
        End Get
    End Property

    ''' <summary>
    ''' Marks the table as a list, the same kind that USERDATZUIDBERTable reports.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
            Return enumTableKind.List
        End Get
    End Property

    ''' <summary>
    ''' Typed row for USERDATAENIDBERTable. Every property DirectCasts _container to
    ''' USERDATAENIDBERTable, so the properties work only while that container is this table type;
    ''' any other container type raises InvalidCastException.
    ''' </summary>
    Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The owning table is handed to the base row. The properties below assume it ends up in
        ''' _container.
        ''' </summary>
        Public Sub New(table As USERDATAENIDBERTable)
            MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Reads and writes the primary key column. Assigning here replaces the RowIdentifier value
        ''' that InitRow stored when the row was created.
        ''' </summary>
        Public Property PKEY As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' REFPKEY is an ordinary string column with no key flag here. It is read and written like
        ''' any other field.
        ''' </summary>
        Public Property REFPKEY As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Uses Get/Set of Integer, matching IDXColumn's type. The other properties of this row all
        ''' use String.
        ''' </summary>
        Public Property IDX As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
            End Get
            Set(value As Integer)
                Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Like each property below, this looks up the column through the container cast on every
        ''' access rather than caching it.
        ''' </summary>
        Public Property ID As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
            End Set
        End Property

        Public Property IDFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
            End Set
        End Property

        Public Property IDQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
            End Set
        End Property

        Public Property IDINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        Public Property IDDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The parameter name value matches the property name VALUE. Inside the setter, value
        ''' refers to the incoming parameter.
        ''' </summary>
        Public Property VALUE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
            End Set
        End Property

        Public Property VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
            End Set
        End Property

        Public Property VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
            End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        Public Property VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class


''' <summary>
''' Same structure and column order as USERDATAENIDBERTable, registered under "USERDATZUIDBER". Its
''' row type casts to this table, so rows of the two tables cannot be swapped even though their
''' columns match.
''' </summary>
Public Class USERDATZUIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns objects"
    ''' <summary>
    ''' Again the only IsPKey column in this table. InitRow fills it through
    ''' MyBase.PrimaryKeyColumn.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
    Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
    Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
    Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
    Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region


#Region "Constructors"

    ''' <summary>
    ''' Protected parameterless constructor used by Clone. It adds columns before calling InitClass,
    ''' just like the public constructor.
    ''' </summary>
    Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        AddColumns()
        InitClass()
    End Sub

    ''' <summary>
    ''' Attaches the table to a BUBETable parent under the "USERDATZUIDBER" name.
    ''' </summary>
    Public Sub New(parentTable As BUBETable)
        MyBase.New("USERDATZUIDBER", parentTable)
        AddColumns()
        InitClass()
    End Sub

#End Region

    ''' <summary>
    ''' Creates a fresh parentless instance with its own columns and hands it to InitClone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATZUIDBERTable())
    End Function

    ''' <summary>
    ''' Keeps the same thirteen-column order as USERDATAENIDBERTable. Reordering one list but not
    ''' the other would break positional alignment between the two tables.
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
    ''' Seeds the primary key with the row's RowIdentifier, the same way USERDATAENIDBERTable does.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function

    ''' <summary>
    ''' Wraps a new USERDATZUIDBERRow bound to this table. Callers cast the ModelRowBase result to
    ''' reach typed properties.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(USERDATZUIDBERRow)
        End Get
    End Property

    ''' <summary>
    ''' List kind, identical to the sibling table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
            Return enumTableKind.List
        End Get
    End Property

    ''' <summary>
    ''' Typed row for USERDATZUIDBERTable. Each accessor DirectCasts _container to that table and
    ''' uses its column object as the key for Get and Set.
    ''' </summary>
    Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATZUIDBERTable)
            MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Setting PKEY overwrites the identifier-based key assigned in InitRow.
        ''' </summary>
        Public Property PKEY As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
            End Set
        End Property

        Public Property REFPKEY As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The only Integer accessor in this row, matching IDXColumn.
        ''' </summary>
        Public Property IDX As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
            End Get
            Set(value As Integer)
                Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
            End Set
        End Property

        Public Property ID As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
            End Set
        End Property

        Public Property IDFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
            End Set
        End Property

        Public Property IDQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
            End Set
        End Property

        Public Property IDINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        Public Property IDDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
            End Set
        End Property

        Public Property VALUE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
            End Set
        End Property

        Public Property VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
            End Set
        End Property

        Public Property VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
            End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        Public Property VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class


Partial Public Class UZTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns objects"

#End Region


#Region "Constructors"

    ''' <summary>
    ''' Uses the same name, then AddColumns, then InitClass sequence as the other tables, under the
    ''' name "UZ". Being Protected, it can be called only from within UZTable or a derived class.
    ''' </summary>
    Protected Sub New()
        MyBase.New("UZ")
        AddColumns()
        InitClass()
    End Sub

#End Region

End Class

#End Region

End Class

End Namespace
