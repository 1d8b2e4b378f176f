' Defines typed child tables of the AGEBView model view. The three fully defined tables,
' GEBOVGARTTable, GÜLDATIDTable and KRZLBEHÖRDETable, each carry the same eight columns: PKEY,
' REFPKEY, IDX and five VALUE-prefixed strings. Each has a nested row class whose properties reach
' those columns through the base Get and Set. A table builds its column fields, registers them
' with AddColumns, then runs InitClass, and that order must be kept. NewRow creates the typed row
' and passes it through InitRow, which stores the row's RowIdentifier as its key. DIDTable
' contributes only row creation and its row class here, and SIDTable only its column fields.
Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PatConstants
Imports StringHlp
Imports PO7DataClassLibrary.BaseTypes.Extensions.MyExtensions
Imports DCL = PO7DataClassLibrary.BaseTypes
Imports DCLE = PO7DataClassLibrary.BaseTypes.Extensions
Imports DMCE = PO7DataClassLibrary.BaseTypes.DocumentModels.Extensions
Imports ViewTableInfo = ObroFen.Data.ModelTableInfo

Imports Vts = PO7DataClassLibrary.BaseTypes.P6.Vts

Namespace BaseTypes.P6.AGEB

    Partial Public Class AGEBView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class DIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' row info used to relate to parent row
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes the row's RowIdentifier into whichever column the base class reports as
                ' PrimaryKeyColumn. Every row produced by NewRow therefore has a key before any
                ' caller sets a field. For example, a new row whose RowIdentifier is R already
                ' holds R in that cell when NewRow returns.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                ' Returns the same row instance it was given, so NewRow can hand the result
                ' straight to its caller without another cast.
                Return result
            End Function

            ''' <summary>
            ''' Building rows through NewRow, rather than with New DIDRow directly, is what runs
            ''' InitRow. A row created any other way starts without its key cell filled.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DIDRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class NewRow constructs, otherwise code that relies on RowType
            ''' would expect a different row shape than the one it receives.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(DIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Get the Kind of table
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Every table in this file returns the same ViewTable kind, so any base logic
                    ' that branches on TableKind treats them alike.
                    Return enumTableKind.ViewTable
                End Get
            End Property

            ''' <summary>
            ''' Each property casts the inherited _container to DIDTable to reach a column field.
            ''' Option Strict On makes that explicit CType necessary. If the row ever sits in a
            ''' container of another type, the cast throws InvalidCastException on the first
            ''' property access.
            ''' </summary>
            Public Class DIDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table is handed to the base row constructor. Every property below then
                ''' depends on the inherited _container being this DIDTable.
                ''' </summary>
                Public Sub New(ByVal table As DIDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Addresses DIDTable.PKEYColumn. Whether this is the cell InitRow fills depends on
                ''' what the base PrimaryKeyColumn returns for DIDTable.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, DIDTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A plain string accessor. Nothing in this class checks the value against another
                ''' row, so it is stored exactly as the caller passes it.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, DIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer member. Get and Set are called with Of Integer so the value
                ''' stays typed from column to caller without string conversion.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, DIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, DIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE and the four VALUE-prefixed properties that follow share one pattern and
                ''' differ only in the column field they address.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, DIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, DIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, DIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, DIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The last accessor of DIDRow; adding a column means adding a matching property
                ''' here in the same cast-and-call form.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, DIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, DIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' A complete table definition: it declares its column fields, builds them in both
        ''' constructors and registers them through AddColumns.
        ''' </summary>
        Public Class GEBOVGARTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The fields are ReadOnly, so only the constructors can assign them. Each constructor
            ''' must create every one of them before AddColumns reads them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is declared as ModelColumn(Of Integer). The row's IDX property reads it with
            ''' Get(Of Integer), and the two types must stay in step.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' A parameterless constructor that creates the table without a parent. Within this
            ''' class, Clone is its only caller.
            ''' </summary>
            Protected Sub New()
                ' The base constructor runs first with the table name. Any base-class work done
                ' during this call sees all eight column fields still as Nothing.
                MyBase.New("GEBOVGART")
                ' PKEY is the only one of the eight columns flagged IsPKey.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns must follow all eight assignments. Called earlier, it would pass
                ' Nothing fields to Columns.Add.
                AddColumns()
                ' InitClass runs only after the columns are registered, so it sees the full column
                ' set.
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table under an AGEBTable parent. Its body repeats the protected
            ''' constructor, so a new column has to be created in both and registered in AddColumns.
            ''' </summary>
            Public Sub New(ByVal parentTable As AGEBVIEW.AGEBTable)
                ' Differs from the protected constructor only in passing parentTable to the base
                ' constructor along with the name.
                MyBase.New("GEBOVGART", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh instance through the protected constructor, so it has no parent and
            ''' its own newly created column objects, then hands it to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GEBOVGARTTable)
            End Function

            ''' <summary>
            ''' Registers the columns in the fixed order PKEY, REFPKEY, IDX, then the five VALUE
            ''' fields. Because it reads the ReadOnly fields, both constructors call it only after
            ''' assigning them.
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
            ''' row info used to relate to parent row
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Stores RowIdentifier in the base PrimaryKeyColumn. If that resolves to the
                ' IsPKey column, a new row's PKEY property reads back its identifier, so an
                ' identifier R gives PKEY = R.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The factory for GEBOVGARTRow. It passes Me so the row's container is this table,
            ''' which the row's casts require.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New GEBOVGARTRow(Me))
            End Function

            ''' <summary>
            ''' Kept consistent with the class NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(GEBOVGARTRow)
                End Get
            End Property

            ''' <summary>
            ''' Get the Kind of table
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Returns the same ViewTable kind as the other tables in this file.
                    Return enumTableKind.ViewTable
                End Get
            End Property

            ''' <summary>
            ''' The row class for GEBOVGARTTable. Each accessor casts _container to GEBOVGARTTable,
            ''' so the row only works while contained in a table of that type.
            ''' </summary>
            Public Class GEBOVGARTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Takes the table typed as GEBOVGARTTable. Creating such a row through NewRow
                ''' guarantees the cast in every property succeeds.
                ''' </summary>
                Public Sub New(ByVal table As GEBOVGARTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes PKEYColumn, the column flagged IsPKey in both constructors.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GEBOVGARTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GEBOVGARTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GEBOVGARTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GEBOVGARTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' An Integer accessor that matches the ModelColumn(Of Integer) built for IDX.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, GEBOVGARTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, GEBOVGARTTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE and the four VALUE-prefixed properties below share one pattern and differ
                ''' only in the column they address.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GEBOVGARTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GEBOVGARTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GEBOVGARTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GEBOVGARTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GEBOVGARTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GEBOVGARTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GEBOVGARTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GEBOVGARTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The last of the eight accessors. Each column registered in AddColumns has
                ''' exactly one property in this class.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GEBOVGARTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GEBOVGARTTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same layout as GEBOVGARTTable, with its own name, constructors and row class. Changes to
        ''' the shared column set must be made here separately.
        ''' </summary>
        Public Class GÜLDATIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly column fields, assigned in both constructors below before AddColumns reads
            ''' them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' The only Integer column of this table, read through the row's IDX property with
            ''' Get(Of Integer).
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' The parentless constructor; in this class only Clone calls it.
            ''' </summary>
            Protected Sub New()
                ' The name string keeps the Ü exactly as written, and that spelling is what the
                ' base constructor receives.
                MyBase.New("GÜLDATID")
                ' PKEY is again the only column flagged IsPKey.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Registration must come after the eight assignments so that no Nothing field is
                ' added.
                AddColumns()
                ' InitClass follows AddColumns so it sees every registered column.
                InitClass()
            End Sub

            ''' <summary>
            ''' The constructor used under an AGEBTable parent. Its column setup duplicates the
            ''' protected constructor line for line.
            ''' </summary>
            Public Sub New(ByVal parentTable As AGEBVIEW.AGEBTable)
                MyBase.New("GÜLDATID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts as a parentless instance with freshly created columns before
                ' InitClone receives it.
                Return InitClone(New GÜLDATIDTable)
            End Function

            ''' <summary>
            ''' Adds the eight columns in the same order as the other tables, PKEY first and VALUEDB
            ''' last.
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
            ''' row info used to relate to parent row
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Gives each new row its RowIdentifier as key before NewRow returns it, exactly as
                ' in the other tables.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creating rows here, rather than with New GÜLDATIDRow, is what fills the key
                ' through InitRow.
                Return InitRow(New GÜLDATIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must match the row class built by NewRow.
                    Return GetType(GÜLDATIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Get the Kind of table
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' The same ViewTable kind as its sibling tables.
                    Return enumTableKind.ViewTable
                End Get
            End Property

            ''' <summary>
            ''' Its accessors cast _container to GÜLDATIDTable, so a GÜLDATIDRow placed in any other
            ''' table type throws InvalidCastException on access.
            ''' </summary>
            Public Class GÜLDATIDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed here is handed to the base row constructor, which the
                ''' properties rely on as their container.
                ''' </summary>
                Public Sub New(ByVal table As GÜLDATIDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Addresses the column flagged IsPKey in this table's constructors.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GÜLDATIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GÜLDATIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GÜLDATIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GÜLDATIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed Integer access to IDXColumn, matching its ModelColumn(Of Integer)
                ''' declaration.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, GÜLDATIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, GÜLDATIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The first of the five VALUE-prefixed accessors, all identical except for the
                ''' column field.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GÜLDATIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GÜLDATIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GÜLDATIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GÜLDATIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GÜLDATIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GÜLDATIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GÜLDATIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GÜLDATIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The final accessor, mirroring the last column added by AddColumns.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, GÜLDATIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, GÜLDATIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' The third complete table, identical in structure to GEBOVGARTTable and GÜLDATIDTable
        ''' apart from its name and types.
        ''' </summary>
        Public Class KRZLBEHÖRDETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' As in the other tables, these ReadOnly fields can be assigned only in the
            ''' constructors below.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Integer-typed column, paired with the row's IDX property.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' The parentless constructor that Clone relies on.
            ''' </summary>
            Protected Sub New()
                ' The name string carries the Ö exactly as written, and that spelling is what the
                ' base constructor receives.
                MyBase.New("KRZLBEHÖRDE")
                ' Only PKEY is flagged IsPKey among this table's columns.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Must come after all column fields are assigned, since Columns.Add receives the
                ' field values as they are at this point.
                AddColumns()
                ' InitClass runs only after all eight columns are registered.
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table under its AGEBTable parent. Its column setup must stay identical to
            ''' the protected constructor's.
            ''' </summary>
            Public Sub New(ByVal parentTable As AGEBVIEW.AGEBTable)
                MyBase.New("KRZLBEHÖRDE", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Returns a parentless copy whose column objects come from the protected
                ' constructor, then passes it through InitClone.
                Return InitClone(New KRZLBEHÖRDETable)
            End Function

            ''' <summary>
            ''' Registers PKEY, REFPKEY, IDX and the five VALUE columns in the order shared by all
            ''' tables in this file.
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
            ''' row info used to relate to parent row
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Fills the base PrimaryKeyColumn from RowIdentifier, so a new row is keyed before
                ' any caller touches it.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The only place in this class where KRZLBEHÖRDERow instances are created and
                ' keyed.
                Return InitRow(New KRZLBEHÖRDERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must stay equal to the type NewRow instantiates.
                    Return GetType(KRZLBEHÖRDERow)
                End Get
            End Property

            ''' <summary>
            ''' Get the Kind of table
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' The same ViewTable kind as every other table here.
                    Return enumTableKind.ViewTable
                End Get
            End Property

            ''' <summary>
            ''' Its properties cast _container to KRZLBEHÖRDETable, which holds only while the row
            ''' belongs to a table of that type.
            ''' </summary>
            Public Class KRZLBEHÖRDERow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Passes the owning table to the base row constructor, and the properties below
                ''' read their columns back from it.
                ''' </summary>
                Public Sub New(ByVal table As KRZLBEHÖRDETable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The PKEY accessor, over the column flagged IsPKey in this table.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KRZLBEHÖRDETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KRZLBEHÖRDETable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KRZLBEHÖRDETable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KRZLBEHÖRDETable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer accessor, kept in step with IDXColumn's ModelColumn(Of Integer) type.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, KRZLBEHÖRDETable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, KRZLBEHÖRDETable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The start of the five VALUE-prefixed accessors, which differ only in the column
                ''' field they address.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KRZLBEHÖRDETable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KRZLBEHÖRDETable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KRZLBEHÖRDETable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KRZLBEHÖRDETable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KRZLBEHÖRDETable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KRZLBEHÖRDETable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KRZLBEHÖRDETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KRZLBEHÖRDETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The final accessor, matching the last column AddColumns registers.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KRZLBEHÖRDETable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, KRZLBEHÖRDETable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class SIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Only SIDTable's column fields appear here. Because they are ReadOnly, a constructor
            ''' of SIDTable is the only place that can assign them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Declared as Integer like the IDX column of every other table in this file.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>
            ''' The last of the eight fields, which follow the same order as the columns AddColumns
            ''' registers in the other tables.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        End Class


    End Class

End Namespace
