' Defines typed in-memory tables nested in K067View, each pairing a ModelTable subclass with a
' ModelRow subclass that exposes one property per column. A table creates its ModelColumn fields,
' registers them with Columns in a fixed order through AddColumns, and then calls InitClass.
' NewRow builds a row bound to the table, and InitRow copies the row's RowIdentifier into the
' primary key column. Row properties reach their column by casting the row's _container back to
' the owning table, so a row works only inside the table type it was built for. Every table here
' that has a TableKind reports UserData.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K067

Partial Public Class K067View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Tables"
#Region "n_RANGKETable"

    Partial Public Class RANGKETable
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' Builds a fresh RANGKETable with the parameterless constructor and lets the base
        ''' InitClone fill it, so the result is a RANGKETable rather than a plain ModelTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New K067View.RANGKETable)
        End Function

        ''' <summary>
        ''' Registers the eight column fields in a fixed order that matches the first eight columns
        ''' of REINPKEYTable: PKEY, REFPKEY, IDX, then the VALUE group. Every field must already be
        ''' assigned when this runs, or Nothing would be added in its place.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Writes the row's RowIdentifier into whatever column the base reports as
        ''' PrimaryKeyColumn, so a new row carries a key before the caller sets any values. The same
        ''' row object is returned, which lets NewRow chain the call.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Binds the new row to this table through its constructor, then keys it through InitRow.
        ''' Rows made any other way miss that key step.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New RANGKERow(Me))
        End Function

        ''' <summary>
        ''' Reports the nested row class, so code that works with the base type can tell which
        ''' concrete row this table produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RANGKETable.RANGKERow)
            End Get
        End Property

        #Region "n_RANGKERow"

        ''' <summary>
        ''' Typed row for RANGKETable. Each property below reads or writes one column through the
        ''' table's matching column field, so values live in the base row storage and not in fields
        ''' of this class.
        ''' </summary>
        Public Class RANGKERow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The parameter type restricts rows to RANGKETable, and the property casts below
            ''' depend on _container holding that table.
            ''' </summary>
            Public Sub New(table As RANGKETable)
                MyBase.New(table)
            End Sub

        #Region "PKEY"
            ''' <summary>
            ''' DirectCast throws InvalidCastException if _container is not a RANGKETable. The
            ''' table's PKEY column receives the RowIdentifier when the row comes from NewRow.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, RANGKETable).PKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, RANGKETable).PKEYColumn, value)
                End Set
            End Property
        #End Region

        #Region "REFPKEY"
            Public Property REFPKEY As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, RANGKETable).REFPKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, RANGKETable).REFPKEYColumn, value)
                End Set
            End Property
        #End Region

        #Region "IDX"
            ''' <summary>
            ''' This is the only non-string column in the row. It is read and written as an Integer
            ''' through IDXColumn.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return MyBase.Get(DirectCast(Me._container, RANGKETable).IDXColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(Me._container, RANGKETable).IDXColumn, value)
                End Set
            End Property
        #End Region

        #Region "VALUE"
            ''' <summary>
            ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB share one naming group
            ''' and follow the same get/set pattern, each through its own column field.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, RANGKETable).VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, RANGKETable).VALUEColumn, value)
                End Set
            End Property
        #End Region

        #Region "VALUEFIC"
            Public Property VALUEFIC As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, RANGKETable).VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, RANGKETable).VALUEFICColumn, value)
                End Set
            End Property
        #End Region

        #Region "VALUEQMODE"
            Public Property VALUEQMODE As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, RANGKETable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, RANGKETable).VALUEQMODEColumn, value)
                End Set
            End Property
        #End Region

        #Region "VALUEINFOCONDPARAM"
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, RANGKETable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, RANGKETable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
        #End Region

        #Region "VALUEDB"
            Public Property VALUEDB As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, RANGKETable).VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, RANGKETable).VALUEDBColumn, value)
                End Set
            End Property
        #End Region

        End Class

        #End Region

        ''' <summary>
        ''' Classifies this table as user data for the base framework. REINPKEYTable and
        ''' USERDATAENIDBERTable return the same kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.UserData
            End Get
        End Property

    End Class

    #End Region

#End Region

#Region "Table REINPKEY"
    ''' <summary>
    ''' A table named "REINPKEY" with the same eight columns as RANGKETable plus VALUE1 and VALUE2,
    ''' ten in all. Unlike RANGKETable, it declares and builds its own column fields.
    ''' </summary>
    Public Class REINPKEYTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The fields are ReadOnly, so they can be assigned only inside a constructor. That is why
        ''' both constructors repeat the full set of assignments.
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
        ''' VALUE1 and VALUE2 are the two columns this table has beyond the eight-column set used by
        ''' RANGKETable.
        ''' </summary>
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)

        ''' <summary>
        ''' The parameterless constructor passes only the table name to the base, with no parent
        ''' table. Clone uses it to get an empty instance for InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("REINPKEY")
            ' PKEY is the only column built with IsPKey = True. InitRow writes RowIdentifier
            ' through the base PrimaryKeyColumn.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' IDX receives 0 as its second argument. Every string column in this table receives
            ' Nothing instead.
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            ' Runs only after all ten fields are assigned, so Columns receives real column
            ' objects. Moving this call above any assignment would register Nothing for that
            ' column.
            AddColumns()
            ' Called last, once the column set is complete, in both constructors.
            InitClass()
        End Sub

        ''' <summary>
        ''' Used when the table hangs under a K067Table. It passes that parent to the base along
        ''' with the name, then builds the same ten columns as the parameterless constructor. Any
        ''' change to the column list must be made in both constructors.
        ''' </summary>
        Public Sub New(parentTable As K067Table)
            MyBase.New("REINPKEY", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Uses the protected parameterless constructor, so the copy starts without a parent before
        ''' the base InitClone works on it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New K067View.REINPKEYTable())
        End Function

        ''' <summary>
        ''' Registration order gives PKEY first and VALUE2 last. For example, ten Add calls place
        ''' IDX third and VALUE1 ninth.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            Me.Columns.Add(VALUE2Column)
        End Sub

        ''' <summary>
        ''' Keys each new row with its RowIdentifier through the base PrimaryKeyColumn. This mirrors
        ''' RANGKETable and USERDATAENIDBERTable.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The only path shown here that both creates a REINPKEYRow and keys it through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New REINPKEYRow(Me))
        End Function

        ''' <summary>
        ''' Returns the nested REINPKEYRow type to match what NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(REINPKEYTable.REINPKEYRow)
            End Get
        End Property

