' Defines typed table schemas nested in RGPOView, each with a row class whose properties read and
' write named cells. When a table is built, the base is given the table name and, optionally, a
' parent MAGE__MAGETable. AddColumns then registers the table's own ModelColumn fields, and
' InitClass runs last. NewRow builds the typed row bound to the table and passes it through
' InitRow, which seeds the primary key cell from the row identifier. Rows hold no column objects
' of their own: every property casts the row's container back to its table type and uses that
' table's column fields.
Imports PO7DataClassLibrary.BaseTypes.P6.RGPO
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports PatConstants
Imports ObroFen.Data.Generic
Namespace BaseTypes.P6.RGPO

    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Registers 13 columns: PKEY, REFPKEY and IDX first, then the five ID columns, then
            ''' the five VALUE columns in matching order. Each column object belongs to this table
            ''' instance, so the row properties below resolve to exactly these objects through the
            ''' container.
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
            ''' Writes the row's RowIdentifier into the primary key cell before any caller sees the
            ''' row, so a row from NewRow already has a key. A caller that assigns PKEY afterwards
            ''' replaces that seeded value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns the typed row as ModelRowBase, so callers must cast to USERDATZUIDBERRow to
            ''' reach the named properties. Skipping InitRow here would hand out rows with an unset
            ''' key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow constructs; if the two disagree, code that
            ''' relies on RowType describes rows this table never produces.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports the read-only database kind; BETRAG and CODE report the same value below.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ReadonlyDBTable
                End Get
            End Property

            ''' <summary>
            ''' Each property is a thin pair of base Get and Set calls keyed by the matching column
            ''' of the owning table; the row stores no per-column fields itself.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Only a USERDATZUIDBERTable is accepted, which keeps the CType casts in the
                ''' properties below from failing for rows built through this constructor.
                ''' </summary>
                Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' CType on _container raises InvalidCastException if the container is not a
                ''' USERDATZUIDBERTable; each accessor in this class repeats that cast on every
                ''' call.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer-typed unlike the others; its column default is 0, so an unset index
                ''' reads as 0 rather than Nothing.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return MyBase.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Same shape as the user-data table without the ID group: eight columns, a typed row class
        ''' and primary key seeding in InitRow. The table name string passed to the base in both
        ''' constructors is the only thing that tells it apart from the CODE table below.
        ''' </summary>
        Public Class MAGE__AMTBETRAGBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Arguments are column name, default value and an empty filter array; IsPKey is set by
            ''' the object initializer right after construction, and in each shown table this is the
            ''' only column with that flag.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Default 0 means a row that never had IDX assigned still returns an Integer, not
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})

            ''' <summary>
            ''' String columns in this table all default to Nothing, so an unset VALUE reads as
            ''' Nothing, not as an empty string.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            'erstellen einer leeren Tabelle
            Protected Sub New()
                ' Parameterless and protected, so only this class and derived code can build a
                ' parentless table; Clone relies on it.
                MyBase.New("MAGE__AMTBETRAGBER")
                ' VB runs the field initializers right after MyBase.New, so every column field is
                ' already non-null here; AddColumns then precedes InitClass, so the column set is
                ' complete by the time InitClass runs.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Same table name as the parentless constructor, plus the parent MAGE__MAGETable
            ''' handed to the base; the column setup sequence is identical.
            ''' </summary>
            Public Sub New(ByVal parentTable As MAGE__MAGETable)
                MyBase.New("MAGE__AMTBETRAGBER", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh instance through the protected constructor, so no parent table is
            ''' passed in; InitClone receives it and its result is returned. For example, cloning a
            ''' table that was attached to a MAGE__MAGETable starts from a MAGE__AMTBETRAGBER
            ''' instance constructed without that parent.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MAGE__AMTBETRAGBERTable())
            End Function

            ''' <summary>
            ''' Registers eight columns: key, reference key, IDX, then the five VALUE columns. A
            ''' column declared as a field but left out of this list would still be reachable
            ''' through the row properties but would not be in Columns.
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
            ''' Seeds the primary key cell from RowIdentifier, as in the user-data table, so rows
            ''' from NewRow start with PKEY already filled.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Wraps the new typed row in InitRow; callers get ModelRowBase and cast to
            ''' MAGE__AMTBETRAGBERRow for named access.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MAGE__AMTBETRAGBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(MAGE__AMTBETRAGBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ReadonlyDBTable
                End Get
            End Property

            ''' <summary>
            ''' Property accessors cast _container to MAGE__AMTBETRAGBERTable on each call, so a row
            ''' is only usable while its container is that table type.
            ''' </summary>
            Public Class MAGE__AMTBETRAGBERRow
                Inherits ObroFen.Data.ModelRow

                Sub New(ByVal table As MAGE__AMTBETRAGBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTBETRAGBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTBETRAGBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTBETRAGBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTBETRAGBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes the Integer IDX column; before a set it yields the column
                ''' default of 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTBETRAGBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(_container, MAGE__AMTBETRAGBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTBETRAGBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTBETRAGBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTBETRAGBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTBETRAGBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTBETRAGBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTBETRAGBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTBETRAGBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTBETRAGBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTBETRAGBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTBETRAGBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Column for column this is the same as the BETRAG table; only the table name string and
        ''' the row type differ, so a schema change to one is not carried over to the other.
        ''' </summary>
        Public Class MAGE__AMTCODEBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key column with a Nothing default; the IsPKey flag is what separates it from
            ''' the otherwise identical REFPKEY declaration.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Integer index column with a default of 0, like IDX in the other tables.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            'erstellen einer leeren Tabelle
            Protected Sub New()
                ' Protected parentless construction path, used by Clone to get an empty table
                ' under the same name.
                MyBase.New("MAGE__AMTCODEBER")
                ' Column fields are initialized before this call, and registration happens before
                ' InitClass, in the same order as in the other tables.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Attaches to a MAGE__MAGETable parent through the base constructor, then registers
            ''' columns before InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As MAGE__MAGETable)
                MyBase.New("MAGE__AMTCODEBER", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts parentless from the protected constructor, and InitClone finishes
            ''' it; the column objects are new fields of the new instance, not the ones on this
            ''' table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MAGE__AMTCODEBERTable())
            End Function

            ''' <summary>
            ''' Eight columns in the same order as the BETRAG table.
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
            ''' Puts RowIdentifier into the primary key cell, so the key is never unset on a row
            ''' from NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Only path in this class that yields a row already keyed; a row built directly
            ''' through MAGE__AMTCODEBERRow's constructor skips InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MAGE__AMTCODEBERRow(Me))
            End Function

            ''' <summary>
            ''' Must stay in step with the row type constructed in NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(MAGE__AMTCODEBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports the read-only database kind, the same as the other tables here that override
            ''' TableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ReadonlyDBTable
                End Get
            End Property

            ''' <summary>
            ''' Typed view over the eight columns of MAGE__AMTCODEBERTable, with no column storage
            ''' of its own.
            ''' </summary>
            Public Class MAGE__AMTCODEBERRow
                Inherits ObroFen.Data.ModelRow

                Sub New(ByVal table As MAGE__AMTCODEBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The cast fails with InvalidCastException if the row's container is not a
                ''' MAGE__AMTCODEBERTable.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTCODEBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTCODEBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTCODEBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTCODEBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTCODEBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(_container, MAGE__AMTCODEBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTCODEBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTCODEBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTCODEBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTCODEBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTCODEBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTCODEBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTCODEBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTCODEBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(_container, MAGE__AMTCODEBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, MAGE__AMTCODEBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class MAGE__AMTFAKTORBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key column of this table; the only one flagged IsPKey among its eight
            ''' declared columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Integer column whose default of 0 applies to rows that never set it.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            'erstellen einer leeren Tabelle
            Protected Sub New()
                ' Parentless protected constructor; Clone below uses it to start the copy.
                MyBase.New("MAGE__AMTFAKTORBER")
                ' Fields are initialized by this point, so AddColumns registers real objects, and
                ' it runs before InitClass as in the other tables.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Parented constructor; the MAGE__MAGETable goes to the base together with the table
            ''' name.
            ''' </summary>
            Public Sub New(ByVal parentTable As MAGE__MAGETable)
                MyBase.New("MAGE__AMTFAKTORBER", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' New instance comes from the protected constructor without a parent, then goes
            ''' through InitClone, as in the BETRAG and CODE tables.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MAGE__AMTFAKTORBERTable())
            End Function

            ''' <summary>
            ''' Same eight columns in the same order as the BETRAG and CODE tables.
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
            ''' Sets the primary key cell to RowIdentifier for each row passed in, so rows
            ''' initialized here are keyed before any caller assigns PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

        End Class

    End Class
End Namespace
