' Defines in-memory table schemas and typed row accessors nested in the BV_BTRCODEIDBERView model
' view. Three tables, FREMDWSLIDBERTable, IDCODEIDBERTable and RGWBTRIDBERTable, each declare the
' same eight columns, and a partial FREMDWBTRIDBERRow gains five string accessors. Each table
' builds its ModelColumn fields in a constructor, registers them in a fixed order through
' AddColumns, and then calls InitClass. NewRow wraps a fresh typed row in InitRow, which seeds the
' primary key from the row's RowIdentifier. The typed row properties cast their container back to
' the owning table to reach the column object, then read or write through the base Get and Set.
Option Strict Off
Option Explicit On

Imports ObroFen.Data


Namespace BaseTypes.P6.TAXA
    Partial Public Class BV_BTRCODEIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>Represent the table FREMDWBTRIDBER</summary>
        Partial Public Class FREMDWBTRIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class FREMDWBTRIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' String accessor added to the partial row class; it looks up the VALUE column on
                ''' the row's container, which must be a FREMDWBTRIDBERTable.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        ' CType converts the stored container to the table type; a container of
                        ' any other reference type raises an InvalidCastException here rather than
                        ' returning a value.
                        Return Me.Get(Of String)(CType(Me._container, FREMDWBTRIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        ' The setter performs the same container lookup as the getter, so reading
                        ' and writing always address the same cell.
                        Me.Set(CType(Me._container, FREMDWBTRIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern as VALUE. The column object is fetched from _container on every get
                ''' and set and never cached in the row, so the row always uses the column held by
                ''' its current container.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FREMDWBTRIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, FREMDWBTRIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' String accessor for the VALUEQMODE column of the containing FREMDWBTRIDBERTable,
                ''' built like the accessors above.
                ''' </summary>
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FREMDWBTRIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, FREMDWBTRIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' String accessor for the VALUEINFOCONDPARAM column; like the others in this
                ''' partial class it depends on the container being a FREMDWBTRIDBERTable.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FREMDWBTRIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, FREMDWBTRIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last of the five string accessors added to FREMDWBTRIDBERRow; it follows the
                ''' same cast, Get and Set steps.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FREMDWBTRIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, FREMDWBTRIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>Represent the table FREMDWSLIDBER</summary>
        Public Class FREMDWSLIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key column. The constructors set IsPKey on it, and it is the only column in this
            ''' table with that flag.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' String column created with Nothing as its second argument, like every string column
            ''' in this table.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' The only Integer column; the constructors give it 0 as the second argument, where
            ''' the string columns are given Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            ''' <summary>
            ''' First of the five string value columns, which all three tables in this file declare
            ''' in the same order.
            ''' </summary>
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Last field declared, and the last column AddColumns registers.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor with no parent table. It is protected, and Clone uses it
            ''' to obtain a blank instance.
            ''' </summary>
            Protected Sub New()
                ' Passes the same table name as the public constructor, so an instance made for
                ' cloning carries the same name as the original.
                MyBase.New("FREMDWSLIDBER")
                ' The column fields are ReadOnly, so they can be assigned only inside a
                ' constructor; this is why both constructors repeat the same setup and do not call
                ' a shared method. The With initializer sets IsPKey after the column object is
                ' created.
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is built as ModelColumn(Of Integer) with 0; the IDX row property uses Get(Of
                ' Integer) to match this column type.
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns reads the fields assigned above, so it has to run after all eight of
                ' them are set; called earlier, it would add Nothing references to Columns.
                ' InitClass runs last, once the column list is complete.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor for a table that belongs to a BV_BTRCODEIDBERTable. The parent is
            ''' passed to the base ModelTable along with the table name. The column setup that
            ''' follows is identical to the protected constructor's.
            ''' </summary>
            Public Sub New(parentTable As BV_BTRCODEIDBERTable)
                MyBase.New("FREMDWSLIDBER", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
            ''' Creates a blank instance through the protected constructor, which has no parent,
            ''' hands it to the base InitClone, and returns that call's result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New FREMDWSLIDBERTable())
            End Function

            ''' <summary>
            ''' The order of these calls fixes each column's position in Columns: PKEY first,
            ''' REFPKEY second, IDX third and VALUEDB eighth. The other two tables in this file add
            ''' their columns in the same order.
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
            ''' Seeds each new row's key. The base PrimaryKeyColumn cell is set to the row's
            ''' RowIdentifier, so a row from NewRow already holds a key value before any caller
            ''' assigns one.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds the typed row bound to this table and routes it through InitRow. A row
            ''' created directly with New FREMDWSLIDBERRow skips that step, so its key cell is not
            ''' seeded.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New FREMDWSLIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Returns the same class that NewRow instantiates; the two must stay in step if the
            ''' row class is renamed or replaced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FREMDWSLIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' All three tables defined in full here report the Rectangle kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Rectangle
                End Get
            End Property

            ''' <summary>
            ''' Typed row for FREMDWSLIDBERTable. It holds no column data of its own; every property
            ''' works through the column objects on its container table.
            ''' </summary>
            Public Class FREMDWSLIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Only the table passed here is handed to the base row. The accessors below then
                ''' cast _container to FREMDWSLIDBERTable, so the row is expected to belong to that
                ''' table type.
                ''' </summary>
                Sub New(table As FREMDWSLIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Typed access to the PKEYColumn cell; setting it replaces whatever value InitRow
                ''' placed in the key column if that column is PKEY.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FREMDWSLIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, FREMDWSLIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' String accessor for REFPKEY; like every setter here, it writes through the base
                ''' Set using the column object rather than a column name.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FREMDWSLIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, FREMDWSLIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Uses Get(Of Integer) and an Integer setter to match the ModelColumn(Of Integer)
                ''' that the constructors build; changing the column type also means changing both
                ''' of these.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, FREMDWSLIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(Me._container, FREMDWSLIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' String accessor for VALUE, the first of the five value columns shared with the
                ''' partial FREMDWBTRIDBERRow accessors.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FREMDWSLIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, FREMDWSLIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' String accessor for VALUEFIC; same cast, Get and Set pattern as the properties
                ''' above.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FREMDWSLIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, FREMDWSLIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FREMDWSLIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, FREMDWSLIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FREMDWSLIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, FREMDWSLIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last accessor in the row, for VALUEDB, the eighth column registered by
                ''' AddColumns.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FREMDWSLIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, FREMDWSLIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>Represent the table IDCODEIDBER</summary>
        Public Class IDCODEIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key column of IDCODEIDBER. This table repeats FREMDWSLIDBERTable field for field but
            ''' is a separate class, so a layout change in one table is not carried over to the
            ''' others.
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
            ''' Protected parameterless constructor used by Clone; it passes the table name
            ''' IDCODEIDBER to the base class and builds the same eight columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("IDCODEIDBER")
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                ' Called only after AddColumns has registered every column, matching the order in
                ' the other tables.
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor for an IDCODEIDBER table owned by a BV_BTRCODEIDBERTable; apart
            ''' from passing the parent, its steps match the protected constructor's.
            ''' </summary>
            Public Sub New(parentTable As BV_BTRCODEIDBERTable)
                MyBase.New("IDCODEIDBER", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
            ''' The clone starts from the protected constructor, so it has no parent table, and is
            ''' then passed to the base InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New IDCODEIDBERTable())
            End Function

            ''' <summary>
            ''' Registers PKEY, REFPKEY, IDX and the five value columns in the same order as the
            ''' other two tables.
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
            ''' Stores the row's RowIdentifier in the base PrimaryKeyColumn, so every row created by
            ''' NewRow begins with a key value.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates an IDCODEIDBERRow for this table and returns it after InitRow has seeded its
            ''' key.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New IDCODEIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(IDCODEIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Rectangle, as for the other two tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Rectangle
                End Get
            End Property

            ''' <summary>
            ''' Typed row for IDCODEIDBERTable; its properties cast _container to IDCODEIDBERTable,
            ''' and a row held by any other table type fails on that cast.
            ''' </summary>
            Public Class IDCODEIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Hands the owning table to the base row; create rows through NewRow so that
                ''' InitRow also runs.
                ''' </summary>
                Sub New(table As IDCODEIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, IDCODEIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, IDCODEIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, IDCODEIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, IDCODEIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer accessor; the type matches the ModelColumn(Of Integer) created for IDX
                ''' in the constructors.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, IDCODEIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(Me._container, IDCODEIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, IDCODEIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, IDCODEIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, IDCODEIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, IDCODEIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, IDCODEIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, IDCODEIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, IDCODEIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, IDCODEIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last accessor, for the VALUEDB column, following the same pattern as the rest.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, IDCODEIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, IDCODEIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>Represent the table RGWBTRIDBER</summary>
        Public Class RGWBTRIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key column of RGWBTRIDBER, the third table with the same eight-column layout; as in
            ''' the others, only this column is flagged IsPKey.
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
            ''' Protected parameterless constructor that Clone relies on; it uses the table name
            ''' RGWBTRIDBER and the same column definitions as the public constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RGWBTRIDBER")
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                ' Follows AddColumns so that the column list is complete, keeping the same order
                ' as the other tables.
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor for an RGWBTRIDBER table under a BV_BTRCODEIDBERTable parent; the
            ''' column setup is repeated because the fields are ReadOnly.
            ''' </summary>
            Public Sub New(parentTable As BV_BTRCODEIDBERTable)
                MyBase.New("RGWBTRIDBER", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
            ''' Builds a parentless instance through the protected constructor and returns the
            ''' result of the base InitClone on it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New RGWBTRIDBERTable())
            End Function

            ''' <summary>
            ''' The call order here sets the column positions; VALUEDB ends up eighth, as in the
            ''' other two tables.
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
            ''' Writes the row's RowIdentifier into the base PrimaryKeyColumn and returns the same
            ''' row object, so NewRow can return it directly.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates an RGWBTRIDBERRow bound to this table and returns it with its key already
            ''' seeded.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New RGWBTRIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Names RGWBTRIDBERRow, the class NewRow creates; keep the two in step.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(RGWBTRIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports Rectangle, like FREMDWSLIDBERTable and IDCODEIDBERTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Rectangle
                End Get
            End Property

            ''' <summary>
            ''' Typed row for RGWBTRIDBERTable; every property casts _container to RGWBTRIDBERTable
            ''' to reach its column object.
            ''' </summary>
            Public Class RGWBTRIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Binds the row to its table; the accessors below depend on that table being an
                ''' RGWBTRIDBERTable.
                ''' </summary>
                Sub New(table As RGWBTRIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, RGWBTRIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, RGWBTRIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, RGWBTRIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, RGWBTRIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer accessor for IDX, matching the Integer column type and its initial 0
                ''' argument in the constructors.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, RGWBTRIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(Me._container, RGWBTRIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, RGWBTRIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, RGWBTRIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, RGWBTRIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, RGWBTRIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, RGWBTRIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, RGWBTRIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, RGWBTRIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, RGWBTRIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Final accessor in the file, for VALUEDB, using the same cast, Get and Set steps
                ''' as every other property here.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, RGWBTRIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(Me._container, RGWBTRIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class
End Namespace
