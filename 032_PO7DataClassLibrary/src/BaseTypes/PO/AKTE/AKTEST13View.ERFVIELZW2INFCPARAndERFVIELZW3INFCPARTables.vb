' Defines the column layout and typed row access for three child tables nested inside
' AKTEST13View, named "ERFVIELZW2INFCPAR", "ERFVIELZW3INFCPAR" and "ERFVIELZW4INFCPAR". Every
' constructor builds one ModelColumn object per column, registers them through AddColumns and then
' calls InitClass, so the column fields must be assigned before either call runs. For the
' ERFVIELZW2 and ERFVIELZW3 tables, NewRow builds a row bound to the table and passes it through
' InitRow, which stamps the row's RowIdentifier into the primary key column. Their row classes
' expose one typed property per column. Each property casts the row's container back to the owning
' table type to find the column object.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.PO.AKTE
    
    Partial Public Class AKTEST13View
        Inherits ObroFen.Data.Specialized.ModelView
        
        Partial Public Class ERFVIELZW2INFCPARTable
            Inherits ObroFen.Data.Specialized.ModelTable
            
            ''' <summary>
            ''' Parameterless constructor with no parent table; Clone uses it to get an empty
            ''' instance with the full column set before InitClone fills it.
            ''' </summary>
            Protected Sub New()
                ' Only the table name goes to the base here, unlike the public constructor, which
                ' also passes the parent.
                MyBase.New("ERFVIELZW2INFCPAR")
                ' The second argument is the column default: Nothing for every string column and 0
                ' for IDX.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                ' PKEY is the only column flagged as key; InitRow later writes the row identifier
                ' into the base's PrimaryKeyColumn.
                Me.PKEYColumn.IsPKey = true
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only non-string column, so a new row reads 0 here until a caller sets
                ' it.
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                ' Must follow all the assignments above, because AddColumns adds the field values;
                ' called earlier, it would pass Nothing to Columns.Add.
                Me.AddColumns
                ' Runs last, after Columns holds all eleven columns.
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Constructor used when the table belongs to an AKTEST13Table. It repeats the same
            ''' column setup as the protected constructor, so any added or renamed column must be
            ''' changed in both.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST13Table)
                MyBase.New("ERFVIELZW2INFCPAR", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                Me.PKEYColumn.IsPKey = true
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Creates a fresh instance through the protected constructor, so the copy starts with
            ''' its own column objects, and returns whatever InitClone produces from it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New ERFVIELZW2INFCPARTable)
            End Function
            
            ''' <summary>
            ''' The order of the Add calls sets the column order in Columns: PKEY first, then
            ''' REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB, VALUE1,
            ''' VALUE2 and VALUE3 last.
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
                ' VALUE1, VALUE2 and VALUE3 are the only columns given a "ColFunction" extended
                ' property; the other eight carry none from this method.
                Me.Columns.Add(Me.VALUE1Column)
                ' Code that reads ExtendedProperties("ColFunction") gets "CONTEXT" for VALUE1,
                ' "QMODE" for VALUE2 and "INFOCONDPARAM" for VALUE3.
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "CONTEXT"
                Me.Columns.Add(Me.VALUE2Column)
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                Me.Columns.Add(Me.VALUE3Column)
                Me.VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
            End Sub
            
            ''' <summary>
            ''' Gives every new row a key at once by copying its RowIdentifier into the primary key
            ''' column; a caller that sets PKEY afterwards replaces that value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Example: a row whose RowIdentifier is "X" starts with PKEY = "X" before any
                ' other column is filled.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            
            ''' <summary>
            ''' Creates the typed row bound to this table and routes it through InitRow, so rows
            ''' made here always carry a key. The declared return type is ModelRowBase, so callers
            ''' cast to ERFVIELZW2INFCPARRow to use the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ERFVIELZW2INFCPARRow(Me))
            End Function
            
            ''' <summary>
            ''' Reports the same class that NewRow constructs; if one of the two changes, the other
            ''' has to change with it.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERFVIELZW2INFCPARRow)
                End Get
            End Property
            
            ''' <summary>
            ''' This table reports its kind as ERFASSUNGSDATEN, the same value the ERFVIELZW3 table
            ''' reports below.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ERFASSUNGSDATEN
                End Get
            End Property
            
            '''<summary>ROWTYPE: Class representing one table row.</summary>
            Public Class ERFVIELZW2INFCPARRow
                Inherits ObroFen.Data.ModelRow
                
                ''' <summary>
                ''' The row keeps the table it was created for; every property below depends on that
                ''' container being an ERFVIELZW2INFCPARTable.
                ''' </summary>
                Public Sub New(ByVal table As ERFVIELZW2INFCPARTable)
                    MyBase.New(table)
                End Sub
                
                ''' <summary>
                ''' Reads and writes go through the column object, not the column name. CType throws
                ''' InvalidCastException if the row's container is not an ERFVIELZW2INFCPARTable.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).PKEYColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' REFPKEY is stored as a plain string; nothing in this class checks it against any
                ''' other table's keys.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).REFPKEYColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' Uses Get(Of Integer) and Set(Of Integer) to match the column's Integer type; a
                ''' row whose IDX was never set returns the default of 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container,ERFVIELZW2INFCPARTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(Me._container,ERFVIELZW2INFCPARTable).IDXColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' VALUE through VALUEDB follow the same pattern as PKEY: a string column with a
                ''' default of Nothing and no extended property.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUEColumn, value)
                    End Set
                End Property
                
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUEFICColumn, value)
                    End Set
                End Property
                
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUEDBColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' VALUE1 maps to the column tagged "CONTEXT" in AddColumns; the tag sits on the
                ''' column, not on this property.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUE1Column)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUE1Column, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' VALUE2 maps to the column tagged "QMODE".
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUE2Column)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUE2Column, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' VALUE3 maps to the column tagged "INFOCONDPARAM", the last column added.
                ''' </summary>
                Public Property VALUE3 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUE3Column)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW2INFCPARTable).VALUE3Column, value)
                    End Set
                End Property
            End Class
        End Class
        
        ''' <summary>
        ''' Schema for the table named "ERFVIELZW3INFCPAR", with the same eleven columns, defaults
        ''' and tags as the ERFVIELZW2 table. Here the column fields are declared in this class
        ''' itself.
        ''' </summary>
        Public Class ERFVIELZW3INFCPARTable
            Inherits ObroFen.Data.Specialized.ModelTable
            
            ''' <summary>
            ''' The column fields are ReadOnly, so they can only be assigned in a constructor; this
            ''' is why both constructors set all eleven.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            
            ''' <summary>
            ''' The only Integer column; the row property IDX reads and writes it with the Integer
            ''' type.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            
            ''' <summary>
            ''' VALUE1Column through VALUE3Column are the three columns that AddColumns tags with a
            ''' "ColFunction" value.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            
            Public ReadOnly VALUE2Column As ModelColumn(Of String)
            
            Public ReadOnly VALUE3Column As ModelColumn(Of String)
            
            ''' <summary>
            ''' Empty, parentless instance that Clone builds before InitClone fills it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ERFVIELZW3INFCPAR")
                ' String columns get a default of Nothing; IDX below gets 0.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                Me.PKEYColumn.IsPKey = true
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                ' AddColumns reads the fields set above, so it has to come after them, and
                ' InitClass after it.
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Parented constructor with the same column setup as the protected one; keep the two
            ''' lists identical.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST13Table)
                MyBase.New("ERFVIELZW3INFCPAR", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                Me.PKEYColumn.IsPKey = true
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Uses the protected constructor so the clone gets its own new column objects, then
            ''' returns the result of InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New ERFVIELZW3INFCPARTable)
            End Function
            
            ''' <summary>
            ''' Column order follows the Add calls, from PKEY first to VALUE3 eleventh. Each tag is
            ''' set right after its column is added.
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
                ' Same ColFunction values as the ERFVIELZW2 table: "CONTEXT" on VALUE1, "QMODE" on
                ' VALUE2 and "INFOCONDPARAM" on VALUE3.
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "CONTEXT"
                Me.Columns.Add(Me.VALUE2Column)
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                Me.Columns.Add(Me.VALUE3Column)
                Me.VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
            End Sub
            
            ''' <summary>
            ''' Copies the new row's RowIdentifier into the primary key column, so every row from
            ''' NewRow starts with a key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            
            ''' <summary>
            ''' Builds an ERFVIELZW3INFCPARRow bound to this table and applies InitRow. Callers cast
            ''' the ModelRowBase result to use the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ERFVIELZW3INFCPARRow(Me))
            End Function
            
            ''' <summary>
            ''' Must name the same class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERFVIELZW3INFCPARRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Reports ERFASSUNGSDATEN, like the ERFVIELZW2 table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ERFASSUNGSDATEN
                End Get
            End Property
            
            '''<summary>ROWTYPE: Class representing one table row.</summary>
            Public Class ERFVIELZW3INFCPARRow
                Inherits ObroFen.Data.ModelRow
                
                ''' <summary>
                ''' Rows are bound to the table passed in; the properties cast that container to
                ''' ERFVIELZW3INFCPARTable.
                ''' </summary>
                Public Sub New(ByVal table As ERFVIELZW3INFCPARTable)
                    MyBase.New(table)
                End Sub
                
                ''' <summary>
                ''' CType throws InvalidCastException if this row's container is not an
                ''' ERFVIELZW3INFCPARTable. The value starts as the RowIdentifier written by
                ''' InitRow.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).PKEYColumn, value)
                    End Set
                End Property
                
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).REFPKEYColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' Integer access matching the IDX column; an unset row reads 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container,ERFVIELZW3INFCPARTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(Me._container,ERFVIELZW3INFCPARTable).IDXColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' This property and the string properties after it differ only in which column
                ''' field they pass to Get and Set.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUEColumn, value)
                    End Set
                End Property
                
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUEFICColumn, value)
                    End Set
                End Property
                
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUEDBColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' VALUE1 reads the column tagged "CONTEXT".
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUE1Column)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUE1Column, value)
                    End Set
                End Property
                
                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUE2Column)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUE2Column, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' VALUE3 reads the column tagged "INFOCONDPARAM", the last of the eleven.
                ''' </summary>
                Public Property VALUE3 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUE3Column)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container,ERFVIELZW3INFCPARTable).VALUE3Column, value)
                    End Set
                End Property
            End Class
        End Class
        
        Partial Public Class ERFVIELZW4INFCPARTable
            Inherits ObroFen.Data.Specialized.ModelTable
            
            ''' <summary>
            ''' Column fields for the "ERFVIELZW4INFCPAR" table. They have the same names and types
            ''' as the other two tables, and being ReadOnly they are assigned only in the
            ''' constructors below.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            
            Public ReadOnly VALUE2Column As ModelColumn(Of String)
            
            Public ReadOnly VALUE3Column As ModelColumn(Of String)
            
            ''' <summary>
            ''' Parentless constructor used by Clone. It builds the same eleven columns, then calls
            ''' AddColumns and InitClass in that order.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ERFVIELZW4INFCPAR")
                ' The defaults match the other tables: Nothing for the strings and 0 for IDX.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                Me.PKEYColumn.IsPKey = true
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                ' AddColumns must run after every field above is assigned, and InitClass after it.
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Parented constructor for an AKTEST13Table; its column setup repeats the protected
            ''' constructor's, so edits must go into both.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST13Table)
                MyBase.New("ERFVIELZW4INFCPAR", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                Me.PKEYColumn.IsPKey = true
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Returns InitClone applied to a fresh instance from the protected constructor, so the
            ''' copy has its own column objects.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New ERFVIELZW4INFCPARTable)
            End Function
            
        End Class
        
    End Class
    
End Namespace
