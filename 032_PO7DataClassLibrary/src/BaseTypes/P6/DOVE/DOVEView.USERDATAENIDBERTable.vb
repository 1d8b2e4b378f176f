' Defines typed table and row classes nested in DOVEView, where each table passes a fixed name to
' the ModelTable base, registers a set of ModelColumn fields and creates rows whose primary key is
' seeded from the row's RowIdentifier. Data moves from a table's column fields into its rows:
' every typed row property casts the row's _container back to the owning table and uses that
' table's column object as the key for the base Get(Of T) and Set(Of T). Construction order
' matters: the base constructor runs first, then the field initializers build the column objects,
' then AddColumns registers them, and InitClass runs last. Clone builds an empty table through the
' protected constructor and hands it to InitClone.
Namespace BaseTypes.P6.DOVE
Partial Public Class DOVEView
    Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        Partial Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Every accessor in this row casts _container to USERDATAENIDBERTable and uses that
            ''' table's matching column field as the key, so the row works only while its container
            ''' is that table type; any other reference type makes CType throw InvalidCastException
            ''' before Get or Set is reached.
            ''' </summary>
            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    ' The setter writes through Set(Of String) on the same column the getter
                    ' reads, so a value stored here comes back unchanged from the getter on this
                    ' row.
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The read and write go through VALUEColumn of the owning table, not through any field
            ''' of the row, so two rows of one table share the column object but keep separate
            ''' values.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property and VALUEDB below follow the same pattern as the others: cast the
            ''' container, select the column, delegate to Get or Set.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Table type with thirteen columns, built around a string key, a string back-reference, an
    ''' integer index and parallel ID-prefixed and VALUE-prefixed string columns; its rows are
    ''' USERDATZUIDBERRow.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The only column created with IsPKey set to True; every other column in this table keeps
        ''' the initializer's value for that flag.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' The only non-string column; it is typed Integer and given 0 as the second constructor
        ''' argument, where the string columns are given Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' The five ID-prefixed columns here share their suffixes (none, FIC, QMODE, INFOCONDPARAM,
        ''' DB) with the five VALUE-prefixed columns below; all ten are String.
        ''' </summary>
        Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' The parameterless constructor is Protected and creates a table with no parent; Clone
        ''' uses it to get a fresh instance of the same type.
        ''' </summary>
        Protected Sub New()
            ' Both constructors pass the same literal name to the base, so a clone and a table
            ' built under a parent carry the same table name.
            MyBase.New("USERDATZUIDBER")
            ' In VB, field initializers run after MyBase.New and before this line, so all column
            ' objects already exist when AddColumns adds them; InitClass then runs with the
            ' Columns collection fully populated.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' A Sub New with no access modifier is Public, so any code holding a DOVETable can create
        ''' this table attached to that parent.
        ''' </summary>
        Sub New(ByVal parentTable As DOVETable)
            MyBase.New("USERDATZUIDBER", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Clone passes an empty, parentless table of this exact type to InitClone, so the result
        ''' keeps the USERDATZUIDBER name, columns and row type rather than falling back to a base
        ''' table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New USERDATZUIDBERTable)
        End Function

        ''' <summary>
        ''' Columns are added in the same order as the field declarations, so their positions in
        ''' Columns match that order: PKEY first, REFPKEY second, IDX third, then the ID group and
        ''' the VALUE group.
        ''' </summary>
        Protected Sub AddColumns()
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

        ''' <summary>
        ''' Writes the row's RowIdentifier into the column the base exposes as PrimaryKeyColumn and
        ''' returns the same row object, so a new row starts with a key value instead of the PKEY
        ''' column's initial Nothing.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Each new row is bound to this table through its constructor before InitRow seeds the
        ''' key, so the typed properties can cast _container at once.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        ''' <summary>
        ''' Reports the nested row class, so code working only with the base table can learn which
        ''' concrete row type this table produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Each of the three tables in this declaration returns TableB here; the value is fixed and
        ''' does not depend on table state.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.TableB
            End Get
        End Property

        ''' <summary>
        ''' Typed row for USERDATZUIDBERTable; each property reads and writes one column of the
        ''' owning table via the base generic accessors.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Hands the table to the ModelRow base, which is where _container, used by every
            ''' property cast, comes from.
            ''' </summary>
            Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Assigning PKEY after NewRow replaces the value stored in PKEYColumn, the column
            ''' flagged IsPKey, so it overrides the RowIdentifier that InitRow wrote if that column
            ''' is the base PrimaryKeyColumn.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Uses Get(Of Integer) and Set(Of Integer) to match the column's Integer type; the
            ''' other properties of this row all use String.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The remaining properties of this row repeat the same cast and column lookup, one
            ''' property per registered column, including every VALUE-prefixed column.
            ''' </summary>
            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Table type with eight columns: string key, string back-reference, integer index and five
    ''' VALUE-prefixed string columns, with no ID-prefixed group; its construction, cloning and row
    ''' creation match USERDATZUIDBERTable.
    ''' </summary>
    Public Class VERFSTANDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The column flagged IsPKey for this table; a new row gets its key through InitRow, not
        ''' through this column's initializer value.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' Integer column given 0 as its second constructor argument; it is the only non-string
        ''' column of this table.
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Protected, parentless constructor that Clone relies on; it registers the same columns as
        ''' the public constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VERFSTAND")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The parent is passed to the base along with the fixed name VERFSTAND, then columns are
        ''' registered before InitClass runs.
        ''' </summary>
        Sub New(ByVal parentTable As DOVETable)
            MyBase.New("VERFSTAND", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Returns a copy through InitClone, based on an empty VERFSTANDTable, so the clone keeps
        ''' this table's type and columns.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New VERFSTANDTable)
        End Function

        ''' <summary>
        ''' Registers eight columns in declaration order, so the key is first and VALUEDB is last in
        ''' Columns.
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
        ''' Seeds PrimaryKeyColumn with the row's RowIdentifier and returns the same row instance,
        ''' as the other tables here do.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Binds the new VERFSTANDRow to this table, then seeds its key before returning it as
        ''' ModelRowBase.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New VERFSTANDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(VERFSTANDRow)
            End Get
        End Property
        ''' <summary>
        ''' Fixed to TableB, the same kind the other two tables report.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.TableB
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties cast _container to VERFSTANDTable; putting it in a container
        ''' of another type makes each accessor throw.
        ''' </summary>
        Public Class VERFSTANDRow
            Inherits ObroFen.Data.ModelRow

            Sub New(ByVal table As VERFSTANDTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Reading PKEY on a row from NewRow returns what InitRow stored if PKEYColumn is the
            ''' base PrimaryKeyColumn; assigning it overwrites that value.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, VERFSTANDTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VERFSTANDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, VERFSTANDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VERFSTANDTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer accessor; reads and writes use Get(Of Integer) and Set(Of Integer) against
            ''' IDXColumn.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, VERFSTANDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, VERFSTANDTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The five VALUE-prefixed properties below follow one pattern: cast the container,
            ''' select the column of the same name, delegate to Get or Set.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, VERFSTANDTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VERFSTANDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, VERFSTANDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VERFSTANDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, VERFSTANDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VERFSTANDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, VERFSTANDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VERFSTANDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, VERFSTANDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, VERFSTANDTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class VERZIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Same column set and order as VERFSTANDTable: key, back-reference, integer index and five
        ''' VALUE-prefixed strings, with PKEY flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Protected, parentless constructor used by Clone; it still runs AddColumns and InitClass
        ''' so the clone has all eight columns.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VERZID")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Attaches the table to its DOVETable parent with the fixed name VERZID, then registers
        ''' columns ahead of InitClass.
        ''' </summary>
        Sub New(ByVal parentTable As DOVETable)
            MyBase.New("VERZID", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Clone starts from an empty VERZIDTable, so InitClone works on an instance of the
        ''' matching type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New VERZIDTable)
        End Function

        ''' <summary>
        ''' Adds the eight columns in declaration order; positions in Columns follow that order.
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
        ''' Writes RowIdentifier into PrimaryKeyColumn so each new VERZID row starts with a key
        ''' value.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates the row bound to this table, then lets InitRow seed its key.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New VERZIDRow(Me))
        End Function

        ''' <summary>
        ''' Lets callers that see only the base table find the VERZIDRow type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(VERZIDRow)
            End Get
        End Property
        ''' <summary>
        ''' Reports TableB, a fixed value shared with the other two tables in this declaration.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.TableB
            End Get
        End Property

        Partial Public Class VERZIDRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' In this declaration VERZIDRow has no typed properties; its values can still be
            ''' reached through the base Item with this table's column fields, as InitRow does for
            ''' the key.
            ''' </summary>
            Sub New(ByVal table As VERZIDTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class
End Class
End Namespace
