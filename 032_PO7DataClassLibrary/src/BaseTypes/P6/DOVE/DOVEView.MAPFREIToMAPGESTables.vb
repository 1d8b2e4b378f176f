' Defines typed table and row classes nested in DOVEView for the tables named MAPFREI, MAPFREIOE,
' MAPGES and MAPOWNER, each built on ModelTable. Each table constructor passes its name, and
' optionally the owning DOVETable, to the base, then AddColumns registers the per-instance
' ModelColumn fields in a fixed order, then InitClass runs. NewRow builds the matching typed row
' and passes it through InitRow, which copies the row's RowIdentifier into the primary key column.
' Row properties read and write through the base Get and Set, looking up column objects on the
' row's own containing table. MAPFREIOE lacks the VALUE1 column that the other three tables
' register.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE
    Partial Public Class DOVEView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class MAPFREITable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Builds the MAPFREI table attached to its owning DOVETable. The order matters: VB
            ''' runs the column field initializers below only after MyBase.New returns, so every
            ''' column field is set by the time AddColumns reads it. InitClass then runs once the
            ''' Columns collection is filled.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVETable)
                MyBase.New("MAPFREI", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Hands a new MAPFREITable instance to InitClone and returns its result; the new
            ''' instance gets its own column objects from its own field initializers and does not
            ''' share this table's.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MAPFREITable)
            End Function
            ''' <summary>
            ''' Registers the column fields in a fixed order, PKEY first and VALUE1 last. A column
            ''' field that is not added here never becomes part of Columns even though a row
            ''' property refers to it, so this list, the field list and the row properties must
            ''' change together.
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
            ''' Writes the row's RowIdentifier into the column the base reports as PrimaryKeyColumn,
            ''' then returns the same row. PKEYColumn is the only column flagged IsPKey in this
            ''' table, so a row produced by NewRow arrives with its key value already set.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Constructs a MAPFREIRow bound to this table and runs it through InitRow before
            ''' returning it. The declared type is ModelRowBase, so callers cast to MAPFREIRow to
            ''' reach the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MAPFREIRow(Me))
            End Function
            ''' <summary>
            ''' Reports the row class this table produces; it has to name the same class that NewRow
            ''' constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MAPFREIRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks MAPFREI as a Master table, as MAPFREIOE and MAPGES are marked below.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Master
                End Get
            End Property

            ''' <summary>
            ''' Typed row for MAPFREI. Every accessor casts _container to MAPFREITable and uses that
            ''' instance's column field, so a row always reads the columns of the table it belongs
            ''' to. DirectCast throws InvalidCastException if the container is any other table type.
            ''' </summary>
            Public Class MAPFREIRow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Binds the row to its table through the base constructor; every property below
                ''' depends on that table being a MAPFREITable.
                ''' </summary>
                Public Sub New(ByVal table As MAPFREITable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As [String]
                    Get
                        ' Returns the key value that InitRow copied from RowIdentifier unless it
                        ' has since been set; assigning PKEY replaces that value for this row.
                        Return MyBase.[Get](DirectCast(_container, MAPFREITable).PKEYColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREITable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREITable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREITable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Int32 property; get and set go through the base with the Int32
                ''' IDX column.
                ''' </summary>
                Public Property IDX() As Int32
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREITable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        MyBase.[Set](DirectCast(_container, MAPFREITable).IDXColumn, value)
                    End Set

                End Property
                Public Property VALUE() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREITable).VALUEColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREITable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREITable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREITable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREITable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREITable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREITable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREITable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREITable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREITable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREITable).VALUE1Column)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREITable).VALUE1Column, value)
                    End Set
                End Property
            End Class

            ''' <summary>
            ''' Each table instance owns its own ReadOnly column objects, which AddColumns registers
            ''' and the row properties look up through the row's container. PKEY is the only column
            ''' flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is typed Int32 to match the IDX row property; every other column in this table
            ''' holds String.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 is registered by MAPFREI, MAPGES and MAPOWNER, but not by MAPFREIOE.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
        End Class

        ''' <summary>
        ''' Table for MAPFREIOE, with the same layout and behaviour as MAPFREI except that it has no
        ''' VALUE1 column, so its AddColumns registers eight columns and its row class has no VALUE1
        ''' property.
        ''' </summary>
        Public Class MAPFREIOETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Protected constructor that names the table but attaches no parent DOVETable; Clone
            ''' uses it to create the new instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MAPFREIOE")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to its owning DOVETable; as with MAPFREI, the column fields are
            ''' initialized after MyBase.New and before AddColumns runs.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVETable)
                MyBase.New("MAPFREIOE", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Creates the copy through the protected parameterless constructor, so the new
            ''' instance has no parent DOVETable at construction, then returns what InitClone gives
            ''' back.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MAPFREIOETable)
            End Function
            ''' <summary>
            ''' Eight columns ending with VALUEDB; adding VALUE1 here would also require a column
            ''' field and a row property.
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
            ''' Same keying as MAPFREI: the row's RowIdentifier goes into the PrimaryKeyColumn
            ''' before the row is handed back.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Builds a MAPFREIOERow bound to this table and keys it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MAPFREIOERow(Me))
            End Function
            ''' <summary>
            ''' Has to stay in step with the row class constructed by NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MAPFREIOERow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Master
                End Get
            End Property

            ''' <summary>
            ''' Typed row for MAPFREIOE. Accessors cast _container to MAPFREIOETable, so the row has
            ''' to belong to that table type or each access throws InvalidCastException.
            ''' </summary>
            Public Class MAPFREIOERow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(ByVal table As MAPFREIOETable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREIOETable).PKEYColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREIOETable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREIOETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREIOETable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Int32 column accessor; the other properties of this row are String.
                ''' </summary>
                Public Property IDX() As Int32
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREIOETable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        MyBase.[Set](DirectCast(_container, MAPFREIOETable).IDXColumn, value)
                    End Set

                End Property
                Public Property VALUE() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREIOETable).VALUEColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREIOETable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREIOETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREIOETable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREIOETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREIOETable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREIOETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREIOETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPFREIOETable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPFREIOETable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

            ''' <summary>
            ''' Column objects owned by each MAPFREIOE instance; there is no VALUE1 field, matching
            ''' AddColumns and the row class.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
        End Class

        ''' <summary>
        ''' Table for MAPGES, registering the same nine columns in the same order as MAPFREI, with
        ''' the same constructors, keying and Master kind.
        ''' </summary>
        Public Class MAPGESTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Protected constructor with no parent DOVETable, used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MAPGES")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to its owning DOVETable, then registers columns before InitClass
            ''' runs.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVETable)
                MyBase.New("MAPGES", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Copies into a new instance made by the protected constructor and returns the
            ''' InitClone result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MAPGESTable)
            End Function
            ''' <summary>
            ''' Nine columns, PKEY first; keep this order and list matched to the fields and
            ''' MAPGESRow properties.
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
            ''' Copies RowIdentifier into the primary key column so new MAPGES rows carry a key from
            ''' the start.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Builds a MAPGESRow bound to this table and passes it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MAPGESRow(Me))
            End Function
            ''' <summary>
            ''' Names MAPGESRow, the class NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MAPGESRow)
                End Get
            End Property

            ''' <summary>
            ''' MAPGES is a Master table like MAPFREI and MAPFREIOE.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Master
                End Get
            End Property

            ''' <summary>
            ''' Typed row for MAPGES; every accessor reaches its column through _container cast to
            ''' MAPGESTable, which throws InvalidCastException for any other container type.
            ''' </summary>
            Public Class MAPGESRow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(ByVal table As MAPGESTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPGESTable).PKEYColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPGESTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPGESTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPGESTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Int32 accessor for IDX; every other property here is String.
                ''' </summary>
                Public Property IDX() As Int32
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPGESTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        MyBase.[Set](DirectCast(_container, MAPGESTable).IDXColumn, value)
                    End Set

                End Property
                Public Property VALUE() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPGESTable).VALUEColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPGESTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPGESTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPGESTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPGESTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPGESTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPGESTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPGESTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPGESTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPGESTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 accessor, present in MAPGES as in MAPFREI.
                ''' </summary>
                Public Property VALUE1() As [String]
                    Get
                        Return MyBase.[Get](DirectCast(_container, MAPGESTable).VALUE1Column)
                    End Get
                    Set(ByVal value As [String])
                        MyBase.[Set](DirectCast(_container, MAPGESTable).VALUE1Column, value)
                    End Set
                End Property
            End Class

            ''' <summary>
            ''' Per-instance ReadOnly column objects for MAPGES; PKEY is the only one flagged
            ''' IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 is the last column registered by AddColumns.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
        End Class

        Partial Public Class MAPOWNERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Protected constructor that names the MAPOWNER table without a parent DOVETable;
            ''' Clone uses it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MAPOWNER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches MAPOWNER to its owning DOVETable; the column fields are already initialized
            ''' when AddColumns runs, because VB sets them right after MyBase.New.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVETable)
                MyBase.New("MAPOWNER", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Creates a new MAPOWNERTable through the protected constructor and returns the
            ''' InitClone result; the new instance builds its own column objects.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MAPOWNERTable)
            End Function
            ''' <summary>
            ''' Registers the same nine columns in the same order as MAPFREI and MAPGES.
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
            ''' Column objects for MAPOWNER, one set per table instance; PKEY is the only one
            ''' flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 closes the MAPOWNER column list and is the last column AddColumns adds.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
        End Class

    End Class
End Namespace
