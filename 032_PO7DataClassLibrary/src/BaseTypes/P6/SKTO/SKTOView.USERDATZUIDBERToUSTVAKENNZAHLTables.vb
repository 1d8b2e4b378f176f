' Defines typed, list-kind child tables nested in the SKTOView model view, each pairing a
' ModelTable subclass with a ModelRow subclass that exposes its columns as properties. Every table
' builds its ModelColumn objects in a constructor, registers them with the base Columns collection
' in a fixed order through AddColumns, and only then calls InitClass. New rows come from NewRow,
' which wraps a fresh typed row around the table and passes it through InitRow, so the primary key
' column starts out holding the row's RowIdentifier. Row properties reach back to the owning table
' through _container to find their column objects. Clone builds its copy with the protected
' parameterless constructor, which creates the same columns but no parent link.
Option Explicit On
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.SKTO
    Partial Public Class SKTOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The parameterless constructor is Protected, so outside code cannot call it; it is
            ''' used by Clone, which needs a table built without a parent. It sets up exactly the
            ''' same thirteen columns as the public constructor, so a clone and the table it came
            ''' from have matching column layouts.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                ' PKEY is the only column in this table flagged IsPKey, so it is the column
                ' InitRow fills with each new row's RowIdentifier. Like every column here, it gets
                ' an empty filter array, so no ModelColumnFilter applies to it.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                ' IDX is the only Integer column, and its default is 0 rather than Nothing; every
                ' String column in this table defaults to Nothing.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                ' The five ID-prefixed columns (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) use the
                ' same set of suffixes as the five VALUE-prefixed columns below. Those ten columns
                ' plus PKEY, REFPKEY and IDX give thirteen columns in total.
                IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                ' Every column field has to be assigned before this call. Otherwise AddColumns
                ' would pass Nothing to Columns.Add for any field not yet built.
                AddColumns()
                ' InitClass is called last, so the full column set is already registered with the
                ' base table by the time it runs. Keep this order if columns are added or removed.
                InitClass()
            End Sub

            ''' <summary>
            ''' This is the constructor used for a table that belongs to a parent SKTOTable; the
            ''' parent reference goes to the base constructor together with the table name. The
            ''' column setup below must stay identical to the protected constructor's, so that the
            ''' parented table and its clones stay in step.
            ''' </summary>
            Public Sub New(ByVal parentTable As SKTOTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                ' As in the protected constructor, AddColumns runs after all thirteen assignments
                ' and before InitClass.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the protected constructor, so it has fresh column objects and
            ''' no parent table. InitClone receives that new instance, and its result is returned as
            ''' the clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Columns are appended in a fixed order: PKEY, REFPKEY, IDX, the five ID columns, then
            ''' the five VALUE columns. Any code that depends on column position sees this order, so
            ''' PKEY comes first and VALUEDB is the thirteenth entry.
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
            ''' Both NewRow and the base class can route a freshly built row through this override.
            ''' It returns the same row object it was given, after seeding the key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The value stored in the base PrimaryKeyColumn is the row's own RowIdentifier, so
                ' each new row starts with a key taken from that identifier rather than Nothing.
                ' The DirectCast fails with an InvalidCastException if the row passed in is not a
                ' ModelRowBase.
                result.Item(MyBase.PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds the typed row around this table, so its properties can cast _container back
            ''' to USERDATZUIDBERTable, then seeds the primary key through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the concrete row class, matching the type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as the List kind; the other two complete tables in this view report
            ''' the same kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

            ''' <summary>
            ''' The row stores no values of its own. Each property delegates to the base Get and
            ''' Set, keyed by the matching column object of the owning table.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed in becomes the row's container, which is what every property
                ''' below casts _container to.
                ''' </summary>
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The DirectCast assumes the row's container is a USERDATZUIDBERTable; a row held
                ''' by any other table type would throw on access. The same pattern is used by every
                ''' property in this row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is the only Integer-typed property, backed by IDXColumn, whose column
                ''' default is 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ID and the four ID-suffixed properties after it follow the identical Get and Set
                ''' pattern, each bound to its own column.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The VALUE group mirrors the ID group column for column.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the last property and matches the last column added by AddColumns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same structure as USERDATZUIDBERTable, but with eight columns: the five ID-prefixed
        ''' columns are absent, leaving PKEY, REFPKEY, IDX and the five VALUE-prefixed columns.
        ''' </summary>
        Public Class USTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly, so they can only be assigned in a constructor; each
            ''' constructor assigns all eight before AddColumns reads them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only Integer column here and defaults to 0.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Protected so that only Clone and derived code can call it; it produces a table with
            ''' no parent but the same eight columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("UST")
                ' PKEY is the only column flagged IsPKey, so it receives each new row's
                ' RowIdentifier in InitRow.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                ' The order is the same as in the other tables: assign every field, register the
                ' columns, then call InitClass.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public entry point for a UST table attached to a parent SKTOTable. Its column setup
            ''' must match the protected constructor's so clones keep the same schema.
            ''' </summary>
            Public Sub New(ByVal parentTable As SKTOTable)
                MyBase.New("UST", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is built through the protected constructor, so it has no parent, and
            ''' InitClone supplies whatever the base copy step adds.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USTTable())
            End Function

            ''' <summary>
            ''' Registers eight columns, so PKEY is first and VALUEDB is eighth in Columns.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Seeds the primary key with the row's RowIdentifier and returns the same row
            ''' instance.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a USTRow already carrying its key, because InitRow runs before the row is
            ''' handed out.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USTRow)
                End Get
            End Property

            ''' <summary>
            ''' UST is reported as a List table, like the other complete tables here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

            ''' <summary>
            ''' Every property casts _container to USTTable, so this row type only works inside a
            ''' USTTable.
            ''' </summary>
            Public Class USTRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes go through the table's PKEYColumn. Overwriting the value
                ''' replaces the RowIdentifier that InitRow stored there.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer-typed, backed by IDXColumn with default 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(DirectCast(_container, USTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(DirectCast(_container, USTTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The five VALUE-family properties share one pattern: cast the container, then Get
                ''' or Set on the matching column.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the last property, mirroring the eighth column added by AddColumns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Schema identical to USTTable (eight columns with the same names and types); only the
        ''' table name and the row type differ.
        ''' </summary>
        Public Class USTVAKENNZAHLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These ReadOnly fields are set only in the constructors and are used both by
            ''' AddColumns and by the row properties.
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
            ''' Protected constructor for Clone; it builds the full column set without a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USTVAKENNZAHL")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                ' AddColumns needs all eight fields assigned first, and InitClass must come after
                ' the columns are registered.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor used when the table sits under a parent SKTOTable; the table name
            ''' and parent go to the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As SKTOTable)
                MyBase.New("USTVAKENNZAHL", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is made without a parent via the protected constructor and then passed
            ''' through InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USTVAKENNZAHLTable())
            End Function

            ''' <summary>
            ''' Column order is PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
            ''' VALUEDB, the same as in USTTable.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Stores the row's RowIdentifier in the primary key column (PKEY, the only IsPKey
            ''' column) and returns the row unchanged otherwise.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the typed row bound to this table and seeds its key before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USTVAKENNZAHLRow(Me))
            End Function

            ''' <summary>
            ''' Must stay in line with the class that NewRow instantiates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USTVAKENNZAHLRow)
                End Get
            End Property

            ''' <summary>
            ''' Another List-kind table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor over a USTVAKENNZAHLTable row; each property depends on _container
            ''' being that table type.
            ''' </summary>
            Public Class USTVAKENNZAHLRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed in becomes the container that each property casts back to
                ''' USTVAKENNZAHLTable.
                ''' </summary>
                Public Sub New(ByVal table As USTVAKENNZAHLTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Backed by PKEYColumn, which InitRow fills with the RowIdentifier when the row is
                ''' created through NewRow.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTVAKENNZAHLTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTVAKENNZAHLTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTVAKENNZAHLTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTVAKENNZAHLTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer property over IDXColumn; an unset column default is 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(DirectCast(_container, USTVAKENNZAHLTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(DirectCast(_container, USTVAKENNZAHLTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTVAKENNZAHLTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTVAKENNZAHLTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTVAKENNZAHLTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTVAKENNZAHLTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTVAKENNZAHLTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTVAKENNZAHLTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTVAKENNZAHLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTVAKENNZAHLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last of the eight properties, matching the final column in AddColumns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USTVAKENNZAHLTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, USTVAKENNZAHLTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class WÄHRBEZTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' WÄHRBEZTable declares the same eight ReadOnly column fields as USTTable, but no
            ''' constructor here assigns them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' VALUEColumn and the four VALUE-suffixed fields after it follow the same naming as in
            ''' the other tables.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDBColumn closes the field list, matching the position VALUEDB holds in the
            ''' other tables' column order.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        End Class

    End Class
End Namespace
