' Defines record tables that belong to a VGARTable parent. Three of them hold PKEY, REFPKEY, IDX
' and five VALUE string columns, and a fourth adds VALUE1 to VALUE4. Each table creates its column
' objects as instance fields and registers them with Columns in its constructor before InitClass
' runs. Rows come from NewRow, which sets the key through InitRow. The nested row classes keep no
' values of their own: their properties cast _container back to the owning table and read or write
' through that table's column objects.
Option Explicit On
Option Infer Off

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.VGAR

    Partial Public Class VGARView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class ANSCHLUAKTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY (STRING)
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY",, New ModelColumnFilter() {}) With {.IsPKey = True}

            ''' <summary>
            ''' REFPKEY (STRING)
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY",, New ModelColumnFilter() {})

            ''' <summary>
            ''' IDX (INTEGER)
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUE (STRING)
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEFIC (STRING)
            ''' </summary>
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEQMODE (STRING)
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEINFOCONDPARAM (STRING)
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEDB (STRING)
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB",, New ModelColumnFilter() {})

            ''' <summary>
            ''' Builds a table with no parent. Clone uses this constructor to get a blank
            ''' ANSCHLUAKTTable to hand to InitClone.
            ''' </summary>
            Protected Sub New()
                ' Both constructors pass the same table name to the base. Changing only one would
                ' give clones a different name from tables created under a VGARTable.
                MyBase.New("ANSCHLUAKT")
                ' AddColumns must run before InitClass, so the column list is complete when
                ' InitClass is called.
                AddColumns()
                ' InitClass comes last in both constructors, after all eight columns are
                ' registered.
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to a VGARTable. It repeats the protected constructor's setup, so
            ''' parented tables and cloned tables get the same columns in the same order.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARTable)
                ' The parent is passed only to the base constructor; this class keeps no reference
                ' of its own to it.
                MyBase.New("ANSCHLUAKT", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Instance field initializers run again inside the new ANSCHLUAKTTable, so the clone
            ''' starts with its own column objects, not the original's. InitClone then works on that
            ''' fresh instance and its result is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The parameterless constructor is used here, so the instance given to InitClone
                ' has no parent table.
                Return InitClone(New ANSCHLUAKTTable())
            End Function

            ''' <summary>
            ''' Registers every column field with the table in declaration order. A column field
            ''' left out of this list would still exist, and the row class could still name it, but
            ''' it would not be in Columns.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY goes first and is the only column here built with IsPKey set to True.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                ' IDX is the only Integer column and the only one given an explicit default of 0.
                ' The string columns omit the default argument.
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                ' VALUEDB is added last, so it is the eighth entry in Columns.
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Copies the row's RowIdentifier into the table's PrimaryKeyColumn and returns the
            ''' same row object. PKEY is the only column here flagged IsPKey, so new rows start with
            ''' a key taken from their identifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' This assignment goes through the row's default indexer with a column object, the
                ' same route the typed properties take through Get and Set.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Constructs a row bound to this table and passes it through InitRow. A row created
            ''' directly with New ANSCHLUAKTRow skips InitRow and gets no key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Me is passed so the row's properties can later cast their container back to
                ' ANSCHLUAKTTable.
                Return InitRow(New ANSCHLUAKTRow(Me))
            End Function

            ''' <summary>
            ''' RowType must name the same class that NewRow constructs; if one changes without the
            ''' other, callers that rely on RowType see a different class from the rows actually
            ''' produced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ANSCHLUAKTRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports the table as enumTableKind.Logical. All three complete tables in this file
            ''' return this same kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Logical
                End Get
            End Property

            ''' <summary>
            ''' Typed view of one record. Each property reads or writes the value held in the base
            ''' row for one column of the owning ANSCHLUAKTTable.
            ''' </summary>
            Public Class ANSCHLUAKTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Takes the owning table, and NewRow passes Me. The properties expect _container
                ''' to be an ANSCHLUAKTTable.
                ''' </summary>
                Sub New(ByVal table As ANSCHLUAKTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY (STRING)
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' CType on _container throws InvalidCastException if the row's container
                        ' is not an ANSCHLUAKTTable, so these rows only work inside their own
                        ' table type.
                        Return MyBase.Get(CType(Me._container, ANSCHLUAKTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Setting PKEY overwrites the RowIdentifier value that InitRow wrote when
                        ' the row was created.
                        MyBase.Set(CType(Me._container, ANSCHLUAKTTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY (STRING)
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY is stored only through the column object. The row has no backing
                        ' field, so reading and writing the column by name goes to the same value.
                        Return MyBase.Get(CType(Me._container, ANSCHLUAKTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, ANSCHLUAKTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX (INTEGER)
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        ' The IDX getter returns whatever the base Get yields for the Integer
                        ' column, whose declared default is 0.
                        Return MyBase.Get(CType(Me._container, ANSCHLUAKTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        ' The assignment goes through the base Set, so any handling the base row
                        ' applies on write also applies to IDX.
                        MyBase.Set(CType(Me._container, ANSCHLUAKTTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE (STRING)
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        ' VALUE and the VALUE-prefixed properties below follow the same
                        ' cast-then-Get pattern, each bound to its own column field.
                        Return MyBase.Get(CType(Me._container, ANSCHLUAKTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, ANSCHLUAKTTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC (STRING)
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        ' VALUEFIC reads through VALUEFICColumn of the table the row belongs to.
                        ' Another table's column object of the same name is a separate instance.
                        Return MyBase.Get(CType(Me._container, ANSCHLUAKTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, ANSCHLUAKTTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEQMODE (STRING)
                ''' </summary>
                Public Property VALUEQMODE() As String
                    Get
                        ' A getter that named the wrong column field would still compile, since
                        ' every string column has the same type. Each property must keep naming
                        ' its own column.
                        Return MyBase.Get(CType(Me._container, ANSCHLUAKTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, ANSCHLUAKTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEINFOCONDPARAM (STRING)
                ''' </summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        ' VALUEINFOCONDPARAM is read through the column with that exact name.
                        Return MyBase.Get(CType(Me._container, ANSCHLUAKTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, ANSCHLUAKTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB (STRING)
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        ' VALUEDB is the last column registered in AddColumns.
                        Return MyBase.Get(CType(Me._container, ANSCHLUAKTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writes go through the owning table's column object, so a row from a
                        ' clone writes to the clone's columns.
                        MyBase.Set(CType(Me._container, ANSCHLUAKTTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same layout as ANSCHLUAKTTable, but under the table name AUSLFAKT and with its own row
        ''' class. Its columns are declared separately, so a schema change made in one of these
        ''' tables is not carried into the others.
        ''' </summary>
        Public Class AUSLFAKTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY (STRING)
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY",, New ModelColumnFilter() {}) With {.IsPKey = True}

            ''' <summary>
            ''' REFPKEY (STRING)
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY",, New ModelColumnFilter() {})

            ''' <summary>
            ''' IDX (INTEGER)
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUE (STRING)
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEFIC (STRING)
            ''' </summary>
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEQMODE (STRING)
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEINFOCONDPARAM (STRING)
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEDB (STRING)
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB",, New ModelColumnFilter() {})

            ''' <summary>
            ''' Parameterless and protected. Its only caller shown is Clone, which needs an instance
            ''' without a parent.
            ''' </summary>
            Protected Sub New()
                ' This string must match the one in the public constructor just below.
                MyBase.New("AUSLFAKT")
                ' Columns are registered before InitClass, as in the other tables.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates the table under a VGARTable. The column setup is identical to the
            ''' parameterless path.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARTable)
                MyBase.New("AUSLFAKT", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns what InitClone produces from a new AUSLFAKTTable. Because field initializers
            ''' run per instance, that new table already has its own column objects.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AUSLFAKTTable())
            End Function

            ''' <summary>
            ''' Adds the eight column fields in declaration order. The order of these calls fixes
            ''' the order of Columns.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY is registered first. It carries IsPKey, so InitRow's PrimaryKeyColumn
                ' refers to this table's key column.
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
                ' New rows get their RowIdentifier as their primary key value before NewRow
                ' returns them.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' NewRow is the route that applies InitRow. Rows built with New AUSLFAKTRow directly
            ''' start without that key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AUSLFAKTRow(Me))
            End Function

            ''' <summary>
            ''' Must stay in step with the class NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(AUSLFAKTRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports Logical, like the ANSCHLUAKT and AUSWGR tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Logical
                End Get
            End Property

            ''' <summary>
            ''' Row class for AUSLFAKT. Its properties cast _container to AUSLFAKTTable, so it
            ''' cannot read through an ANSCHLUAKTTable even though the column names are the same.
            ''' </summary>
            Public Class AUSLFAKTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' NewRow passes Me here, and that table becomes what the property casts expect to
                ''' find in _container.
                ''' </summary>
                Sub New(ByVal table As AUSLFAKTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY (STRING)
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' CType throws InvalidCastException if _container is not an AUSLFAKTTable.
                        Return MyBase.Get(CType(Me._container, AUSLFAKTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Replacing PKEY discards the identifier value that InitRow assigned at
                        ' creation.
                        MyBase.Set(CType(Me._container, AUSLFAKTTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY (STRING)
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY has no backing field on the row. Its value lives only in the
                        ' base storage behind Get and Set.
                        Return MyBase.Get(CType(Me._container, AUSLFAKTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, AUSLFAKTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX (INTEGER)
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        ' IDX is the only Integer property. Its column is built with an explicit
                        ' default of 0.
                        Return MyBase.Get(CType(Me._container, AUSLFAKTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(CType(Me._container, AUSLFAKTTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE (STRING)
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        ' VALUE and the four VALUE-prefixed properties below share one pattern:
                        ' cast the container, then pick the column field with the matching name.
                        Return MyBase.Get(CType(Me._container, AUSLFAKTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, AUSLFAKTTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC (STRING)
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        ' VALUEFIC is bound to VALUEFICColumn of the AUSLFAKT table instance that
                        ' owns the row.
                        Return MyBase.Get(CType(Me._container, AUSLFAKTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, AUSLFAKTTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEQMODE (STRING)
                ''' </summary>
                Public Property VALUEQMODE() As String
                    Get
                        ' Every string property resolves its column at each call instead of
                        ' caching it, so the value always comes from the table currently held in
                        ' _container.
                        Return MyBase.Get(CType(Me._container, AUSLFAKTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, AUSLFAKTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEINFOCONDPARAM (STRING)
                ''' </summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        ' VALUEINFOCONDPARAM follows the same cast-then-Get path as the other
                        ' properties.
                        Return MyBase.Get(CType(Me._container, AUSLFAKTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, AUSLFAKTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB (STRING)
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        ' VALUEDB is the eighth registered column.
                        Return MyBase.Get(CType(Me._container, AUSLFAKTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        ' The write goes through the base Set on this table's column object.
                        MyBase.Set(CType(Me._container, AUSLFAKTTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Third table with the same eight columns, named AUSWGR. Like the other two, it keeps its
        ''' own column instances and its own row class.
        ''' </summary>
        Public Class AUSWGRTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY (STRING)
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY",, New ModelColumnFilter() {}) With {.IsPKey = True}

            ''' <summary>
            ''' REFPKEY (STRING)
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY",, New ModelColumnFilter() {})

            ''' <summary>
            ''' IDX (INTEGER)
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUE (STRING)
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEFIC (STRING)
            ''' </summary>
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEQMODE (STRING)
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEINFOCONDPARAM (STRING)
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEDB (STRING)
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB",, New ModelColumnFilter() {})

            ''' <summary>
            ''' Protected constructor for parentless instances. Clone relies on it.
            ''' </summary>
            Protected Sub New()
                ' The table name given here and in the public constructor must be the same string.
                MyBase.New("AUSWGR")
                ' AddColumns before InitClass, the same order used throughout this file.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructs the table under a VGARTable and runs the same column setup as the
            ''' protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARTable)
                MyBase.New("AUSWGR", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh AUSWGRTable, which has its own new column objects, and returns what
            ''' InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AUSWGRTable())
            End Function

            ''' <summary>
            ''' Registration order here decides the order of Columns. It matches the field
            ''' declaration order above.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY first, and the only column in this table marked as the key.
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
                ' Puts the row's RowIdentifier into the key column, giving each row from NewRow a
                ' key it did not have to be handed.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the row with Me as its table and applies InitRow, so the key is present as
            ''' soon as the caller receives the row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AUSWGRRow(Me))
            End Function

            ''' <summary>
            ''' Kept in line with NewRow, which constructs AUSWGRRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(AUSWGRRow)
                End Get
            End Property

            ''' <summary>
            ''' Logical, the same value the other two tables report.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Logical
                End Get
            End Property

            ''' <summary>
            ''' Typed row for AUSWGR. Every property reaches its value through AUSWGRTable's column
            ''' fields.
            ''' </summary>
            Public Class AUSWGRRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table given here becomes the container whose type the properties cast to.
                ''' </summary>
                Sub New(ByVal table As AUSWGRTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY (STRING)
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' If the container is not an AUSWGRTable, CType throws
                        ' InvalidCastException.
                        Return MyBase.Get(CType(Me._container, AUSWGRTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' A new PKEY replaces the identifier copied in by InitRow.
                        MyBase.Set(CType(Me._container, AUSWGRTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY (STRING)
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY is read from base row storage through its column object. The row
                        ' holds no copy of it.
                        Return MyBase.Get(CType(Me._container, AUSWGRTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, AUSWGRTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX (INTEGER)
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        ' The IDX column is declared with default 0, unlike the string columns,
                        ' which give no default.
                        Return MyBase.Get(CType(Me._container, AUSWGRTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(CType(Me._container, AUSWGRTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE (STRING)
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        ' VALUE reads the column named VALUE. The VALUE-prefixed properties below
                        ' each use their own column.
                        Return MyBase.Get(CType(Me._container, AUSWGRTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, AUSWGRTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC (STRING)
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        ' VALUEFIC goes to the VALUEFICColumn of the table that owns this row.
                        Return MyBase.Get(CType(Me._container, AUSWGRTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, AUSWGRTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEQMODE (STRING)
                ''' </summary>
                Public Property VALUEQMODE() As String
                    Get
                        ' VALUEQMODE reads through the column with the same name, found on the
                        ' owning table.
                        Return MyBase.Get(CType(Me._container, AUSWGRTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, AUSWGRTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEINFOCONDPARAM (STRING)
                ''' </summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        ' VALUEINFOCONDPARAM uses the same cast-then-Get pattern as its
                        ' neighbours.
                        Return MyBase.Get(CType(Me._container, AUSWGRTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(Me._container, AUSWGRTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB (STRING)
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        ' VALUEDB maps to the last column registered in AddColumns.
                        Return MyBase.Get(CType(Me._container, AUSWGRTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        ' The write goes through the base Set on this table's column object.
                        MyBase.Set(CType(Me._container, AUSWGRTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class BETERMTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY (STRING)
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY",, New ModelColumnFilter() {}) With {.IsPKey = True}

            ''' <summary>
            ''' REFPKEY (STRING)
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY",, New ModelColumnFilter() {})

            ''' <summary>
            ''' IDX (INTEGER)
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUE (STRING)
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEFIC (STRING)
            ''' </summary>
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEQMODE (STRING)
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEINFOCONDPARAM (STRING)
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEDB (STRING)
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUE1 (STRING)
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUE2 (STRING)
            ''' </summary>
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUE3 (STRING)
            ''' </summary>
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3",, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUE4 (STRING)
            ''' </summary>
            Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4",, New ModelColumnFilter() {})

            ''' <summary>
            ''' Parameterless constructor for BETERM. It uses the same
            ''' name-then-AddColumns-then-InitClass sequence as the other tables.
            ''' </summary>
            Protected Sub New()
                ' The table name passed to the base is BETERM.
                MyBase.New("BETERM")
                ' BETERMTable declares twelve column fields, VALUE1 to VALUE4 on top of the eight
                ' shared with the other tables. A field becomes part of the table only if this
                ' AddColumns adds it.
                AddColumns()
                ' InitClass runs after AddColumns, so it is called once the column list has been
                ' filled.
                InitClass()
            End Sub

        End Class

    End Class

End Namespace
