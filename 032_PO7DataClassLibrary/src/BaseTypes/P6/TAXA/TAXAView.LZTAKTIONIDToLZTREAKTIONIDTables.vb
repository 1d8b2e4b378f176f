' Defines typed sub-tables nested in TAXAView, each pairing a ModelTable subclass with a nested
' ModelRow subclass that exposes the table's columns as properties. A table's constructor gives
' the base a table name, optionally with a parent TAXATable, then adds its ModelColumn fields to
' Columns and only then calls InitClass. NewRow builds a typed row, and InitRow writes that row's
' RowIdentifier into the primary key column before returning it. Each row property reaches its
' value by casting the row's _container back to the owning table and passing that table's column
' field to the base Get or Set. LZTAKTIONUIDTable differs from LZTAKTIONIDTable and
' LZTREAKTIONIDTable only by an extra VALUE1 column.
Imports PatConstants
Imports StringHlp
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Sql
Imports ObroFen.Sql.SelectStatements
Imports ObroFen.Temp.EditRows
Imports ObroFen.Sql.CreateStatements

Namespace BaseTypes.P6.TAXA
Partial Public Class TAXAView
    Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class LZTAKTIONIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEYColumn is the only column in this table flagged IsPKey. VB runs field initializers
        ''' after MyBase.New returns, so these column fields are still Nothing while the base
        ''' constructor runs and already exist when AddColumns reads them.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        ''' <summary>
        ''' Every column field declared here must also appear in AddColumns, because a field left
        ''' out there is never registered in Columns by this class.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


        ''' <summary>
        ''' Used by Clone. It passes only the table name, so the instance Clone creates is built
        ''' without a parent TAXATable.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LZTAKTIONID")
            ' Columns are registered before InitClass is called, so InitClass runs with all eight
            ' columns already in Columns.
            Call Me.AddColumns()
            Call Me.InitClass()
        End Sub
        ''' <summary>
        ''' Both constructors pass the same name string, so a table built with or without a parent
        ''' is named LZTAKTIONID.
        ''' </summary>
        Sub New(ByVal parentTable As TAXATable)
            MyBase.New("LZTAKTIONID", parentTable)
            Call Me.AddColumns()
            Call Me.InitClass()
        End Sub

        ''' <summary>
        ''' Builds a fresh instance through the protected parameterless constructor, which has
        ''' already added its columns and called InitClass, and returns whatever InitClone makes of
        ''' it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New LZTAKTIONIDTable)
        End Function
        ''' <summary>
        ''' Adds the columns in declaration order, with PKEY first and VALUEDB last. Reordering
        ''' these lines changes the columns' relative positions in Columns.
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
        ''' Writes the row's own RowIdentifier into the table's PrimaryKeyColumn and returns the
        ''' same row object, so every row created by NewRow starts with its key already set.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' The result is typed as ModelRowBase, so a caller must cast it to LZTAKTIONIDRow to reach
        ''' the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New LZTAKTIONIDRow(Me))
        End Function
        ''' <summary>
        ''' Must name the class NewRow instantiates; otherwise RowType and the rows actually created
        ''' would disagree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(LZTAKTIONIDRow)
            End Get
        End Property
        ''' <summary>
        ''' SubTable matches the constructor that takes a parent TAXATable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.SubTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties go through the owning table's column fields rather than
        ''' through column names or positions.
        ''' </summary>
        Public Class LZTAKTIONIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As LZTAKTIONIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' The cast succeeds only when _container refers to a LZTAKTIONIDTable; for any
                    ' other non-Nothing object, CType raises InvalidCastException.
                    Return MyBase.Get(CType(Me._container, LZTAKTIONIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' Assigning PKEY overwrites the RowIdentifier value that InitRow stored when
                    ' the row was created.
                    MyBase.Set(CType(Me._container, LZTAKTIONIDTable).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONIDTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only Integer-typed column, matching IDXColumn's declaration as
            ''' ModelColumn(Of Integer).
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    MyBase.Set(CType(Me._container, LZTAKTIONIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Every property repeats this pattern, so adding a column takes a new field, a
            ''' matching AddColumns line and a property like this one.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONIDTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class
    ''' <summary>
    ''' Same construction and row handling as LZTAKTIONIDTable, plus a ninth column, VALUE1.
    ''' </summary>
    Public Class LZTAKTIONUIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
        ''' <summary>
        ''' VALUE1Column is the column that sets this table apart from LZTAKTIONIDTable and
        ''' LZTREAKTIONIDTable.
        ''' </summary>
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")


        ''' <summary>
        ''' Used by Clone. It passes only the name LZTAKTIONUID, so the clone's starting instance
        ''' has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LZTAKTIONUID")
            Call Me.AddColumns()
            Call Me.InitClass()
        End Sub
        ''' <summary>
        ''' The parent constructor uses the same name and the same AddColumns-then-InitClass order
        ''' as the parameterless one.
        ''' </summary>
        Sub New(ByVal parentTable As TAXATable)
            MyBase.New("LZTAKTIONUID", parentTable)
            Call Me.AddColumns()
            Call Me.InitClass()
        End Sub

        ''' <summary>
        ''' The clone is seeded from a new LZTAKTIONUIDTable, so the instance given to InitClone
        ''' already has VALUE1Column registered.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New LZTAKTIONUIDTable)
        End Function
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            ' Added last, so VALUE1 comes after the eight columns this table shares with the other
            ' tables.
            Me.Columns.Add(VALUE1Column)


        End Sub

        ''' <summary>
        ''' Same key stamping as the other tables: the row's RowIdentifier becomes its primary key
        ''' value when NewRow creates it.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Creates a LZTAKTIONUIDRow, the row class that exposes VALUE1.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New LZTAKTIONUIDRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(LZTAKTIONUIDRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.SubTable
            End Get
        End Property

        ''' <summary>
        ''' Only this row class exposes VALUE1; a LZTAKTIONIDRow has no such property even though
        ''' the other columns match.
        ''' </summary>
        Public Class LZTAKTIONUIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As LZTAKTIONUIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' Casts to LZTAKTIONUIDTable, so this row's properties work only while
                    ' _container is that table type.
                    Return MyBase.Get(CType(Me._container, LZTAKTIONUIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONUIDTable).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONUIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONUIDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONUIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    MyBase.Set(CType(Me._container, LZTAKTIONUIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONUIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONUIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONUIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONUIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONUIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONUIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONUIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONUIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTAKTIONUIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONUIDTable).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1() As String
                Get
                    ' Reads through VALUE1Column of the owning table, which AddColumns registers
                    ' last.
                    Return MyBase.Get(CType(Me._container, LZTAKTIONUIDTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTAKTIONUIDTable).VALUE1Column, value)
                End Set
            End Property

        End Class
    End Class
    ''' <summary>
    ''' Same column set and construction as LZTAKTIONIDTable; only the table name LZTREAKTIONID and
    ''' the row class differ.
    ''' </summary>
    Public Class LZTREAKTIONIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


        Protected Sub New()
            ' Since the columns match LZTAKTIONIDTable, this name string is what tells the two
            ' tables apart.
            MyBase.New("LZTREAKTIONID")
            Call Me.AddColumns()
            Call Me.InitClass()
        End Sub
        Sub New(ByVal parentTable As TAXATable)
            ' Like the other tables, the columns are added before InitClass runs.
            MyBase.New("LZTREAKTIONID", parentTable)
            Call Me.AddColumns()
            Call Me.InitClass()
        End Sub

        ''' <summary>
        ''' Builds the clone's starting instance from this class, so the clone keeps the name
        ''' LZTREAKTIONID.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New LZTREAKTIONIDTable)
        End Function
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
        ''' Writes the row's RowIdentifier into PrimaryKeyColumn, giving each new row a key value
        ''' before any caller sees it.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow and RowType both refer to LZTREAKTIONIDRow, so the declared row type matches
            ' the created rows.
            Return Me.InitRow(New LZTREAKTIONIDRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(LZTREAKTIONIDRow)
            End Get
        End Property
        ''' <summary>
        ''' Declared as a SubTable, consistent with the constructor taking a parent TAXATable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.SubTable
            End Get
        End Property

        Public Class LZTREAKTIONIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As LZTREAKTIONIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' The cast expects a LZTREAKTIONIDTable, so a row from this class fails here
                    ' if _container holds another table type.
                    Return MyBase.Get(CType(Me._container, LZTREAKTIONIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTREAKTIONIDTable).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTREAKTIONIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTREAKTIONIDTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Integer type follows from IDXColumn being declared as ModelColumn(Of Integer).
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return MyBase.Get(CType(Me._container, LZTREAKTIONIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    MyBase.Set(CType(Me._container, LZTREAKTIONIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTREAKTIONIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTREAKTIONIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTREAKTIONIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTREAKTIONIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTREAKTIONIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTREAKTIONIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTREAKTIONIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTREAKTIONIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return MyBase.Get(CType(Me._container, LZTREAKTIONIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(CType(Me._container, LZTREAKTIONIDTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class
    Partial Public Class LZTREAKTIONUIDTable
        Inherits ObroFen.Data.Specialized.ModelTable



        ''' <summary>
        ''' Follows the same order as the other tables: it passes the name LZTREAKTIONUID to the
        ''' base, then calls AddColumns, then InitClass.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LZTREAKTIONUID")
            Call Me.AddColumns()
            Call Me.InitClass()
        End Sub
    End Class

End Class
End Namespace
