' Defines three flat tables and the typed row accessors for them, all nested under
' BV_RT_FABASMANBERView, plus extra accessors for the partial RT_FABASMANBERRow. Each table builds
' the same eight columns in its constructor: a string PKEY flagged as primary key, a string
' REFPKEY, an Int32 IDX defaulting to 0, and five string value columns defaulting to Nothing. Each
' constructor then registers the columns through AddColumns and only afterwards calls InitClass.
' NewRow creates the table's own row type and passes it through InitRow, which writes the row's
' RowIdentifier into the primary key column. Typed row properties find their column by casting the
' row's container back to the owning table class. All three tables report enumTableKind.NoSave.
Option Explicit On

Imports PatConstants
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE
Partial Public Class BV_RT_FABASMANBERView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class RT_FABASMANBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class RT_FABASMANBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Each accessor in this partial row casts MyBase._container to RT_FABASMANBERTable and
            ''' passes that table's column object to the generic Get or Set. If the container is
            ''' another table type, DirectCast throws InvalidCastException. If it is Nothing,
            ''' reading the column field throws NullReferenceException.
            ''' </summary>
            Public Property VALUE() As System.String
                Get
                    ' The column is passed as the object held by the row's own table instance, not
                    ' looked up by name. A column object taken from another table instance
                    ' therefore cannot be swapped in here.
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASMANBERTable).VALUEColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASMANBERTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The same container-cast pattern as VALUE, aimed at VALUEFICColumn. These property
            ''' names match the column fields of the three tables below, so code moving values
            ''' between these row types can map them one-to-one by name.
            ''' </summary>
            Public Property VALUEFIC() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASMANBERTable).VALUEFICColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASMANBERTable).VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes VALUEQMODEColumn of the owning RT_FABASMANBERTable. It shares the
            ''' string type and Nothing-based handling of the other value accessors.
            ''' </summary>
            Public Property VALUEQMODE() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASMANBERTable).VALUEQMODEColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASMANBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Accessor for VALUEINFOCONDPARAMColumn. The string passes through the generic Get and
            ''' Set unchanged by any code shown here.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASMANBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASMANBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the last of the five value accessors. It follows the same order as the
            ''' column registration in the tables below.
            ''' </summary>
            Public Property VALUEDB() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASMANBERTable).VALUEDBColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASMANBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' RT_FABASSTGBERTable is a table named "RT_FABASSTGBER" with eight columns, and its rows are
    ''' RT_FABASSTGBERRow instances. Its structure is identical to RT_FABASDATBERTable and
    ''' RT_LZBASMANBERTable. Only the table name, the row class and the class used by Clone differ.
    ''' </summary>
    Public Class RT_FABASSTGBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The column fields are ReadOnly, so they can only be assigned inside a constructor. That
        ''' is why both constructors repeat the full set of assignments instead of sharing an
        ''' initializer method.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of System.String)
        ''' <summary>
        ''' REFPKEY is a plain string column with a Nothing default. Nothing in this class fills it,
        ''' so callers must set it on each row themselves.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)
        ''' <summary>
        ''' IDX is the only non-string column. Its default is 0, where every other column defaults
        ''' to Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of System.Int32)
        ''' <summary>
        ''' The five VALUE* columns are all strings with Nothing defaults, declared in the same
        ''' order in which AddColumns registers them.
        ''' </summary>
        Public ReadOnly VALUEColumn As ModelColumn(Of System.String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)

        ''' <summary>
        ''' The protected parameterless constructor gives no parent table to the base. Inside this
        ''' class it is used by Clone; from outside, only the parent-table constructor is reachable.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RT_FABASSTGBER")
            ' IsPKey is set through an object initializer after the column is constructed, which
            ' makes PKEY the only column flagged this way.
            Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            ' The second constructor argument is the column default. IDX uses 0 here because an
            ' Int32 column cannot hold Nothing as a meaningful default.
            Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB", Nothing)

            ' Every column field must be assigned before AddColumns runs. Otherwise Columns.Add
            ' would receive Nothing for any unassigned field. InitClass is called only after all
            ' eight columns are registered.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' This constructor passes the same table name as the protected constructor, plus the
        ''' parent table, to the base. It then builds a fresh set of column objects, so no two table
        ''' instances share column objects.
        ''' </summary>
        Public Sub New(parentTable As BV_RT_FABASMANBERTable)
            MyBase.New("RT_FABASSTGBER", parentTable)
            Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB", Nothing)

            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Clone builds a new table through the protected constructor, which creates its own column
        ''' objects and has no parent. It hands that table to InitClone and returns InitClone's
        ''' result as a ModelTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New RT_FABASSTGBERTable)
        End Function

        ''' <summary>
        ''' The order of the Add calls fixes the column order: PKEY, REFPKEY, IDX, then VALUE,
        ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. IDX is therefore the third
        ''' registered column.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Each new row's primary key item is overwritten with its RowIdentifier, so a row leaves
        ''' NewRow with PKEY already filled. The same row object is returned, which lets NewRow
        ''' return the initialized row directly.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' The return type is the base ModelRowBase, so callers needing typed properties must cast
        ''' the result to RT_FABASSTGBERRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New RT_FABASSTGBERRow(Me))
        End Function

        ''' <summary>
        ''' RowType names the same class that NewRow instantiates. The two must be changed together
        ''' if the row class is renamed or replaced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RT_FABASSTGBERRow)
            End Get
        End Property

        ''' <summary>
        ''' This table, like the other two below, returns enumTableKind.NoSave unconditionally.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.NoSave
            End Get
        End Property

        ''' <summary>
        ''' The typed row for RT_FABASSTGBERTable has one property per column. Each property reaches
        ''' its column by casting the container to RT_FABASSTGBERTable.
        ''' </summary>
        Public Class RT_FABASSTGBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The accessors below assume MyBase._container is an RT_FABASSTGBERTable. A row built
            ''' by NewRow receives Me as its table, which satisfies that assumption.
            ''' </summary>
            Public Sub New(table As RT_FABASSTGBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY starts out holding the RowIdentifier written by InitRow. Setting it here
            ''' replaces that value in the primary key column.
            ''' </summary>
            Public Property PKEY() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).PKEYColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY is not filled by NewRow or InitRow, so it reads as its Nothing default until
            ''' a caller sets it.
            ''' </summary>
            Public Property REFPKEY() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).REFPKEYColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Uses the Int32 versions of Get and Set. A fresh row reads 0 here through the column
            ''' default.
            ''' </summary>
            Public Property IDX() As System.Int32
                Get
                    Return Me.[Get](Of System.Int32)(DirectCast(MyBase._container, RT_FABASSTGBERTable).IDXColumn)
                End Get
                Set(value As System.Int32)
                    Me.[Set](Of System.Int32)(DirectCast(MyBase._container, RT_FABASSTGBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The four VALUE accessors and VALUEDB on this row carry the same names as those on
            ''' RT_FABASMANBERRow. The difference is that they resolve columns through
            ''' RT_FABASSTGBERTable.
            ''' </summary>
            Public Property VALUE() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).VALUEColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Column access for VALUEFIC, through the same cast-and-Get pattern as the other
            ''' properties of this row.
            ''' </summary>
            Public Property VALUEFIC() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).VALUEFICColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Accessor for VALUEQMODEColumn of the owning RT_FABASSTGBERTable.
            ''' </summary>
            Public Property VALUEQMODE() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).VALUEQMODEColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Accessor for VALUEINFOCONDPARAMColumn. Its value defaults to Nothing on a new row.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the last registered column of this table.
            ''' </summary>
            Public Property VALUEDB() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).VALUEDBColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASSTGBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' RT_FABASDATBERTable, named "RT_FABASDATBER", has exactly the same eight-column layout,
    ''' defaults and primary key as RT_FABASSTGBERTable. A change to one column list usually has to
    ''' be repeated in all three tables.
    ''' </summary>
    Public Class RT_FABASDATBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' As in the other tables, the ReadOnly fields are set only by the two constructors below.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of System.String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)
        ''' <summary>
        ''' IDX again is the only Int32 column, with a default of 0.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of System.Int32)
        Public ReadOnly VALUEColumn As ModelColumn(Of System.String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)

        ''' <summary>
        ''' Reached through Clone, which gives the copy its own column set without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RT_FABASDATBER")
            ' The primary key flag must stay on PKEY, because InitRow writes through
            ' MyBase.PrimaryKeyColumn rather than through PKEYColumn directly.
            Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB", Nothing)

            ' Columns are assigned first, registered second and InitClass is called last, matching
            ' the order in the other two tables.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The parent constructor takes a BV_RT_FABASMANBERTable and forwards it to the base with
        ''' the table name "RT_FABASDATBER".
        ''' </summary>
        Public Sub New(parentTable As BV_RT_FABASMANBERTable)
            MyBase.New("RT_FABASDATBER", parentTable)
            Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB", Nothing)

            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' InitClone receives a new RT_FABASDATBERTable rather than a copy built from this
        ''' instance's columns.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New RT_FABASDATBERTable)
        End Function

        ''' <summary>
        ''' Registration order matches the field declaration order, so positional access gives the
        ''' same column in all three tables.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' This is the same RowIdentifier-to-primary-key assignment used in the other two tables.
        ''' Here it runs for each row created by NewRow.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' The row is constructed with Me as its table before InitRow runs, so InitRow sees a row
        ''' already bound to this table.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New RT_FABASDATBERRow(Me))
        End Function

        ''' <summary>
        ''' RowType returns RT_FABASDATBERRow, the class NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RT_FABASDATBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Returns enumTableKind.NoSave, the same value as the other two tables.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.NoSave
            End Get
        End Property

        ''' <summary>
        ''' The row class for RT_FABASDATBERTable. Its properties cast the container to
        ''' RT_FABASDATBERTable, so it cannot be used with the other two tables.
        ''' </summary>
        Public Class RT_FABASDATBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table passed here should be the RT_FABASDATBERTable that the accessors later
            ''' cast MyBase._container to.
            ''' </summary>
            Public Sub New(table As RT_FABASDATBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Reads the value InitRow stored from RowIdentifier unless a caller has overwritten it
            ''' since.
            ''' </summary>
            Public Property PKEY() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).PKEYColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY remains Nothing until a caller assigns it.
            ''' </summary>
            Public Property REFPKEY() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).REFPKEYColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX goes through Get(Of Int32) and Set(Of Int32), and starts at the column default
            ''' of 0.
            ''' </summary>
            Public Property IDX() As System.Int32
                Get
                    Return Me.[Get](Of System.Int32)(DirectCast(MyBase._container, RT_FABASDATBERTable).IDXColumn)
                End Get
                Set(value As System.Int32)
                    Me.[Set](Of System.Int32)(DirectCast(MyBase._container, RT_FABASDATBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUE, resolved through this row's RT_FABASDATBERTable.
            ''' </summary>
            Public Property VALUE() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).VALUEColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUEFIC, resolved the same way.
            ''' </summary>
            Public Property VALUEFIC() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).VALUEFICColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUEQMODE.
            ''' </summary>
            Public Property VALUEQMODE() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).VALUEQMODEColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUEINFOCONDPARAM.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUEDB, the final column of RT_FABASDATBERTable.
            ''' </summary>
            Public Property VALUEDB() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).VALUEDBColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_FABASDATBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' RT_LZBASMANBERTable, named "RT_LZBASMANBER", repeats the same column layout. It uses its own
    ''' row class RT_LZBASMANBERRow.
    ''' </summary>
    Public Class RT_LZBASMANBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The column fields are assigned once per instance in a constructor and cannot be replaced
        ''' afterwards.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of System.String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)
        ''' <summary>
        ''' Int32 IDX column with a default of 0, as in the other tables.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of System.Int32)
        Public ReadOnly VALUEColumn As ModelColumn(Of System.String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)

        ''' <summary>
        ''' The protected constructor passes only the name to the base and is used by Clone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RT_LZBASMANBER")
            ' PKEY is the column flagged IsPKey, and it receives RowIdentifier in InitRow.
            Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB", Nothing)

            ' Registration has to follow the field assignments. InitClass runs last.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The public constructor links the table to a BV_RT_FABASMANBERTable parent through the
        ''' base constructor.
        ''' </summary>
        Public Sub New(parentTable As BV_RT_FABASMANBERTable)
            MyBase.New("RT_LZBASMANBER", parentTable)
            Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB", Nothing)

            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Clone builds a parentless RT_LZBASMANBERTable and returns whatever InitClone makes of
        ''' it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New RT_LZBASMANBERTable)
        End Function

        ''' <summary>
        ''' The same eight Add calls in the same order as in the other two tables.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Stores RowIdentifier as the primary key value of each new RT_LZBASMANBERRow, then
        ''' returns that same row.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' NewRow is the path by which rows of this table get their primary key filled. A row
        ''' constructed directly skips InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New RT_LZBASMANBERRow(Me))
        End Function

        ''' <summary>
        ''' Must stay in step with the class instantiated in NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RT_LZBASMANBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Returns enumTableKind.NoSave for this table as well.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.NoSave
            End Get
        End Property

        ''' <summary>
        ''' The typed row for RT_LZBASMANBERTable. Each accessor casts the container to that table
        ''' type.
        ''' </summary>
        Public Class RT_LZBASMANBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Forwards the table to the base row constructor. The casts in the accessors below
            ''' depend on it being an RT_LZBASMANBERTable.
            ''' </summary>
            Public Sub New(table As RT_LZBASMANBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY holds RowIdentifier after NewRow, and assigning it changes the primary key
            ''' column.
            ''' </summary>
            Public Property PKEY() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).PKEYColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY has no automatic value, so it stays Nothing until set.
            ''' </summary>
            Public Property REFPKEY() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).REFPKEYColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX reads 0 on a row that has not had it set.
            ''' </summary>
            Public Property IDX() As System.Int32
                Get
                    Return Me.[Get](Of System.Int32)(DirectCast(MyBase._container, RT_LZBASMANBERTable).IDXColumn)
                End Get
                Set(value As System.Int32)
                    Me.[Set](Of System.Int32)(DirectCast(MyBase._container, RT_LZBASMANBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUE.
            ''' </summary>
            Public Property VALUE() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).VALUEColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUEFIC.
            ''' </summary>
            Public Property VALUEFIC() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).VALUEFICColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUEQMODE.
            ''' </summary>
            Public Property VALUEQMODE() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).VALUEQMODEColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUEINFOCONDPARAM.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String accessor for VALUEDB, the last column registered by this table.
            ''' </summary>
            Public Property VALUEDB() As System.String
                Get
                    Return Me.[Get](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).VALUEDBColumn)
                End Get
                Set(value As System.String)
                    Me.[Set](Of System.String)(DirectCast(MyBase._container, RT_LZBASMANBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Class
End Namespace
