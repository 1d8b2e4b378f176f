' Describes table layouts nested in RGPOView. MAGE__GEPABRSTUFETable, MAGE__REGABRSTUFETable and
' MAGE__AMTZHLUIDTable each build a fixed set of ModelColumn objects and each has a nested row
' class, as does MAGE__AMTZHLFREIGABETable. A table is constructed against a MAGE__MAGETable
' parent: it creates its column fields, registers them in Columns through AddColumns, and only
' then calls InitClass. NewRow creates a typed row bound to the table and passes it through
' InitRow, which writes the row's RowIdentifier into the primary key column. Each row property
' casts the row's _container back to its table type to find the column object it reads or writes.
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGPO
    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Table layout named MAGE__GEPABRSTUFE with eight columns: String columns PKEY and
        ''' REFPKEY, an Integer IDX and five String VALUE columns. Both constructors pass the
        ''' literal "MAGE__GEPABRSTUFE" to MyBase.New, and the two literals must stay identical.
        ''' </summary>
        Public Class MAGE__GEPABRSTUFETable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' The column fields are ReadOnly, so Visual Basic lets only a constructor of this
            ''' class assign them. Every constructor must therefore create all eight, or AddColumns
            ''' and the row properties would be handed Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only Integer column. It is created with 0 as its second constructor
            ''' argument, where every String column gets Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor with no parent table. It is Protected, so outside callers
            ''' must use the parentTable overload, and Clone uses this one to get a fresh instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MAGE__GEPABRSTUFE")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                ' PKEYColumn is the only column in this table marked IsPKey. The flag is set
                ' before AddColumns runs, so the column is already marked when it enters Columns.
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns reads the fields assigned just above, so it must run after every
                ' column object exists. Called earlier, it would add Nothing entries.
                Me.AddColumns()
                ' InitClass runs last, once Columns holds all eight columns in their fixed order.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor used when the table belongs to a MAGE__MAGETable. Its column
            ''' setup repeats the Protected constructor line for line. A column added, renamed or
            ''' retyped in one must be changed in the other, or cloned tables and parented tables
            ''' would differ in layout.
            ''' </summary>
            Public Sub New(ByVal parentTable As MAGE__MAGETable)
                MyBase.New("MAGE__GEPABRSTUFE", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                Me.InitClass()
            End Sub


            ''' <summary>
            ''' Builds a new, parentless MAGE__GEPABRSTUFETable through the Protected constructor,
            ''' hands it to the base InitClone and returns what that gives back. The result is typed
            ''' only as ObroFen.Data.ModelTable, so callers need a cast to reach the column fields.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New MAGE__GEPABRSTUFETable())
            End Function


            ''' <summary>
            ''' The order of the Add calls sets the order of Columns: PKEY first, then REFPKEY, IDX
            ''' and the five VALUE columns. To add a column, declare its field, create it in both
            ''' constructors and add it here.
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
            ''' NewRow calls this for each freshly built row. It writes result.RowIdentifier into
            ''' the column returned by PrimaryKeyColumn and returns the same row object, so the row
            ''' holds a key before any caller sets a property.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a MAGE__GEPABRSTUFERow bound to this table and returns it after InitRow. The
            ''' declared return type is ModelRowBase, so callers cast to MAGE__GEPABRSTUFERow to use
            ''' its typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New MAGE__GEPABRSTUFERow(Me))
            End Function

            ''' <summary>
            ''' Reports the same nested row class that NewRow constructs. When either one changes,
            ''' the two must still name the same type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(MAGE__GEPABRSTUFETable.MAGE__GEPABRSTUFERow)
                End Get
            End Property

            ''' <summary>
            ''' All three tables in this document whose TableKind appears return Primary2.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Primary2
                End Get
            End Property

            ''' <summary>
            ''' Typed row for MAGE__GEPABRSTUFETable. Each property looks up its column object on
            ''' the owning table and passes it to the base Get(Of T) or Set(Of T).
            ''' </summary>
            Public Class MAGE__GEPABRSTUFERow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' The parameter accepts only MAGE__GEPABRSTUFETable, matching the cast that every
                ''' property applies to _container. The table is widened to ModelTable for the base
                ''' constructor.
                ''' </summary>
                Public Sub New(ByVal table As MAGE__GEPABRSTUFETable)
                    MyBase.New(CType(table, ObroFen.Data.ModelTable))
                End Sub

                ''' <summary>
                ''' Every getter and setter casts _container to MAGE__GEPABRSTUFETable on each call.
                ''' CType throws InvalidCastException if _container holds another type; if it is
                ''' Nothing, the cast yields Nothing and reading PKEYColumn throws
                ''' NullReferenceException.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Assigning PKEY replaces the value InitRow wrote when the row was
                        ' created. This setter makes no check for empty or duplicate keys.
                        Me.Set(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written like PKEY, but through REFPKEYColumn, which is not marked
                ''' IsPKey and receives nothing from InitRow.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX stays Integer end to end, so the Integer forms of Get and Set are used.
                ''' Assigning Nothing to this property in Visual Basic stores 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, MAGE__GEPABRSTUFETable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, MAGE__GEPABRSTUFETable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB all follow this
                ''' pattern. Each is bound to the column field with the same name plus the Column
                ''' suffix.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB maps to the last column that AddColumns registers for this table.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__GEPABRSTUFETable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class MAGE__REGABRSTUFETable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' MAGE__REGABRSTUFETable declares the same eight column fields, with the same names,
            ''' types and creation order, as MAGE__GEPABRSTUFETable. Only the table name passed to
            ''' MyBase.New differs.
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
            ''' Protected, parentless constructor that Clone reaches. Keep its column setup
            ''' identical to the parentTable overload below.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MAGE__REGABRSTUFE")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                ' As in the other tables, PKEYColumn is the only column flagged IsPKey, and the
                ' flag is set before registration.
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Same order rule as in the other tables: create every field, then call
                ' AddColumns, then InitClass.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Registers under the name "MAGE__REGABRSTUFE" with the given MAGE__MAGETable as
            ''' parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As MAGE__MAGETable)
                MyBase.New("MAGE__REGABRSTUFE", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                Me.InitClass()
            End Sub


            ''' <summary>
            ''' Returns a parentless instance built through the Protected constructor and passed
            ''' through the base InitClone. The caller casts it back to MAGE__REGABRSTUFETable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New MAGE__REGABRSTUFETable())
            End Function


            ''' <summary>
            ''' Adds the eight columns in the same order as MAGE__GEPABRSTUFETable does, so both
            ''' tables list their columns identically.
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
            ''' Writes RowIdentifier into the primary key column of each row that NewRow builds,
            ''' before handing the row back.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a MAGE__REGABRSTUFERow for this table and passes it through InitRow, so the
            ''' row carries its key on return.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New MAGE__REGABRSTUFERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(MAGE__REGABRSTUFETable.MAGE__REGABRSTUFERow)
                End Get
            End Property

            ''' <summary>
            ''' Primary2, as in the other tables here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Primary2
                End Get
            End Property

            Partial Public Class MAGE__REGABRSTUFERow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Typed row of MAGE__REGABRSTUFETable. The constructor only widens the table to
                ''' ModelTable for the base class.
                ''' </summary>
                Public Sub New(ByVal table As MAGE__REGABRSTUFETable)
                    MyBase.New(CType(table, ObroFen.Data.ModelTable))
                End Sub

                ''' <summary>
                ''' The properties cast _container to MAGE__REGABRSTUFETable on every access, and
                ''' any other container type raises InvalidCastException.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__REGABRSTUFETable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__REGABRSTUFETable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__REGABRSTUFETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__REGABRSTUFETable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX uses the Integer forms of Get and Set. Every other property on this row is a
                ''' String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, MAGE__REGABRSTUFETable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, MAGE__REGABRSTUFETable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__REGABRSTUFETable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__REGABRSTUFETable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__REGABRSTUFETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__REGABRSTUFETable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEQMODE reads and writes VALUEQMODEColumn in the same way as the String
                ''' properties above it.
                ''' </summary>
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__REGABRSTUFETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__REGABRSTUFETable).VALUEQMODEColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Table layout named MAGE__AMTZHLUID. It has the same eight columns as the two tables
        ''' above plus a ninth String column, VALUE1.
        ''' </summary>
        Public Class MAGE__AMTZHLUIDTable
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
            ''' VALUE1Column is created last in each constructor and added last in AddColumns, so it
            ''' is ninth in Columns.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String)

            ''' <summary>
            ''' Parentless constructor used by Clone. It must create VALUE1Column too, or a clone
            ''' would hold Nothing in that ReadOnly field.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MAGE__AMTZHLUID")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                Me.AddColumns()
                ' InitClass runs only after all nine columns are in Columns.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Parented constructor. Its nine column creations mirror the Protected constructor one
            ''' for one and must be kept in step with it.
            ''' </summary>
            Public Sub New(ByVal parentTable As MAGE__MAGETable)
                MyBase.New("MAGE__AMTZHLUID", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                Me.AddColumns()
                Me.InitClass()
            End Sub


            ''' <summary>
            ''' Produces a parentless MAGE__AMTZHLUIDTable through the Protected constructor and the
            ''' base InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New MAGE__AMTZHLUIDTable())
            End Function


            ''' <summary>
            ''' Registration order here is the eight shared columns followed by VALUE1. Changing it
            ''' changes the order of Columns for this table only.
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
            ''' Gives each new row its key by copying RowIdentifier into the column from
            ''' PrimaryKeyColumn. PKEYColumn is the only column flagged IsPKey in this table.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a MAGE__AMTZHLUIDRow bound to this table and returns it keyed by InitRow,
            ''' typed as ModelRowBase.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New MAGE__AMTZHLUIDRow(Me))
            End Function

            ''' <summary>
            ''' Names the same row class that NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(MAGE__AMTZHLUIDTable.MAGE__AMTZHLUIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Primary2, like the other two tables in this document.
                    Return PatConstants.enumTableKind.Primary2
                End Get
            End Property

            ''' <summary>
            ''' Typed row of MAGE__AMTZHLUIDTable with one property for each of the table's nine
            ''' columns.
            ''' </summary>
            Public Class MAGE__AMTZHLUIDRow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' The parameter type matches the cast to MAGE__AMTZHLUIDTable that every property
                ''' applies to _container.
                ''' </summary>
                Public Sub New(ByVal table As MAGE__AMTZHLUIDTable)
                    MyBase.New(CType(table, ObroFen.Data.ModelTable))
                End Sub

                ''' <summary>
                ''' The cast to MAGE__AMTZHLUIDTable is repeated on every access, so a row whose
                ''' _container is another table type fails with InvalidCastException on its first
                ''' property use.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, MAGE__AMTZHLUIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, MAGE__AMTZHLUIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 is the one property this row has beyond the eight it shares with
                ''' MAGE__GEPABRSTUFERow. It reads and writes VALUE1Column as a String.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLUIDTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class MAGE__AMTZHLFREIGABETable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' Typed row for MAGE__AMTZHLFREIGABETable. After casting _container, its eight
            ''' properties reach the table's PKEYColumn through VALUEDBColumn by name. Fields with
            ''' those names and generic types must therefore exist on MAGE__AMTZHLFREIGABETable for
            ''' this class to compile.
            ''' </summary>
            Public Class MAGE__AMTZHLFREIGABERow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Accepts only a MAGE__AMTZHLFREIGABETable and widens it to ModelTable for the
                ''' base constructor.
                ''' </summary>
                Public Sub New(ByVal table As MAGE__AMTZHLFREIGABETable)
                    MyBase.New(CType(table, ObroFen.Data.ModelTable))
                End Sub

                ''' <summary>
                ''' PKEY, like every property here, casts _container to MAGE__AMTZHLFREIGABETable on
                ''' each call. A container of another type raises InvalidCastException.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the single Integer property of this row and uses the Integer forms of Get
                ''' and Set.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, MAGE__AMTZHLFREIGABETable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, MAGE__AMTZHLFREIGABETable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the last property of this row and is read and written through
                ''' VALUEDBColumn like the other String columns.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, MAGE__AMTZHLFREIGABETable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class
End Namespace
