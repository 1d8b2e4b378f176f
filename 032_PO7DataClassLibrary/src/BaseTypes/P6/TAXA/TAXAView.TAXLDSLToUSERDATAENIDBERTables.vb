' Builds strongly typed tables and row classes, nested in the partial TAXAView model view, on the
' ObroFen.Data ModelTable and ModelRow base types. Each table constructor creates its ModelColumn
' fields, flags PKEY as primary key, registers the columns through AddColumns, and then calls
' InitClass. NewRow constructs the matching nested row class and routes it through InitRow. In the
' TAXZHLÜBERPERS and USERDATAENIDBER tables, InitRow writes the row's RowIdentifier into the
' primary-key column before base initialisation runs. Row properties keep no values of their own:
' each casts the row's container back to its table type and reads or writes through the column
' field. Option Strict Off lets implicit narrowing conversions compile throughout.
Option Strict Off
Option Explicit On

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.TAXA
Partial Public Class TAXAView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Table TAXLDSL "

Public Partial Class TAXLDSLTable
    Inherits ObroFen.Data.Specialized.ModelTable


    ''' <summary>
    ''' Typed row for TAXLDSLTable. Every property resolves its column from the owning table on each
    ''' access, so a row only works while its container is a TAXLDSLTable.
    ''' </summary>
    Public Class TAXLDSLRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Passing the table to the base constructor sets the container that every property casts
        ''' back. NewRow uses this constructor and then runs InitRow, so a row built directly here
        ''' skips that step.
        ''' </summary>
        Public Sub New(ByVal table As TAXLDSLTable)
            MyBase.New(table)
        End Sub

        ''' <summary>
        ''' ColumnInfoAttribute tags the property as a column accessor. The getter and setter pass
        ''' the PKEY column object, not a column name, to the base Get and Set.
        ''' </summary>
        <ObroFen.Data.ColumnInfoAttribute()> Public Property PKEY() As String
            Get
                ' CType throws InvalidCastException when the container is not a TAXLDSLTable. The
                ' same holds for every accessor below.
                Return Me.Get(Of String)(CType(Me._container, TAXLDSLTable).PKEYColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXLDSLTable).PKEYColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property REFPKEY() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, TAXLDSLTable).REFPKEYColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXLDSLTable).REFPKEYColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' IDX is the only Integer column. Its getter uses Get(Of Integer), while the other
        ''' properties read as String.
        ''' </summary>
        <ObroFen.Data.ColumnInfoAttribute()> Public Property IDX() As Integer
            Get
                Return Me.Get(Of Integer)(CType(Me._container, TAXLDSLTable).IDXColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXLDSLTable).IDXColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The VALUE group (VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB) follows the
        ''' same pattern. Each property maps one-to-one to the like-named column field on the table.
        ''' </summary>
        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, TAXLDSLTable).VALUEColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXLDSLTable).VALUEColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, TAXLDSLTable).VALUEFICColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXLDSLTable).VALUEFICColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, TAXLDSLTable).VALUEQMODEColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXLDSLTable).VALUEQMODEColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, TAXLDSLTable).VALUEINFOCONDPARAMColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXLDSLTable).VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, TAXLDSLTable).VALUEDBColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXLDSLTable).VALUEDBColumn, value)
            End Set
        End Property

    End Class


    ''' <summary>
    ''' Creates the typed row and passes it through InitRow, so any initialisation an InitRow
    ''' override adds is applied before the row is returned.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New TAXLDSLRow(Me))
    End Function


    ''' <summary>
    ''' Reports the nested row class. Keep it in step with the class NewRow constructs, so both
    ''' describe the same row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(TAXLDSLRow)
        End Get
    End Property

    ''' <summary>
    ''' Each table in this file that overrides TableKind returns enumTableKind.FSet.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
        Get
            Return enumTableKind.FSet
        End Get
    End Property


End Class

#End Region

#Region " Table TAXZHLÜBERPERS "

Public Partial Class TAXZHLÜBERPERSTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' The column fields are ReadOnly, so only the constructors can assign them. AddColumns and the
    ''' row properties both reference these same column objects.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


    ''' <summary>
    ''' This protected parameterless constructor is the one Clone uses. It passes no parent table to
    ''' the base.
    ''' </summary>
    Protected Sub New()
        ' The string given to the base is the table name, spelled exactly like the class name.
        MyBase.New("TAXZHLÜBERPERS")
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
        ' PKEY is the only column flagged as primary key. InitRow later writes into the base's
        ' PrimaryKeyColumn.
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ' IDX defaults to 0. Every other column passes Nothing as its default.
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ' AddColumns must run after every column field is assigned. Called earlier, it would add
        ' Nothing entries to Columns.
        AddColumns()
        ' InitClass runs last, so whatever it does sees the full column set already registered.
        InitClass()
    End Sub

    ''' <summary>
    ''' Public constructor for a table under a TAXATable parent. Its column setup repeats the
    ''' protected constructor line for line, so a column change has to be made in both.
    ''' </summary>
    Public Sub New(parentTable As TAXATable)
        MyBase.New("TAXZHLÜBERPERS", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
    End Sub
    
    ''' <summary>
    ''' Clone starts from the protected constructor, so the fresh table gets no parent argument. It
    ''' is then handed to InitClone, whose result is returned.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New TAXZHLÜBERPERSTable)
    End Function

    ''' <summary>
    ''' Overloads with a matching signature hides, rather than overrides, any base AddColumns. It
    ''' therefore runs only when called on this type, as the constructors do. The Add order fixes
    ''' the column order in Columns: PKEY, REFPKEY, IDX, then the VALUE group.
    ''' </summary>
    Protected Overloads Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Writes the row's RowIdentifier into the primary-key column, so a new row's PKEY equals
        ' its RowIdentifier. For example, a row whose RowIdentifier is "A1" starts with PKEY "A1".
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        ' Base InitRow runs only after the key is written. Swapping the two lines would let the
        ' base see the row before PKEY is set.
        Return MyBase.InitRow(result)
    End Function

    ''' <summary>
    ''' NewRow wraps a fresh TAXZHLÜBERPERSRow in the InitRow override above, so every row this
    ''' factory returns already carries its key.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New TAXZHLÜBERPERSRow(Me))
    End Function

    ''' <summary>
    ''' Must name the same class that NewRow instantiates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(TAXZHLÜBERPERSRow)
        End Get
    End Property

    ''' <summary>
    ''' Reports FSet, the same kind as the other tables here.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
        Get
            Return enumTableKind.FSet
        End Get
    End Property


    ''' <summary>
    ''' Same accessor pattern as TAXLDSLRow, bound to the column fields of TAXZHLÜBERPERSTable.
    ''' </summary>
    Public Class TAXZHLÜBERPERSRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table passed here becomes the container that every property below casts to
        ''' TAXZHLÜBERPERSTable.
        ''' </summary>
        Public Sub New(ByVal table As TAXZHLÜBERPERSTable)
            MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY is normally filled by InitRow. Setting it afterwards replaces the RowIdentifier
        ''' value written there.
        ''' </summary>
        <ObroFen.Data.ColumnInfoAttribute()> Public Property PKEY() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, TAXZHLÜBERPERSTable).PKEYColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXZHLÜBERPERSTable).PKEYColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' REFPKEY is a plain String column with no logic attached in this class.
        ''' </summary>
        <ObroFen.Data.ColumnInfoAttribute()> Public Property REFPKEY() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, TAXZHLÜBERPERSTable).REFPKEYColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXZHLÜBERPERSTable).REFPKEYColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Reads through Get(Of Integer), matching the IDX column whose default is 0.
        ''' </summary>
        <ObroFen.Data.ColumnInfoAttribute()> Public Property IDX() As Integer
            Get
                Return Me.Get(Of Integer)(CType(Me._container, TAXZHLÜBERPERSTable).IDXColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXZHLÜBERPERSTable).IDXColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The VALUE group accessors differ only in which column field they pass to Get and Set.
        ''' </summary>
        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, TAXZHLÜBERPERSTable).VALUEColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXZHLÜBERPERSTable).VALUEColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, TAXZHLÜBERPERSTable).VALUEFICColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXZHLÜBERPERSTable).VALUEFICColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, TAXZHLÜBERPERSTable).VALUEQMODEColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXZHLÜBERPERSTable).VALUEQMODEColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, TAXZHLÜBERPERSTable).VALUEINFOCONDPARAMColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXZHLÜBERPERSTable).VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' A mismatched column field here would read or write another column without any compile
        ''' error, because every String accessor has the same shape.
        ''' </summary>
        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, TAXZHLÜBERPERSTable).VALUEDBColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, TAXZHLÜBERPERSTable).VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class

#End Region

#Region " Table USERDATAENIDBER "

Public Partial Class USERDATAENIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' USERDATAENIDBER adds an ID group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) before the
    ''' VALUE group, giving 13 columns in all.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
    Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


    ''' <summary>
    ''' Parameterless constructor used by Clone. It builds the same 13 columns as the parent-taking
    ''' constructor below.
    ''' </summary>
    Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        ' The ID group uses the same suffixes as the VALUE group. All its columns are String with
        ' a Nothing default.
        Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ' Registration happens only after all 13 fields are assigned, and InitClass follows it.
        AddColumns()
        InitClass()
    End Sub

    ''' <summary>
    ''' Constructor for use under a TAXATable parent. Its column list must stay identical to the
    ''' protected constructor's, or cloned and parented tables would differ.
    ''' </summary>
    Public Sub New(parentTable As TAXATable)
        MyBase.New("USERDATAENIDBER", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
    End Sub
    
    ''' <summary>
    ''' The clone is built without a parent argument, then passed to InitClone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATAENIDBERTable)
    End Function

    ''' <summary>
    ''' Columns are added in this order: PKEY, REFPKEY and IDX first, then the five ID columns, then
    ''' the five VALUE columns.
    ''' </summary>
    Protected Overloads Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.IDColumn)
        Me.Columns.Add(Me.IDFICColumn)
        Me.Columns.Add(Me.IDQMODEColumn)
        Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
        Me.Columns.Add(Me.IDDBColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Same key-stamping rule as TAXZHLÜBERPERSTable: the primary-key column receives RowIdentifier
    ''' before base InitRow runs.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return MyBase.InitRow(result)
    End Function

    ''' <summary>
    ''' Returns the row only after InitRow has set its key.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
    End Function

    ''' <summary>
    ''' Kept consistent with NewRow's row class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(USERDATAENIDBERRow)
        End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
        Get
            Return enumTableKind.FSet
        End Get
    End Property


    ''' <summary>
    ''' Typed row with thirteen accessors, each casting its container to USERDATAENIDBERTable.
    ''' </summary>
    Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Rows are tied to their table here. Their accessors fail with InvalidCastException if the
        ''' container is another table type.
        ''' </summary>
        Public Sub New(ByVal table As USERDATAENIDBERTable)
            MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Holds the RowIdentifier copied by InitRow unless it is overwritten later.
        ''' </summary>
        <ObroFen.Data.ColumnInfoAttribute()> Public Property PKEY() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property REFPKEY() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property IDX() As Integer
            Get
                Return Me.Get(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, USERDATAENIDBERTable).IDXColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The ID-group accessors run from here to IDDB and mirror the VALUE-group accessors that
        ''' follow.
        ''' </summary>
        <ObroFen.Data.ColumnInfoAttribute()> Public Property ID() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, USERDATAENIDBERTable).IDColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property IDFIC() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property IDQMODE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property IDINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' IDDB is the last ID-group column, matching its position in AddColumns.
        ''' </summary>
        <ObroFen.Data.ColumnInfoAttribute()> Public Property IDDB() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
            End Set
        End Property

        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the last column in both the accessor list and the registration order.
        ''' </summary>
        <ObroFen.Data.ColumnInfoAttribute()> Public Property VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
            End Get  
            Set
                Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class

#End Region

#Region " Table USERDATZUIDBER "

Partial Public Class USERDATZUIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable


    ''' <summary>
    ''' Builds the same 13 columns as USERDATAENIDBERTable, under the table name USERDATZUIDBER. The
    ''' fields it assigns carry the same names and element types.
    ''' </summary>
    Protected Sub New()
        ' The base receives "USERDATZUIDBER" as the table name, with no parent table.
        MyBase.New("USERDATZUIDBER")
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
        ' PKEY is flagged as primary key immediately after it is created, as in the other tables.
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ' The same order applies here: every column field is assigned, AddColumns registers them,
        ' and then InitClass runs.
        AddColumns()
        InitClass()
    End Sub
    
End Class

#End Region

End Class
End Namespace
