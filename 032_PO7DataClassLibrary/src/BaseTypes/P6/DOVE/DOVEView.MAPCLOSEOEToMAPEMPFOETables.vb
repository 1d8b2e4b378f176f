' Defines, inside DOVEView, typed table classes. Each table holds a fixed set of columns and hands
' out rows whose properties read and write those columns. Every constructor builds its column
' objects, registers them through AddColumns and then calls InitClass. NewRow creates a typed row
' bound to the table, and InitRow seeds that row's primary key from its RowIdentifier. Row
' properties reach their column by casting the row's container back to the owning table, so a row
' works only against the table type that created it. MAPCLOSEOE and MAPEMPFOE share the same eight
' columns, MAPEMPF and MAPFREI add a ninth called VALUE1, and the three fully defined tables all
' report the Mapping table kind.
Namespace BaseTypes.P6.DOVE
Partial Public Class DOVEView
    Inherits Global.ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Table named MAPCLOSEOE with a string key PKEY, a string REFPKEY, an integer IDX and five
    ''' string value columns. Its column fields are ReadOnly, so they can only be set in the two
    ''' constructors below, and every row the table creates goes through these same column objects.
    ''' </summary>
    Public Class MAPCLOSEOETable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The column fields are public because the nested row class, and any caller, must pass
        ''' these exact objects to the base Get and Set; the row properties find columns through
        ''' these fields, not by name.
        ''' </summary>
        Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor used by Clone. It builds the same columns as the public
        ''' constructor but gives the base only the table name, with no parent table.
        ''' </summary>
        Protected Sub New()
            ' Both constructors pass the same name to the base, so a table built here by Clone is
            ' named like its source.
            MyBase.New("MAPCLOSEOE")

            Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            ' PKEY is the only column flagged as key, and InitRow writes each new row's identifier
            ' into the table's primary key column.
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            ' IDX is the only non-string column, so its row property uses the Integer forms of Get
            ' and Set.
            Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)

            Me.VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            Me.VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            Me.VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            Me.VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Me.VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ' AddColumns must come after every column assignment. Called earlier, it would
            ' register Nothing entries. InitClass runs last, once all columns are in Columns.
            AddColumns()
            InitClass()
        End Sub ' New

        ''' <summary>
        ''' Public constructor for a table under a DOVETable parent. Because the column fields are
        ''' ReadOnly, the assignments are repeated here rather than shared with the other
        ''' constructor. A new column has to be added in both constructors and in AddColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As DOVETable)
            MyBase.New("MAPCLOSEOE", parentTable)
            Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
            Me.VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ' The same order as the parameterless constructor applies: create the columns,
            ' register them, then InitClass.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Creates a fresh instance through the protected constructor and hands it to InitClone
        ''' together with this table. The new instance builds its own column objects, so it does not
        ''' share this table's columns.
        ''' </summary>
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return Me.InitClone(New MAPCLOSEOETable())
        End Function

        ''' <summary>
        ''' Registers the columns in a fixed order: PKEY, REFPKEY, IDX, then the value columns. A
        ''' column's position in Columns follows this list, and a column field that is not listed
        ''' here never becomes part of Columns.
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
        ''' Seeds the primary key column with the row's RowIdentifier, so a row from NewRow already
        ''' carries its PKEY; a row whose identifier is X starts with PKEY = X. The same row object
        ''' is returned.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The row is bound to this table by its constructor before InitRow seeds its key. Callers
        ''' receive it typed as ModelRowBase and must cast it to MAPCLOSEOERow to reach the named
        ''' properties.
        ''' </summary>
        Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
            Return Me.InitRow(New MAPCLOSEOERow(Me))
        End Function

        ''' <summary>
        ''' Reports the typed row class, which matches the class NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(MAPCLOSEOERow)
            End Get
        End Property

        ''' <summary>
        ''' Classifies this table as a Mapping table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Mapping
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties keep no fields of their own. Each property casts the
        ''' container to MAPCLOSEOETable and passes the matching column to the base Get or Set, so
        ''' the values live in the base row storage.
        ''' </summary>
        Public Class MAPCLOSEOERow
            Inherits Global.ObroFen.Data.ModelRow

            ''' <summary>
            ''' Accepting only MAPCLOSEOETable ensures the casts in the properties below succeed for
            ''' rows built through this constructor.
            ''' </summary>
            Public Sub New(ByVal table As MAPCLOSEOETable)
                MyBase.New(table)
            End Sub ' New


            ''' <summary>
            ''' Returns the identifier that InitRow wrote unless it has since been set; assigning a
            ''' value replaces that seed.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPCLOSEOETable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPCLOSEOETable).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPCLOSEOETable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPCLOSEOETable).REFPKEYColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The Integer type argument matches the IDX column's type, so the two must change
            ''' together.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return MyBase.Get(Of Integer)(CType(Me._container, MAPCLOSEOETable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    MyBase.Set(Of Integer)(CType(Me._container, MAPCLOSEOETable).IDXColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The remaining properties follow the same pattern over String columns, each tied to
            ''' the column of the same name.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPCLOSEOETable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPCLOSEOETable).VALUEColumn, value)
                End Set
            End Property


            Public Property VALUEFIC() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPCLOSEOETable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPCLOSEOETable).VALUEFICColumn, value)
                End Set
            End Property


            Public Property VALUEQMODE() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPCLOSEOETable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPCLOSEOETable).VALUEQMODEColumn, value)
                End Set
            End Property


            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPCLOSEOETable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPCLOSEOETable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            Public Property VALUEDB() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPCLOSEOETable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPCLOSEOETable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class ' MAPCLOSEOETable

    ''' <summary>
    ''' Table named MAPEMPF with the same layout as MAPCLOSEOETable plus a ninth string column,
    ''' VALUE1, placed last.
    ''' </summary>
    Public Class MAPEMPFTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' VALUE1 sets this table apart from MAPCLOSEOETable and MAPEMPFOETable; MAPFREI's
        ''' constructor creates the same column.
        ''' </summary>
        Public ReadOnly VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor used by Clone. It must build VALUE1 as well, or AddColumns
        ''' would register Nothing in its place.
        ''' </summary>
        Protected Sub New()
            MyBase.New("MAPEMPF")

            Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)

            Me.VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            Me.VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            Me.VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            Me.VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Me.VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ' VALUE1 is created after VALUEDB, which mirrors its position in AddColumns.
            Me.VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)

            AddColumns()
            InitClass()
        End Sub ' New

        ''' <summary>
        ''' Public constructor for use under a DOVETable parent. It repeats all nine assignments,
        ''' VALUE1 included, because ReadOnly fields can only be set in a constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As DOVETable)
            MyBase.New("MAPEMPF", parentTable)
            Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
            Me.VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            Me.VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone goes through the protected constructor, so the copy gets its own nine column
        ''' objects before InitClone receives it.
        ''' </summary>
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return Me.InitClone(New MAPEMPFTable())
        End Function

        ''' <summary>
        ''' Registers nine columns; VALUE1 is added last and so follows VALUEDB in Columns.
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
            Me.Columns.Add(Me.VALUE1Column)
        End Sub

        ''' <summary>
        ''' As in the other tables, the primary key column receives the row's RowIdentifier before
        ''' the row is returned.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds a MAPEMPFRow bound to this table, then seeds its key through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
            Return Me.InitRow(New MAPEMPFRow(Me))
        End Function

        ''' <summary>
        ''' Matches the class that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(MAPEMPFRow)
            End Get
        End Property

        ''' <summary>
        ''' MAPEMPF is classified as a Mapping table as well.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Mapping
            End Get
        End Property

        ''' <summary>
        ''' Row class for MAPEMPF. Each property casts the container to MAPEMPFTable, so this row
        ''' cannot be used with the other tables' column sets.
        ''' </summary>
        Public Class MAPEMPFRow
            Inherits Global.ObroFen.Data.ModelRow

            ''' <summary>
            ''' The constructor takes only MAPEMPFTable, which keeps the property casts valid.
            ''' </summary>
            Public Sub New(ByVal table As MAPEMPFTable)
                MyBase.New(table)
            End Sub ' New


            ''' <summary>
            ''' Starts out holding the RowIdentifier written by InitRow.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFTable).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFTable).REFPKEYColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Uses Integer access to match the IDX column's type.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return MyBase.Get(Of Integer)(CType(Me._container, MAPEMPFTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    MyBase.Set(Of Integer)(CType(Me._container, MAPEMPFTable).IDXColumn, value)
                End Set
            End Property


            Public Property VALUE() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFTable).VALUEColumn, value)
                End Set
            End Property


            Public Property VALUEFIC() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFTable).VALUEFICColumn, value)
                End Set
            End Property


            Public Property VALUEQMODE() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFTable).VALUEQMODEColumn, value)
                End Set
            End Property


            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            Public Property VALUEDB() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The only property reaching the VALUE1 column, which the other row classes here lack.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFTable).VALUE1Column, value)
                End Set
            End Property
        End Class

    End Class ' MAPEMPFTable

    ''' <summary>
    ''' Table named MAPEMPFOE with exactly the eight columns of MAPCLOSEOETable and no VALUE1; only
    ''' its name and row class differ.
    ''' </summary>
    Public Class MAPEMPFOETable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor used by Clone, building the same eight columns as the public
        ''' constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("MAPEMPFOE")

            Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            ' PKEY is again the only key column and is the target of InitRow's seeding.
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)

            Me.VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            Me.VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            Me.VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            Me.VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Me.VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ' Registration follows creation so that no Nothing entries reach Columns, and
            ' InitClass runs only afterwards.
            AddColumns()
            InitClass()
        End Sub ' New

        ''' <summary>
        ''' Public constructor for use under a DOVETable parent. Its column list must stay in step
        ''' with the parameterless constructor and with AddColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As DOVETable)
            MyBase.New("MAPEMPFOE", parentTable)
            Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
            Me.VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy is made through the protected constructor and then filled by InitClone.
        ''' </summary>
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return Me.InitClone(New MAPEMPFOETable())
        End Function

        ''' <summary>
        ''' Registers the eight columns in the same order as MAPCLOSEOETable.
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
        ''' Seeds the primary key column from the row's RowIdentifier so that new rows start with a
        ''' PKEY.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds a MAPEMPFOERow bound to this table, then seeds its key through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
            Return Me.InitRow(New MAPEMPFOERow(Me))
        End Function

        ''' <summary>
        ''' Reports the row class that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(MAPEMPFOERow)
            End Get
        End Property

        ''' <summary>
        ''' MAPEMPFOE is also a Mapping table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Mapping
            End Get
        End Property

        ''' <summary>
        ''' Row class for MAPEMPFOE. Each property casts the container to MAPEMPFOETable and reads
        ''' or writes through the matching column.
        ''' </summary>
        Public Class MAPEMPFOERow
            Inherits Global.ObroFen.Data.ModelRow

            ''' <summary>
            ''' Accepts only MAPEMPFOETable, so the casts in the properties hold for rows built
            ''' here.
            ''' </summary>
            Public Sub New(ByVal table As MAPEMPFOETable)
                MyBase.New(table)
            End Sub ' New


            ''' <summary>
            ''' Holds the RowIdentifier seeded by InitRow until it is assigned.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFOETable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFOETable).PKEYColumn, value)
                End Set
            End Property


            Public Property REFPKEY() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFOETable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFOETable).REFPKEYColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Uses Integer access to match the IDX column's type.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return MyBase.Get(Of Integer)(CType(Me._container, MAPEMPFOETable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    MyBase.Set(Of Integer)(CType(Me._container, MAPEMPFOETable).IDXColumn, value)
                End Set
            End Property


            Public Property VALUE() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFOETable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFOETable).VALUEColumn, value)
                End Set
            End Property


            Public Property VALUEFIC() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFOETable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFOETable).VALUEFICColumn, value)
                End Set
            End Property


            Public Property VALUEQMODE() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFOETable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFOETable).VALUEQMODEColumn, value)
                End Set
            End Property


            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFOETable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFOETable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' VALUEDB is the last column of this table; unlike MAPEMPFRow, this row has no VALUE1
            ''' property.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, MAPEMPFOETable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, MAPEMPFOETable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class ' MAPEMPFOETable

    Partial Public Class MAPFREITable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Parameterless constructor for MAPFREI. It assigns the same nine columns as MAPEMPFTable,
        ''' VALUE1 included, and passes only the table name to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("MAPFREI")

            Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            ' PKEY is the only column here flagged as key.
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)

            Me.VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            Me.VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            Me.VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            Me.VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Me.VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ' VALUE1 is created last, after VALUEDB, as in MAPEMPFTable.
            Me.VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)

            ' AddColumns runs only after all nine columns exist, and InitClass follows it.
            AddColumns()
            InitClass()
        End Sub ' New

    End Class ' MAPFREITable


End Class
End Namespace
