' Defines three dependent child tables of the RTYP view, BSTEXT, BSTEXTNACH and BSTEXTRGKO, which
' share one eight-column layout, plus a constructor for FORMBRIEFTable with the same layout. Each
' table creates its typed column fields in a constructor, registers them with AddColumns and then
' calls InitClass. NewRow builds a typed row bound to the table and passes it through InitRow,
' which copies the row identifier into the primary key before the base initialisation runs. The
' nested row classes hold no values themselves; they cast their container back to their own table
' type and hand the matching column to the generic Get and Set.
Option Explicit On
Option Infer Off
Option Strict On

Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RTYP

  Partial Public Class RTYPView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Achtung: Wenn Tabellendefinitionen neu oder angepasst werden muss DefaultDataModels.Comlete exportiert werden!!!"

    ''' <summary>
    ''' The eight public column fields are ReadOnly, so they can be assigned only inside a
    ''' constructor. That is why both constructors repeat exactly the same assignments.
    ''' </summary>
    Public Class BSTEXTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column flagged IsPKey, and IDX is the only Integer column. All eight are
      ''' created with Nothing as their second argument.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Being Protected, this constructor keeps outside code from creating a table without a
      ''' parent. Clone uses it to get an empty instance of the same type.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BSTEXT")
        ' The columns are constructed first because AddColumns reads these fields. Calling
        ' AddColumns before this point would register Nothing instead of column objects.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' AddColumns runs before InitClass, so InitClass is only reached once the Columns
        ' collection already holds all eight columns.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' This constructor attaches the table under an RTYPTable, passing the parent to the base
      ''' together with the name BSTEXT. Its column setup must stay identical to the Protected
      ''' constructor's, so any added column has to be created in both.
      ''' </summary>
      Public Sub New(ByVal parentTable As RTYPTable)
        MyBase.New("BSTEXT", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The fresh instance comes from the Protected constructor, so it has no parent. It is handed
      ''' to InitClone, and the result is returned as the base ModelTable type.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BSTEXTTable())
      End Function

      ''' <summary>
      ''' Adds the columns in a fixed order, PKEY first and VALUEDB last. Anything that addresses
      ''' columns by position depends on this order, so a new column also needs a field and a
      ''' creation line in both constructors.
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
      ''' Gives each new row its key before the base initialisation, by writing the row identifier
      ''' into the column the base reports as PrimaryKeyColumn. If that resolves to PKEY, the only
      ''' column flagged IsPKey, a freshly created BSTEXTRow already has PKEY equal to its
      ''' RowIdentifier, so callers need not assign it.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        ' The extra parentheses only group the argument: the same row goes to the base InitRow,
        ' and whatever the base returns is handed back.
        Return MyBase.InitRow((result))
      End Function

      ''' <summary>
      ''' Binds the new row to this table and then runs it through InitRow. Constructing a BSTEXTRow
      ''' directly instead of calling NewRow skips this key assignment.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BSTEXTRow(Me))
      End Function

      ''' <summary>
      ''' Tells the base class which row class this table produces; it has to agree with the type
      ''' that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BSTEXTRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports the table as dependent, which matches the public constructor requiring a parent
      ''' RTYPTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Dependenttable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for BSTEXT. Every property looks up its column through the owning table on each
      ''' access.
      ''' </summary>
      Public Class BSTEXTRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The accessors below cast _container to BSTEXTTable, so they assume the row belongs to
        ''' the BSTEXTTable passed in here.
        ''' </summary>
        Public Sub New(ByVal table As BSTEXTTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Assigning PKEY overwrites the key that InitRow copied from RowIdentifier.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX goes through the Integer overloads of Get and Set, unlike the seven string columns.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(CType(_container, BSTEXTTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(CType(_container, BSTEXTTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, BSTEXTTable).VALUEColumn, newValue)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Same layout and behaviour as BSTEXTTable, differing only in the table name BSTEXTNACH and
    ''' its row type. A change to the column set has to be repeated here and in the sibling tables.
    ''' </summary>
    Public Class BSTEXTNACHTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' The Protected, parentless constructor used by Clone; its columns are created before
      ''' AddColumns and InitClass for the same reason as in BSTEXTTable.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BSTEXTNACH")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' This constructor passes the parent RTYPTable and the name BSTEXTNACH to the base, then
      ''' builds the same eight columns.
      ''' </summary>
      Public Sub New(ByVal parentTable As RTYPTable)
        MyBase.New("BSTEXTNACH", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The clone starts from the parentless Protected constructor before InitClone processes it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BSTEXTNACHTable())
      End Function

      ''' <summary>
      ''' This keeps the same column order as the sibling tables, PKEY first and VALUEDB last.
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
      ''' Copies RowIdentifier into the primary key column before the base InitRow, so rows from
      ''' NewRow arrive keyed.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return MyBase.InitRow((result))
      End Function

      ''' <summary>
      ''' A BSTEXTNACHRow built directly rather than through here gets no key from InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BSTEXTNACHRow(Me))
      End Function

      ''' <summary>
      ''' This has to agree with the row type that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BSTEXTNACHRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Dependenttable
        End Get
      End Property

      ''' <summary>
      ''' This row's accessors cast _container to BSTEXTNACHTable, so it only works inside such a
      ''' table.
      ''' </summary>
      Public Class BSTEXTNACHRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BSTEXTNACHTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTNACHTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTNACHTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTNACHTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTNACHTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the one Integer column and uses the Integer overloads of Get and Set.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(CType(_container, BSTEXTNACHTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(CType(_container, BSTEXTNACHTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTNACHTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, BSTEXTNACHTable).VALUEColumn, newValue)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTNACHTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTNACHTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTNACHTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTNACHTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTNACHTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTNACHTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTNACHTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTNACHTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' A third table with the same eight columns, created under the name BSTEXTRGKO and producing
    ''' BSTEXTRGKORow instances.
    ''' </summary>
    Public Class BSTEXTRGKOTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' The parentless constructor reached through Clone; the fields are set before AddColumns
      ''' reads them.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BSTEXTRGKO")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' This constructor registers the table under its parent RTYPTable with the name BSTEXTRGKO.
      ''' </summary>
      Public Sub New(ByVal parentTable As RTYPTable)
        MyBase.New("BSTEXTRGKO", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The copy is built from the Protected constructor and finished by InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BSTEXTRGKOTable())
      End Function

      ''' <summary>
      ''' The registration order matches BSTEXTTable and BSTEXTNACHTable.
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
      ''' The row identifier becomes the primary key value before the base initialisation runs.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return MyBase.InitRow((result))
      End Function

      ''' <summary>
      ''' Only rows created through this method receive their key from InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BSTEXTRGKORow(Me))
      End Function

      ''' <summary>
      ''' This matches the row class instantiated in NewRow.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BSTEXTRGKORow)
        End Get
      End Property

      ''' <summary>
      ''' Reports the table as dependent, like its siblings.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Dependenttable
        End Get
      End Property

      ''' <summary>
      ''' The accessors cast _container to BSTEXTRGKOTable, so the row is usable only inside that
      ''' table type.
      ''' </summary>
      Public Class BSTEXTRGKORow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BSTEXTRGKOTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTRGKOTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTRGKOTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTRGKOTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTRGKOTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX uses the Integer overloads of Get and Set.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(CType(_container, BSTEXTRGKOTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(CType(_container, BSTEXTRGKOTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTRGKOTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, BSTEXTRGKOTable).VALUEColumn, newValue)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTRGKOTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTRGKOTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTRGKOTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTRGKOTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTRGKOTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTRGKOTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, BSTEXTRGKOTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, BSTEXTRGKOTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    Partial Public Class FORMBRIEFTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Assigns the same eight column fields as the other tables and passes the name FORMBRIEF to
      ''' the base. The fields must be assigned before AddColumns reads them.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FORMBRIEF")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' As in the other tables, the columns are registered before InitClass runs.
        AddColumns()
        InitClass()
      End Sub
    End Class

#End Region

  End Class

End Namespace
