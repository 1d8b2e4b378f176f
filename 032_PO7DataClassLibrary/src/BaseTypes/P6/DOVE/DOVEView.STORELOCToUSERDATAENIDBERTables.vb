' Defines typed tables and rows inside DOVEView for the STORELOC, TAXFSID and USERDATAENIDBER
' record sets, and adds typed accessors to the STATUS row. Each table builds one ModelColumn per
' field in its constructor, registers them through AddColumns, then calls the base InitClass. The
' public constructor ties a table to a parent DOVETable, while the protected parameterless one is
' what Clone uses. NewRow creates a typed row, and InitRow writes that row's RowIdentifier into
' the primary key column. Every typed row property reaches its column by casting the row's
' _container back to its own table class, so a row works only inside the table type it was built
' for.
Imports PatConstants

Namespace BaseTypes.P6.DOVE

    Partial Public Class [DOVEView]
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class [STATUSTable]
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class [STATUSRow]
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' STATUSRow accessors use column fields of the enclosing STATUSTable through
                ''' _container. DirectCast throws InvalidCastException if the row's container is any
                ''' other table type, so these rows must only be created by a STATUSTable.
                ''' </summary>
                Public Property [REFPKEY]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, STATUSTable).REFPKEYColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, STATUSTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Int32 field in this row; the rest are strings, so a change to
                ''' the column type must be matched here in both the getter and the setter
                ''' signatures.
                ''' </summary>
                Public Property IDX() As System.Int32
                    Get
                        Return MyBase.Get(DirectCast(_container, STATUSTable).IDXColumn)
                    End Get
                    Set(value As System.Int32)
                        MyBase.Set(DirectCast(_container, STATUSTable).IDXColumn, value)
                    End Set
                End Property
                Public Property [VALUE]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, STATUSTable).VALUEColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, STATUSTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property [VALUEFIC]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, STATUSTable).VALUEFICColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, STATUSTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property [VALUEQMODE]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, STATUSTable).VALUEQMODEColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, STATUSTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property [VALUEINFOCONDPARAM]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, STATUSTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, STATUSTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property [VALUEDB]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, STATUSTable).VALUEDBColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, STATUSTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class
        ''' <summary>
        ''' Base table name is "STORELOC", with eight columns: PKEY as the key, REFPKEY, an Int32
        ''' IDX and five VALUE-prefixed strings. TableKind reports it as a primary table.
        ''' </summary>
        Public Class [STORELOCTable]
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly, so they can be assigned only in a constructor. Both
            ''' constructors must create the same set, and AddColumns must register each one, or a
            ''' field stays Nothing or never reaches the Columns collection.
            ''' </summary>
            Public ReadOnly [PKEYColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [REFPKEYColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [IDXColumn] As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
            Public ReadOnly [VALUEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [VALUEFICColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [VALUEQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [VALUEINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [VALUEDBColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)

            ''' <summary>
            ''' Parameterless constructor used by Clone; unlike the public one it passes no parent
            ''' table to the base constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STORELOC")
                ' Only PKEY is flagged IsPKey. InitRow later writes each new row's identifier
                ' through the base's PrimaryKeyColumn.
                [PKEYColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
                [REFPKEYColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
                [IDXColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", Nothing)
                [VALUEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
                [VALUEFICColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
                [VALUEQMODEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
                [VALUEINFOCONDPARAMColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
                [VALUEDBColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)
                ' AddColumns must run after every field above is assigned; called earlier, it
                ' would add Nothing for each field not yet created.
                AddColumns()
                ' InitClass is called last, once the Columns collection already holds all eight
                ' columns.
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for a table placed under a DOVETable. It repeats the column setup of the
            ''' parameterless constructor, so any added, removed or renamed column must be changed
            ''' in both places and in AddColumns.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New("STORELOC", parentTable)
                [PKEYColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
                [REFPKEYColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
                [IDXColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", Nothing)
                [VALUEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
                [VALUEFICColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
                [VALUEQMODEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
                [VALUEINFOCONDPARAMColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
                [VALUEDBColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)
                AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from a table built by the protected constructor, with its own new
            ''' column objects and no parent table argument; InitClone fills it and its result is
            ''' returned as the clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New STORELOCTable)
            End Function

            ''' <summary>
            ''' Declared Overloads rather than Overrides, so calls dispatched through a base-class
            ''' reference do not reach it. Here only the two constructors call it, and the order of
            ''' the Add calls fixes the sequence of columns in the collection.
            ''' </summary>
            Protected Overloads Sub AddColumns()
                Me.Columns.Add([PKEYColumn])
                Me.Columns.Add([REFPKEYColumn])
                Me.Columns.Add([IDXColumn])
                Me.Columns.Add([VALUEColumn])
                Me.Columns.Add([VALUEFICColumn])
                Me.Columns.Add([VALUEQMODEColumn])
                Me.Columns.Add([VALUEINFOCONDPARAMColumn])
                Me.Columns.Add([VALUEDBColumn])
            End Sub

            ''' <summary>
            ''' Stamps the row's RowIdentifier into the primary key column before the row is handed
            ''' out, so a row from NewRow already has a PKEY equal to its own identifier without any
            ''' caller setting it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a STORELOCRow bound to this table and already keyed by InitRow. The declared
            ''' type is the base ModelRowBase, so callers cast to STORELOCRow for the typed
            ''' properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New STORELOCTable.STORELOCRow(Me))
            End Function

            ''' <summary>
            ''' Reports the class NewRow creates; the two must stay in step if the row class is
            ''' renamed or replaced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(STORELOCTable.STORELOCRow)
                End Get
            End Property

            ''' <summary>
            ''' All three tables in this file report PrimaryTable as their kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.PrimaryTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for STORELOC: each property fetches its column object from the owning
            ''' table and passes it to the base Get or Set.
            ''' </summary>
            Public Class [STORELOCRow]
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed here becomes the row's container; every property below casts it
                ''' back to STORELOCTable, so passing any other table type makes each access throw.
                ''' </summary>
                Public Sub New(ByVal table As STORELOCTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY overwrites the identifier InitRow wrote when the row was created.
                ''' </summary>
                Public Property [PKEY]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, STORELOCTable).PKEYColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, STORELOCTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property [REFPKEY]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, STORELOCTable).REFPKEYColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, STORELOCTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX goes through the Int32 column, so only whole numbers can be stored.
                ''' </summary>
                Public Property IDX() As System.Int32
                    Get
                        Return MyBase.Get(DirectCast(_container, STORELOCTable).IDXColumn)
                    End Get
                    Set(value As System.Int32)
                        MyBase.Set(DirectCast(_container, STORELOCTable).IDXColumn, value)
                    End Set
                End Property
                Public Property [VALUE]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, STORELOCTable).VALUEColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, STORELOCTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property [VALUEFIC]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, STORELOCTable).VALUEFICColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, STORELOCTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property [VALUEQMODE]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, STORELOCTable).VALUEQMODEColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, STORELOCTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property [VALUEINFOCONDPARAM]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, STORELOCTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, STORELOCTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the last of the five VALUE-prefixed accessors, matching the final
                ''' column added by AddColumns.
                ''' </summary>
                Public Property [VALUEDB]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, STORELOCTable).VALUEDBColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, STORELOCTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class
        ''' <summary>
        ''' Same layout as STORELOCTable under the base name "TAXFSID": the same eight column names
        ''' and types, but each table builds its own column instances, so a field from one table is
        ''' a different object from the same-named field of the other.
        ''' </summary>
        Public Class [TAXFSIDTable]
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly column fields are set only in the constructors below; both must create all
            ''' eight.
            ''' </summary>
            Public ReadOnly [PKEYColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [REFPKEYColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [IDXColumn] As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
            Public ReadOnly [VALUEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [VALUEFICColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [VALUEQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [VALUEINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [VALUEDBColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)

            ''' <summary>
            ''' Parameterless constructor used by Clone; no parent table is given to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TAXFSID")
                [PKEYColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
                [REFPKEYColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
                [IDXColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", Nothing)
                [VALUEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
                [VALUEFICColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
                [VALUEQMODEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
                [VALUEINFOCONDPARAMColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
                [VALUEDBColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)
                ' AddColumns runs only after every column field above has been assigned, and
                ' InitClass follows once all eight are registered.
                AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for a table under a DOVETable; its column setup must be kept identical
            ''' to the parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New("TAXFSID", parentTable)
                [PKEYColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
                [REFPKEYColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
                [IDXColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", Nothing)
                [VALUEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
                [VALUEFICColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
                [VALUEQMODEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
                [VALUEINFOCONDPARAMColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
                [VALUEDBColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)
                AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from a fresh TAXFSIDTable built by the protected constructor and
            ''' returns what InitClone produces from it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New TAXFSIDTable)
            End Function

            ''' <summary>
            ''' Registers the eight columns in declaration order; only the constructors call it, and
            ''' being Overloads it is not reached through a base-class call.
            ''' </summary>
            Protected Overloads Sub AddColumns()
                Me.Columns.Add([PKEYColumn])
                Me.Columns.Add([REFPKEYColumn])
                Me.Columns.Add([IDXColumn])
                Me.Columns.Add([VALUEColumn])
                Me.Columns.Add([VALUEFICColumn])
                Me.Columns.Add([VALUEQMODEColumn])
                Me.Columns.Add([VALUEINFOCONDPARAMColumn])
                Me.Columns.Add([VALUEDBColumn])
            End Sub

            ''' <summary>
            ''' Gives each new row its RowIdentifier as the primary key value, so PKEY is filled
            ''' before NewRow returns.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a TAXFSIDRow keyed by InitRow, typed as ModelRowBase; callers cast it to use
            ''' the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New TAXFSIDTable.TAXFSIDRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class NewRow instantiates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(TAXFSIDTable.TAXFSIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.PrimaryTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for TAXFSID whose properties resolve their columns through the owning
            ''' TAXFSIDTable.
            ''' </summary>
            Public Class [TAXFSIDRow]
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row's container must be a TAXFSIDTable, because every property casts
                ''' _container to that type.
                ''' </summary>
                Public Sub New(ByVal table As TAXFSIDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Assigning PKEY replaces the identifier written by InitRow.
                ''' </summary>
                Public Property [PKEY]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, TAXFSIDTable).PKEYColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, TAXFSIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property [REFPKEY]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, TAXFSIDTable).REFPKEYColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, TAXFSIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Int32 accessor for the IDX column; every other property in this row is a string.
                ''' </summary>
                Public Property IDX() As System.Int32
                    Get
                        Return MyBase.Get(DirectCast(_container, TAXFSIDTable).IDXColumn)
                    End Get
                    Set(value As System.Int32)
                        MyBase.Set(DirectCast(_container, TAXFSIDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property [VALUE]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, TAXFSIDTable).VALUEColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, TAXFSIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property [VALUEFIC]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, TAXFSIDTable).VALUEFICColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, TAXFSIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property [VALUEQMODE]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, TAXFSIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, TAXFSIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property [VALUEINFOCONDPARAM]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, TAXFSIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, TAXFSIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Last accessor, matching VALUEDBColumn, the final column registered in
                ''' AddColumns.
                ''' </summary>
                Public Property [VALUEDB]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, TAXFSIDTable).VALUEDBColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, TAXFSIDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class
        Partial Public Class [USERDATAENIDBERTable]
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Base table name is "USERDATAENIDBER", with thirteen columns: PKEY, REFPKEY and IDX
            ''' as in the other tables, then five ID-prefixed strings ahead of the five
            ''' VALUE-prefixed strings.
            ''' </summary>
            Public ReadOnly [PKEYColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [REFPKEYColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [IDXColumn] As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
            Public ReadOnly [IDColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [IDFICColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [IDQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [IDINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [IDDBColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [VALUEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [VALUEFICColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [VALUEQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [VALUEINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)
            Public ReadOnly [VALUEDBColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String)

            ''' <summary>
            ''' Parameterless constructor used by Clone; it creates all thirteen columns and passes
            ''' no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                [PKEYColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
                [REFPKEYColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
                [IDXColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", Nothing)
                [IDColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID", Nothing)
                [IDFICColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC", Nothing)
                [IDQMODEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE", Nothing)
                [IDINFOCONDPARAMColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM", Nothing)
                [IDDBColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB", Nothing)
                [VALUEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
                [VALUEFICColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
                [VALUEQMODEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
                [VALUEINFOCONDPARAMColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
                [VALUEDBColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)
                ' AddColumns comes after all thirteen assignments above; InitClass runs once the
                ' collection is complete.
                AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for a table under a DOVETable. Its column list duplicates the
            ''' parameterless constructor and must stay identical to it and to AddColumns.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New("USERDATAENIDBER", parentTable)
                [PKEYColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
                [REFPKEYColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
                [IDXColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", Nothing)
                [IDColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID", Nothing)
                [IDFICColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC", Nothing)
                [IDQMODEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE", Nothing)
                [IDINFOCONDPARAMColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM", Nothing)
                [IDDBColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB", Nothing)
                [VALUEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
                [VALUEFICColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
                [VALUEQMODEColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
                [VALUEINFOCONDPARAMColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
                [VALUEDBColumn] = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)
                AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from a fresh table built by the protected constructor; InitClone
            ''' produces the returned copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' Adds the ID-prefixed columns after IDX and before the VALUE-prefixed ones, so the
            ''' collection follows the declaration order of the fields.
            ''' </summary>
            Protected Overloads Sub AddColumns()
                Me.Columns.Add([PKEYColumn])
                Me.Columns.Add([REFPKEYColumn])
                Me.Columns.Add([IDXColumn])
                Me.Columns.Add([IDColumn])
                Me.Columns.Add([IDFICColumn])
                Me.Columns.Add([IDQMODEColumn])
                Me.Columns.Add([IDINFOCONDPARAMColumn])
                Me.Columns.Add([IDDBColumn])
                Me.Columns.Add([VALUEColumn])
                Me.Columns.Add([VALUEFICColumn])
                Me.Columns.Add([VALUEQMODEColumn])
                Me.Columns.Add([VALUEINFOCONDPARAMColumn])
                Me.Columns.Add([VALUEDBColumn])
            End Sub

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, so each new row is keyed
            ''' before NewRow returns it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a USERDATAENIDBERRow already keyed by InitRow; the base return type means
            ''' callers cast it for typed access.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must match the class created in NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as a primary table, like STORELOC and TAXFSID.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.PrimaryTable
                End Get
            End Property

            Partial Public Class [USERDATAENIDBERRow]
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Stores the table as the row's container; the properties below cast it to
                ''' USERDATAENIDBERTable on every access.
                ''' </summary>
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Writing PKEY replaces the identifier InitRow assigned at creation.
                ''' </summary>
                Public Property [PKEY]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property [REFPKEY]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The IDX property reads and writes through the Int32 column, so only whole
                ''' numbers can be stored.
                ''' </summary>
                Public Property IDX() As System.Int32
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As System.Int32)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' ID and the IDFIC and IDQMODE properties that follow reach their columns through
                ''' the owning table, the same way as the key fields above.
                ''' </summary>
                Public Property [ID]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property [IDFIC]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDQMODE is the last typed accessor in this row.
                ''' </summary>
                Public Property [IDQMODE]() As System.String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As System.String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
            End Class

        End Class
    End Class

End Namespace