#Region "n_REINPKEYRow"
        ''' <summary>
        ''' Typed row for REINPKEYTable, with ten properties that map one-to-one onto the table's
        ''' ten column fields.
        ''' </summary>
        Public Class REINPKEYRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As REINPKEYTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each accessor casts _container to REINPKEYTable to reach the column field. A row
            ''' attached to another table type fails here with InvalidCastException.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, REINPKEYTable).PKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, REINPKEYTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, REINPKEYTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, REINPKEYTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Integer counterpart of IDXColumn. The column's second constructor argument is 0.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return MyBase.Get(DirectCast(Me._container, REINPKEYTable).IDXColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(Me._container, REINPKEYTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, REINPKEYTable).VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, REINPKEYTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, REINPKEYTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, REINPKEYTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, REINPKEYTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, REINPKEYTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, REINPKEYTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, REINPKEYTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, REINPKEYTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, REINPKEYTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 and VALUE2 exist only on this row type among the three row classes shown.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, REINPKEYTable).VALUE1Column)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, REINPKEYTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, REINPKEYTable).VALUE2Column)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, REINPKEYTable).VALUE2Column, value)
                End Set
            End Property

        End Class
#End Region

        ''' <summary>
        ''' Reports UserData, the same kind as the other two tables shown.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.UserData
            End Get
        End Property

    End Class

#End Region

#Region "Table USERDATAENIDBER"
    ''' <summary>
    ''' A table named "USERDATAENIDBER" with thirteen columns: PKEY, REFPKEY and IDX, then an ID
    ''' group and a VALUE group. Each group has the same five suffixes: none, FIC, QMODE,
    ''' INFOCONDPARAM and DB.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        ''' <summary>
        ''' These five ID columns parallel the five VALUE columns below, suffix for suffix.
        ''' </summary>
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' The VALUE group repeats the five-column set that RANGKETable and REINPKEYTable also
        ''' carry.
        ''' </summary>
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' A parentless constructor that Clone relies on. It builds all thirteen columns before
        ''' AddColumns and InitClass, in the same order as the public constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' Safe to call only here, after the last ReadOnly field (VALUEDBColumn) is assigned.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches the table to a K067Table parent and otherwise matches the protected constructor
        ''' line for line. A column added to one must be added to the other and to AddColumns.
        ''' </summary>
        Public Sub New(parentTable As K067Table)
            MyBase.New("USERDATAENIDBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds an empty USERDATAENIDBERTable through the protected constructor for InitClone to
        ''' fill.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New K067View.USERDATAENIDBERTable)
        End Function

        ''' <summary>
        ''' Thirteen Add calls in field order. For example, the ID group takes places four to eight
        ''' and the VALUE group takes places nine to thirteen.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(IDColumn)
            Me.Columns.Add(IDFICColumn)
            Me.Columns.Add(IDQMODEColumn)
            Me.Columns.Add(IDINFOCONDPARAMColumn)
            Me.Columns.Add(IDDBColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Keys a new row with its RowIdentifier. PKEY is the only column here flagged IsPKey.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a USERDATAENIDBERRow bound to this table and keys it before returning it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New USERDATAENIDBERRow(Me))
        End Function

        ''' <summary>
        ''' Returns the nested row type, in step with NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
            End Get
        End Property

#Region "n_USERDATAENIDBERRow"

        ''' <summary>
        ''' Typed row for USERDATAENIDBERTable, with thirteen properties, one per column field of
        ''' the owning table.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Casts _container to USERDATAENIDBERTable on every get and set. No column reference
            ''' is cached in the row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ID and its four suffixed siblings read and write the ID group columns, in the same
            ''' way as the VALUE group properties that follow.
            ''' </summary>
            Public Property ID As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE here maps to this table's own VALUEColumn, which is separate from the
            ''' same-named columns in RANGKETable and REINPKEYTable.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

        ''' <summary>
        ''' Reports UserData, like RANGKETable and REINPKEYTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.UserData
            End Get
        End Property

    End Class

#End Region


#Region "Table USERDATZUIDBER"
    Partial Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

    End Class

#End Region

End Class
End Namespace
