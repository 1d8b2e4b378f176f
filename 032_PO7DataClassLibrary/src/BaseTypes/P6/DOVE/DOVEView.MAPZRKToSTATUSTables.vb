' Declares four view tables nested in DOVEView: MAPZRK, MAPZRKOE, SPRSL and STATUS. All four share
' the PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB column
' layout, and MAPZRK adds VALUE1. Each table's constructor passes its name (and, when given, its
' owning DOVETable) to the base, adds its column fields to Columns, and then calls InitClass.
' NewRow builds the table's nested row class and passes it through InitRow, which seeds the
' primary key column from the row's RowIdentifier. The row classes read and write through typed
' properties that cast their container back to the owning table and use that table's column
' fields.
Imports System.Runtime.CompilerServices
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Data.Generic
Imports ColumnInfosDump

Namespace BaseTypes.P6.DOVE


    Partial Public Class DOVEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class MAPZRKTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' IsPKey marks PKEY as the key column. VB runs field initializers after MyBase.New and
            ''' before the rest of the constructor body, so every column field is already built when
            ''' AddColumns adds it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Nothing in this table links REFPKEY to another table or keeps IDX in order, so
            ''' whoever fills a row sets both values.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only column that is not a String, so its row property reads and writes
            ''' Integer values.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
            ''' <summary>
            ''' Only MAPZRKTable has VALUE1. The other three tables stop at VALUEDB, so code that
            ''' treats the four tables alike must not rely on this column.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")

            ''' <summary>
            ''' Passes the name "MAPZRK" and the owning DOVETable to the base, then adds the columns
            ''' before InitClass, so all nine columns are in Columns by the time InitClass runs.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVETable)
                MyBase.New("MAPZRK", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Builds a new MAPZRKTable with the parameterless constructor and lets InitClone fill
            ''' it from this table. The result is typed as the base ModelTable, so callers cast it
            ''' back to reach the column fields.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New MAPZRKTable)

            End Function

            ''' <summary>
            ''' The Add order fixes each column's position in Columns: PKEY is first and VALUE1 is
            ''' ninth. A column field left out here would still exist on the class but would not
            ''' belong to the table's Columns.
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
                Columns.Add(VALUE1Column)
            End Sub
            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, so a row from NewRow has
            ''' a key before any property is set. Setting PKEY later overwrites that seeded value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Binds a typed row to this table and runs it through InitRow before returning it. The
            ''' return type is ModelRowBase, so callers cast to MAPZRKRow to use the typed
            ''' properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MAPZRKRow(Me))
            End Function
            ''' <summary>
            ''' Must name the same class that NewRow creates; change both together if the row class
            ''' is renamed or replaced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MAPZRKRow)
                End Get

            End Property


            ''' <summary>
            ''' MAPZRKTable reports itself as a View, as do the other three tables here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property


#Region "Rows"
            ''' <summary>
            ''' Each property casts _container to MAPZRKTable and hands that table's column field to
            ''' Get or Set. CType throws InvalidCastException if the container is any other type.
            ''' </summary>
            Public Class MAPZRKRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As MAPZRKTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Reads and writes the same value that InitRow seeded from RowIdentifier when the
                ''' row was created.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Uses Integer to match IDXColumn, which is a ModelColumn(Of Integer); every other
                ''' accessor on this row uses String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, MAPZRKTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(CType(_container, MAPZRKTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKTable).VALUEDBColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' MAPZRKRow is the only row class with this property; MAPZRKOERow and SPRSLRow end
                ''' at VALUEDB.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKTable).VALUE1Column)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKTable).VALUE1Column, Value)
                    End Set
                End Property

            End Class
#End Region
        End Class
        ''' <summary>
        ''' Same eight columns as MAPZRKTable minus VALUE1. Unlike MAPZRKTable, this class is not
        ''' Partial and declares both of its constructors right here.
        ''' </summary>
        Public Class MAPZRKOETable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Builds a table named "MAPZRKOE" with no owning DOVETable. Clone relies on it, and
            ''' because it is Protected, only this class and its subclasses can call it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MAPZRKOE")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Attaches the table to its owning DOVETable and follows the same order as the
            ''' parameterless constructor: columns first, then InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVETable)
                MyBase.New("MAPZRKOE", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' InitClone receives an empty table made by the parameterless constructor, so the copy
            ''' gets no parent DOVETable from that constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New MAPZRKOETable)

            End Function

            ''' <summary>
            ''' These eight Add calls keep MAPZRKTable's order for the columns the two tables share,
            ''' so the two tables have matching column positions.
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
            ''' Seeds the primary key from RowIdentifier, exactly as MAPZRKTable does, so MAPZRKOE
            ''' rows from NewRow arrive already keyed.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a MAPZRKOERow bound to this table; calling the row constructor directly
            ''' skips the InitRow key seeding.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MAPZRKOERow(Me))
            End Function
            ''' <summary>
            ''' Kept in step with NewRow, which creates MAPZRKOERow instances.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MAPZRKOERow)
                End Get

            End Property


            ''' <summary>
            ''' Every table in this group returns View here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property


