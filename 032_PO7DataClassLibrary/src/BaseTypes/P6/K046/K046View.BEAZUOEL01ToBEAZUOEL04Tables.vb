' Defines four nested table types of the K046 view and a typed row class for each. Every table
' builds the same eight columns: PKEY as the key, REFPKEY, the integer IDX, and five text value
' columns. Each table constructor creates its column objects, registers them through AddColumns
' and then calls InitClass. NewRow builds a typed row and passes it through InitRow, which copies
' the row's RowIdentifier into the primary key column. Row properties read and write values by
' casting the row's container back to its own table type and using that table's column fields.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K046

    Partial Public Class K046View
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class BEAZUOEL01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Builds the table under the given K046Table parent and passes the name "BEAZUOEL01"
            ''' to the base. The column fields must be assigned before AddColumns runs, because
            ''' AddColumns adds whatever those fields hold at that moment. Calling AddColumns
            ''' earlier would hand Nothing to Columns.Add.
            ''' </summary>
            Public Sub New(parentTable As K046Table)
                MyBase.New("BEAZUOEL01", parentTable)

                ' PKEY is the only column flagged IsPKey. InitRow later writes through the base
                ' class's PrimaryKeyColumn rather than naming PKEY directly.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                ' IDX is the only Integer column and the only one built with a second argument, 0.
                ' Its row property reads it through Get(Of Integer), so the column type and the
                ' accessor type must change together.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' AddColumns comes before InitClass, so whatever InitClass does sees all eight
                ' columns already in Columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands a new instance from the parameterless constructor to InitClone and returns the
            ''' result. The return type is the ObroFen.Data.ModelTable base, so a caller that needs
            ''' the typed table has to cast.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BEAZUOEL01Table())
            End Function

            ''' <summary>
            ''' Registers the column fields in a fixed order: PKEY, REFPKEY, IDX, then the five
            ''' value columns. When a column is added, it must be created in each constructor and
            ''' also added here. A field that is created but never added here does not enter Columns
            ''' by this path.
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
            ''' Seeds a new row's key by writing the row's RowIdentifier into PrimaryKeyColumn, so a
            ''' fresh row has a key before any caller sets PKEY. For example, a row whose
            ''' RowIdentifier is "A1" comes back with its key column holding "A1". The same row
            ''' object is returned, which lets NewRow return InitRow's result directly.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return (result)
            End Function

            ''' <summary>
            ''' The row receives this table in its constructor, and InitRow runs before the row
            ''' reaches the caller. The result is typed as ModelRowBase, so callers cast to
            ''' BEAZUOEL01Row to use the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return (InitRow(New BEAZUOEL01Row(Me)))
            End Function

            ''' <summary>
            ''' Reports the nested row class that NewRow creates. If NewRow starts building a
            ''' different row class, this value must change with it.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return (GetType(BEAZUOEL01Table.BEAZUOEL01Row))
                End Get
            End Property

            ''' <summary>
            ''' All four tables in this file report enumTableKind.PO7Model.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PO7Model
                End Get
            End Property

            ''' <summary>
            ''' Typed row over BEAZUOEL01Table. Each property fetches its column object from the
            ''' owning table on every access instead of caching it.
            ''' </summary>
            Public Class BEAZUOEL01Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Only passes the table to the base and sets no values here. Key seeding happens
                ''' afterwards in the table's InitRow.
                ''' </summary>
                Public Sub New(table As BEAZUOEL01Table)
                    MyBase.New(table)
                End Sub

                '''<summary>
                ''' Accessor to the field object PKEY
                '''</summary>
                Public Property PKEY() As String
                    Get
                        ' _container is cast to BEAZUOEL01Table on each access. CType throws
                        ' InvalidCastException if it holds another type, so this row works only
                        ' inside its own table type.
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL01Table).PKEYColumn))
                    End Get
                    Set(value As String)
                        ' Writing PKEY overwrites the key that InitRow seeded from RowIdentifier.
                        Me.Set(Of String)(CType(_container, BEAZUOEL01Table).PKEYColumn, value)
                    End Set
                End Property

                '''<summary>
                ''' Accessor to the field object REFPKEY
                '''</summary>
                Public Property REFPKEY() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL01Table).REFPKEYColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL01Table).REFPKEYColumn, value)
                    End Set
                End Property

                '''<summary>
                ''' Accessor to the field object IDX
                '''</summary>
                Public Property IDX() As Integer
                    Get
                        ' Get(Of Integer) matches IDXColumn, which is a ModelColumn(Of Integer).
                        ' Every other accessor in this row uses String.
                        Return (Me.Get(Of Integer)(CType(_container, BEAZUOEL01Table).IDXColumn))
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, BEAZUOEL01Table).IDXColumn, value)
                    End Set
                End Property

                '''<summary>
                ''' Accessor to the field VALUE
                '''</summary>
                Public Property [VALUE]() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL01Table).VALUEColumn))
                    End Get
                    Set(value As String)
                        ' Here value is the setter's parameter. Because VB names are
                        ' case-insensitive, the parameter hides the [VALUE] property inside this
                        ' block, and the write goes to VALUEColumn.
                        Me.Set(Of String)(CType(_container, BEAZUOEL01Table).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Follows the same pattern as the properties above: a String read or write on the
                ''' matching column of the owning BEAZUOEL01Table.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL01Table).VALUEFICColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL01Table).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL01Table).VALUEQMODEColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL01Table).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL01Table).VALUEINFOCONDPARAMColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL01Table).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL01Table).VALUEDBColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL01Table).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Has the same eight-column layout as BEAZUOEL01Table but its own column fields,
        ''' constructors and row class. The two tables share no column objects, so a layout change
        ''' must be made in each table separately.
        ''' </summary>
        Public Class BEAZUOEL02Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These column fields are ReadOnly, so VB allows them to be assigned only in a
            ''' constructor of this class. That is why both constructors repeat the assignments
            ''' instead of sharing a helper method.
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
            ''' Protected and parameterless, so outside code cannot call it; Clone uses it to get a
            ''' fresh instance. It passes only the table name to the base, with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BEAZUOEL02")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the same columns as the parameterless constructor. The two column lists must
            ''' stay identical, or a clone's layout will differ from its source's.
            ''' </summary>
            Public Sub New(parentTable As K046Table)
                MyBase.New("BEAZUOEL02", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Creates the copy through the parameterless constructor, which makes its own
                ' column objects, so the copy does not share this table's column instances. The
                ' new instance is also not given a K046Table parent through its constructor.
                Return InitClone(New BEAZUOEL02Table())
            End Function

            ''' <summary>
            ''' Same fixed column order as the constructors use; Columns order follows the order of
            ''' these calls.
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the new row's RowIdentifier into the primary key column, as in
                ' BEAZUOEL01Table.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return (result)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Builds a BEAZUOEL02Row bound to this table and seeds its key before returning
                ' it.
                Return (InitRow(New BEAZUOEL02Row(Me)))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Must name the same row class that NewRow creates.
                    Return (GetType(BEAZUOEL02Table.BEAZUOEL02Row))
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PO7Model
                End Get
            End Property


            ''' <summary>
            ''' Typed row over BEAZUOEL02Table. Its accessors cast _container to BEAZUOEL02Table, so
            ''' using the row with another table type fails with InvalidCastException.
            ''' </summary>
            Public Class BEAZUOEL02Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As BEAZUOEL02Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the key column. A freshly made row already holds its
                ''' RowIdentifier here.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL02Table).PKEYColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL02Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL02Table).REFPKEYColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL02Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        ' Integer accessor for the only Integer column; the remaining properties
                        ' are String.
                        Return (Me.Get(Of Integer)(CType(_container, BEAZUOEL02Table).IDXColumn))
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, BEAZUOEL02Table).IDXColumn, value)
                    End Set
                End Property

                Public Property [VALUE]() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL02Table).VALUEColumn))
                    End Get
                    Set(value As String)
                        ' The parameter value hides the [VALUE] property in this block, so the
                        ' write targets VALUEColumn.
                        Me.Set(Of String)(CType(_container, BEAZUOEL02Table).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Each remaining property reads or writes one String column of the owning table,
                ''' using the same cast.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL02Table).VALUEFICColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL02Table).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL02Table).VALUEQMODEColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL02Table).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL02Table).VALUEINFOCONDPARAMColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL02Table).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL02Table).VALUEDBColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL02Table).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Third table with the same eight-column layout. It repeats the field, constructor and row
        ''' code of BEAZUOEL02Table under the name "BEAZUOEL03".
        ''' </summary>
        Public Class BEAZUOEL03Table
            Inherits ObroFen.Data.Specialized.ModelTable

            '''<summary>
            ''' The columm Object PKEY
            '''</summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            '''<summary>
            ''' Columm Object REFPKEY
            '''</summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            '''<summary>
            ''' Columm Object IDX
            '''</summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            '''<summary>
            ''' Columm object VALUE
            '''</summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            ''' <summary>
            ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB are String columns like VALUE,
            ''' created with no extra argument.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Reached only through Clone. It passes the table name alone to the base, so instances
            ''' made this way have no parent table from their constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BEAZUOEL03")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The column assignments here must match the parameterless constructor's. ReadOnly
            ''' fields prevent moving them into a shared method.
            ''' </summary>
            Public Sub New(parentTable As K046Table)
                MyBase.New("BEAZUOEL03", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy gets its own column objects from the parameterless constructor before
            ''' InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BEAZUOEL03Table())
            End Function

            ''' <summary>
            ''' Column order here defines the order inside Columns.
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds the key from RowIdentifier, so NewRow never hands out a row with an unset
                ' key column.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return (result)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates the typed row, then runs InitRow on it before returning it.
                Return (InitRow(New BEAZUOEL03Row(Me)))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Must stay in step with the row class built in NewRow.
                    Return (GetType(BEAZUOEL03Table.BEAZUOEL03Row))
                End Get
            End Property

            ''' <summary>
            ''' Same table kind as the other three tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PO7Model
                End Get
            End Property

            ''' <summary>
            ''' Typed row over BEAZUOEL03Table. Every accessor casts the container to that type.
            ''' </summary>
            Public Class BEAZUOEL03Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Sets no values; the key comes from the table's InitRow.
                ''' </summary>
                Public Sub New(table As BEAZUOEL03Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' Holds the RowIdentifier-based key until a caller overwrites it.
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL03Table).PKEYColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL03Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL03Table).REFPKEYColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL03Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        ' Uses Get(Of Integer) because IDXColumn is the table's Integer column.
                        Return (Me.Get(Of Integer)(CType(_container, BEAZUOEL03Table).IDXColumn))
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, BEAZUOEL03Table).IDXColumn, value)
                    End Set
                End Property

                Public Property [VALUE]() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL03Table).VALUEColumn))
                    End Get
                    Set(value As String)
                        ' The setter's value parameter hides the [VALUE] property here, so the
                        ' write lands on VALUEColumn.
                        Me.Set(Of String)(CType(_container, BEAZUOEL03Table).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL03Table).VALUEFICColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL03Table).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL03Table).VALUEQMODEColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL03Table).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL03Table).VALUEINFOCONDPARAMColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL03Table).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last column in the table's order, read and written as a String like the other
                ''' value columns.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL03Table).VALUEDBColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL03Table).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        Partial Public Class BEAZUOEL04Table
            Inherits ObroFen.Data.Specialized.ModelTable

            '''<summary>
            ''' The columm Object PKEY
            '''</summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            '''<summary>
            ''' Columm Object REFPKEY
            '''</summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            '''<summary>
            ''' Columm Object IDX
            '''</summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            '''<summary>
            ''' Columm object VALUE
            '''</summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            ''' <summary>
            ''' The four remaining value columns are String columns with no extra constructor
            ''' argument, like VALUE.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It supplies only the table name
            ''' "BEAZUOEL04".
            ''' </summary>
            Protected Sub New()
                MyBase.New("BEAZUOEL04")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor that takes a K046Table parent. Its column list must match the
            ''' parameterless constructor's so clones keep the same layout.
            ''' </summary>
            Public Sub New(parentTable As K046Table)
                MyBase.New("BEAZUOEL04", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the parameterless constructor's fresh columns and is completed
            ''' by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BEAZUOEL04Table())
            End Function

            ''' <summary>
            ''' Adds the eight columns in the same order as the other three tables.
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the new row's RowIdentifier into the primary key column before the row
                ' reaches any caller.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return (result)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Builds a BEAZUOEL04Row bound to this table and seeds its key.
                Return (InitRow(New BEAZUOEL04Row(Me)))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Names the row class that NewRow builds; the two must agree.
                    Return (GetType(BEAZUOEL04Table.BEAZUOEL04Row))
                End Get
            End Property

            ''' <summary>
            ''' Same table kind as the other three tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PO7Model
                End Get
            End Property


            Partial Public Class BEAZUOEL04Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Only passes the table to the base; InitRow supplies the key afterwards.
                ''' </summary>
                Public Sub New(table As BEAZUOEL04Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Key accessor. Writing it replaces the RowIdentifier value that InitRow stored.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL04Table).PKEYColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL04Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY is a plain String column with no key flag, read and written through the
                ''' same cast of _container to BEAZUOEL04Table.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return (Me.Get(Of String)(CType(_container, BEAZUOEL04Table).REFPKEYColumn))
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, BEAZUOEL04Table).REFPKEYColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
