' Defines typed table classes nested in ADRSView: BANREDE, BULA and DEBITORGR share one
' eight-column layout, and GESCHLECHT adds five more columns to it. It also adds two typed
' accessors to the row class of BABREDETable. Each table's constructor creates its ModelColumn
' objects, registers them with AddColumns, then calls InitClass, and those steps must run in that
' order. NewRow builds a typed row bound to its table, and InitRow puts the row's RowIdentifier
' into the primary-key cell. Row properties hold no values of their own: each one casts _container
' back to the owning table and passes that table's column object to the base Get or Set.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.ADRS
    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class BABREDETable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class BABREDERow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Reads and writes through the column object held by the containing BABREDETable,
                ''' not through a field on the row. If _container is not a BABREDETable, the CType
                ''' cast throws InvalidCastException before Get or Set runs.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BABREDETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BABREDETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Works like VALUEINFOCONDPARAM: it uses the BABREDETable's VALUEDBColumn instance
                ''' as the key for the base Get and Set.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BABREDETable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BABREDETable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Typed table registered under the name "BANREDE". It holds string columns plus one
        ''' integer column, IDX. The public fields give row accessors and callers direct access to
        ''' the exact column instances stored in the base Columns collection.
        ''' </summary>
        Public Class BANREDETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Only this column is created with IsPKey set to True, which makes it the key column
            ''' among the eight in this table.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Has a default of Nothing like the other string columns, so a new row reads Nothing
            ''' here until it is assigned.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' The only non-string column in this table. Its default is 0, so the IDX of an
            ''' unassigned row reads as 0 rather than Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Parameterless constructor that passes no parent table to the base. Clone uses it, so
            ''' the columns it creates must match the public constructor's one for one; otherwise a
            ''' clone would have a different schema from its source.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BANREDE")
                ' IsPKey is set in the object initializer, so the flag is already on the column
                ' when AddColumns registers it.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                ' AddColumns adds the field references, so it must follow every assignment above;
                ' called earlier, it would add Nothing entries. InitClass runs last, once the
                ' columns are registered.
                Me.AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Main constructor: it passes both the table name and the owning ADRSTable to the
            ''' base, then builds the same column set as the protected constructor.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("BANREDE", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                Me.AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Creates an empty BANREDETable through the protected constructor and returns whatever
            ''' the base InitClone makes of it. The copy therefore starts with its own fresh column
            ''' objects rather than sharing this table's.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BANREDETable())
            End Function
            ''' <summary>
            ''' Registration order sets column order in the base collection: PKEY first, then
            ''' REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, and VALUEDB last.
            ''' Adding a column means adding a field, creating it in both constructors and appending
            ''' it here.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
            End Sub
            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary-key cell and returns the same
            ''' instance. Because of this, a row from NewRow already carries a key before any caller
            ''' sets PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Always builds a BANREDERow bound to this table, so the typed properties' casts of
            ''' _container hold. The declared return type is ModelRowBase, so callers cast to
            ''' BANREDERow to reach those properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New BANREDERow(Me))
            End Function
            ''' <summary>
            ''' Must name the same class that NewRow instantiates. A mismatch would let code that
            ''' relies on RowType expect a different row class than the one actually created.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BANREDERow)
                End Get
            End Property
            ''' <summary>
            ''' Returns the same enumTableKind value as BULATable and DEBITORGRTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.cBSEG
                End Get
            End Property
            ''' <summary>
            ''' Typed row for BANREDETable. Each property takes its column from the owning table on
            ''' every access, so no column reference is cached on the row.
            ''' </summary>
            Public Class BANREDERow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Passes the table to the base constructor. Every property below casts _container
                ''' to BANREDETable, so the row must be built with a table of that type.
                ''' </summary>
                Public Sub New(table As BANREDETable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Setting this overwrites the RowIdentifier value that InitRow placed in the key
                ''' cell when the row was created.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BANREDETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BANREDETable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BANREDETable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BANREDETable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Typed as Integer to match IDXColumn; Get(Of Integer) and Set(Of Integer) must
                ''' use the same type argument as the column.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, BANREDETable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, BANREDETable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The property name VALUE is separate from the setter's value parameter. Inside
                ''' the setter, value refers to the incoming argument, not to this property.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BANREDETable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BANREDETable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BANREDETable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BANREDETable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BANREDETable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BANREDETable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BANREDETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BANREDETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BANREDETable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BANREDETable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Same layout and behaviour as BANREDETable. Only the table name "BULA" and the row class
        ''' BULARow differ, so a schema change to one of these tables is not carried over to the
        ''' others.
        ''' </summary>
        Public Class BULATable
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
            ''' Used only by Clone. Its column list must mirror the public constructor below so that
            ''' a cloned BULATable has an identical schema.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BULA")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                ' The order matters here as in the other tables: all fields must be assigned
                ' before AddColumns, and AddColumns must run before InitClass.
                Me.AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Ties the table to its owning ADRSTable through the base constructor, then builds the
            ''' eight columns.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("BULA", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                Me.AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Builds the copy from a parameterless BULATable and returns the result of the base
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BULATable())
            End Function
            ''' <summary>
            ''' Registers the columns in the same order as the other two eight-column tables in this
            ''' file, with PKEY first and VALUEDB last.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
            End Sub
            ''' <summary>
            ''' Stores RowIdentifier in the primary-key cell, so each new BULARow starts with a
            ''' non-default key.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Creates a BULARow bound to this table and runs it through InitRow before returning
            ''' it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New BULARow(Me))
            End Function
            ''' <summary>
            ''' Matches the class created in NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BULARow)
                End Get
            End Property
            ''' <summary>
            ''' Returns the same enumTableKind value as the other tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.cBSEG
                End Get
            End Property
            ''' <summary>
            ''' Every accessor casts _container to BULATable, so a BULARow only works inside a
            ''' BULATable.
            ''' </summary>
            Public Class BULARow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As BULATable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Reads and writes the cell that InitRow filled with the row's RowIdentifier.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BULATable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BULATable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BULATable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BULATable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer accessor paired with the IDX column, whose default is 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, BULATable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, BULATable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BULATable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BULATable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BULATable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BULATable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BULATable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BULATable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BULATable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BULATable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BULATable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BULATable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Third table with the same eight-column layout, registered as "DEBITORGR" and producing
        ''' DEBITORGRRow instances.
        ''' </summary>
        Public Class DEBITORGRTable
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
            ''' Used only by Clone. It creates the same columns as the public constructor but passes
            ''' no parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DEBITORGR")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                ' AddColumns adds the field values, so all fields must be set first; InitClass
                ' then runs on the finished column set.
                Me.AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Public constructor for use under an ADRSTable. It passes "DEBITORGR" and the parent
            ''' to the base.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("DEBITORGR", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                Me.AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Builds the copy on a fresh DEBITORGRTable and returns what the base InitClone
            ''' produces for it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New DEBITORGRTable())
            End Function
            ''' <summary>
            ''' Keeps the same column order as BANREDETable and BULATable.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
            End Sub
            ''' <summary>
            ''' Sets the primary-key cell to the row's RowIdentifier and returns the same row
            ''' object.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Builds the typed row first, then lets InitRow assign its key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New DEBITORGRRow(Me))
            End Function
            ''' <summary>
            ''' Must stay in step with the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DEBITORGRRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.cBSEG
                End Get
            End Property
            ''' <summary>
            ''' Typed row for DEBITORGRTable. Each property takes its column from the owning table
            ''' on every access.
            ''' </summary>
            Public Class DEBITORGRRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed here becomes the container that every property below casts to
                ''' DEBITORGRTable.
                ''' </summary>
                Public Sub New(table As DEBITORGRTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DEBITORGRTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, DEBITORGRTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DEBITORGRTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, DEBITORGRTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer accessor for the only numeric column in this table.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, DEBITORGRTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, DEBITORGRTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DEBITORGRTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, DEBITORGRTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DEBITORGRTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, DEBITORGRTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DEBITORGRTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, DEBITORGRTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DEBITORGRTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, DEBITORGRTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DEBITORGRTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, DEBITORGRTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class GESCHLECHTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' GESCHLECHT starts with the same eight columns as the tables above.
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
            ''' VALUE1 through VALUE5 extend the common layout to thirteen columns in total.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)
            Public ReadOnly VALUE3Column As ModelColumn(Of String)
            ''' <summary>
            ''' The only Double column in this file. Its default is 0.0, so an unassigned VALUE4
            ''' reads as zero rather than Nothing.
            ''' </summary>
            Public ReadOnly VALUE4Column As ModelColumn(Of Double)
            Public ReadOnly VALUE5Column As ModelColumn(Of String)
            ''' <summary>
            ''' Creates all thirteen columns in declaration order before registering them, following
            ''' the same sequence as the other tables.
            ''' </summary>
            Protected Sub New()
                MyBase.New("GESCHLECHT")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
                Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
                Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
                ' The default 0.0 is a Double, matching the column's type argument.
                Me.VALUE4Column = New ModelColumn(Of Double)("VALUE4", 0.0, New ModelColumnFilter() {})
                Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing, New ModelColumnFilter() {})
                ' Runs only after all thirteen fields are assigned, so AddColumns registers real
                ' column objects; InitClass follows.
                Me.AddColumns()
                Me.InitClass()
            End Sub
        End Class
    End Class

End Namespace