#Region "Rows"
            ''' <summary>
            ''' Has one typed accessor per column field, eight in all. Each accessor resolves its
            ''' column through the MAPZRKOETable cast of _container.
            ''' </summary>
            Public Class MAPZRKOERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As MAPZRKOETable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKOETable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKOETable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKOETable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKOETable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer, matching IDXColumn; the cast fails if the row's container is not a
                ''' MAPZRKOETable.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, MAPZRKOETable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(CType(_container, MAPZRKOETable).IDXColumn, Value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKOETable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKOETable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKOETable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKOETable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKOETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKOETable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKOETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKOETable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Last accessor on this row; there is no VALUE1 counterpart here because
                ''' MAPZRKOETable has no such column.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, MAPZRKOETable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, MAPZRKOETable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
#End Region
        End Class
        ''' <summary>
        ''' Declares the same column fields, in the same order, as MAPZRKOETable; only the name
        ''' "SPRSL" and the row class differ. A change to one table's layout does not carry over to
        ''' the other.
        ''' </summary>
        Public Class SPRSLTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Builds a table named "SPRSL" with no parent table; Clone below uses this
            ''' constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SPRSL")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Adds the columns before InitClass so the column set is complete when InitClass runs.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVETable)
                MyBase.New("SPRSL", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Returns a ModelTable; cast the result to SPRSLTable to reach the column fields.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New SPRSLTable)

            End Function

            ''' <summary>
            ''' PKEY comes first and VALUEDB last, the same positions the columns have in
            ''' MAPZRKOETable.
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
            ''' A new SPRSL row starts with its RowIdentifier as its primary key value until PKEY is
            ''' set.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns the row after InitRow has run, so its key is already filled.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SPRSLRow(Me))
            End Function
            ''' <summary>
            ''' Must stay the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SPRSLRow)
                End Get

            End Property


            ''' <summary>
            ''' Reported as a View, like the other tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property


#Region "Rows"
            ''' <summary>
            ''' SPRSLRow uses the same pattern as the other rows: it casts _container to SPRSLTable
            ''' and uses that table's column field for each Get or Set.
            ''' </summary>
            Public Class SPRSLRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As SPRSLTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, SPRSLTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, SPRSLTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, SPRSLTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, SPRSLTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer, matching IDXColumn; a row whose container is not an SPRSLTable throws
                ''' on the cast.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, SPRSLTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(CType(_container, SPRSLTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, SPRSLTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, SPRSLTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, SPRSLTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, SPRSLTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, SPRSLTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, SPRSLTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, SPRSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, SPRSLTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' The last of the eight accessors, one for each column field that AddColumns
                ''' registers.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, SPRSLTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, SPRSLTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
#End Region
        End Class
        Partial Public Class STATUSTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' STATUSTable declares the same eight column fields as SPRSLTable, and its AddColumns
            ''' registers all of them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Builds a table named "STATUS" with no owning DOVETable; Clone uses this constructor
            ''' to create its empty copy.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STATUS")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Attaches the table to its DOVETable, then adds the columns before InitClass, in the
            ''' same order as the other tables here.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVETable)
                MyBase.New("STATUS", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Returns the filled copy as a ModelTable, so callers cast back to STATUSTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New STATUSTable)

            End Function

            ''' <summary>
            ''' Gives the same eight positions as SPRSLTable's AddColumns, with PKEY first.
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
            ''' Seeds the primary key from RowIdentifier, so a STATUS row from NewRow is keyed
            ''' before its properties are touched.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a STATUSRow and passes it through InitRow; build rows here rather than
            ''' through the row constructor so the key gets seeded.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STATUSRow(Me))
            End Function
            ''' <summary>
            ''' Names STATUSRow, the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(STATUSRow)
                End Get

            End Property


            ''' <summary>
            ''' STATUSTable is also reported as a View.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property


#Region "Rows"
            Partial Public Class STATUSRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Binds the row to its STATUSTable. In this part of STATUSRow only PKEY has a
                ''' typed property, so the other seven columns are reached through the table's
                ''' column fields.
                ''' </summary>
                Public Sub New(ByVal table As STATUSTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Casts _container to STATUSTable to find PKEYColumn; it holds the RowIdentifier
                ''' value from InitRow until it is set to something else.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, STATUSTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, STATUSTable).PKEYColumn, Value)
                    End Set
                End Property
            End Class
#End Region
        End Class

    End Class

End Namespace
