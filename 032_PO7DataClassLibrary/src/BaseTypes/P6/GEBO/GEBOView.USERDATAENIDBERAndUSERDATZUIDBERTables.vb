' Defines typed in-memory table schemas nested in GEBOView: two tables with the same thirteen
' columns, differing only in the table name given to the base, plus a VERZIDTable constructor that
' sets up a smaller column set. Each table creates its ModelColumn fields in a constructor,
' registers them with Columns through AddColumns and only then calls InitClass, so the fields must
' be assigned before registration. Rows come from NewRow, which wraps a new nested row object and
' passes it through InitRow to seed its key with the row's identifier. The nested row classes
' expose one property per column that reads and writes through the owning table's column field, so
' a column change touches the field, both constructors, AddColumns and the row property together.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports StringHlp

Namespace BaseTypes.P6.GEBO
    Partial Public Class GEBOView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Column handles are ReadOnly, so they can only be assigned inside a constructor; both
            ''' constructors below therefore create every one of them, and the row class reads them
            ''' back to locate its cells.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY is a plain string column without IsPKey; only PKEY is marked as the key.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' IDX is the only Integer column; every other column of this table holds strings, and
            ''' its row property is typed Integer to match.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' The ID column and the four after it carry the suffixes FIC, QMODE, INFOCONDPARAM and
            ''' DB, the same suffixes the VALUE group below uses, so the two groups are laid out in
            ''' parallel.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Passes only the table name to the base, with no parent table; it is Protected, and
            ''' within this class it is reached only through Clone.
            ''' </summary>
            Protected Sub New()
                ' The name here must match the one in the public constructor, because the fresh
                ' instance built for Clone gets its name from this call.
                MyBase.New("USERDATAENIDBER")

                'Anlage der Spalten
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

                ' Every column other than PKEY is created without IsPKey, so PKEY is the only
                ' column this table flags as key.
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' AddColumns must run after all fields are assigned; called earlier, it would pass
                ' Nothing to Columns.Add for each column not yet created.
                AddColumns()
                ' InitClass runs last, once every column is registered with Columns.
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor
            ''' </summary>
            ''' <param name="parentTable">Parent Tabelle</param>
            Public Sub New(ByVal parentTable As GEBOTable)
                ' Used when the table belongs to a GEBOTable. It repeats the whole column setup of
                ' the protected constructor because ReadOnly fields cannot be assigned from an
                ' ordinary helper method, so a new column has to be added in both places.
                MyBase.New("USERDATAENIDBER", parentTable)

                'Anlage der Spalten
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates an empty, parentless instance through the protected constructor and lets the
            ''' base InitClone fill it from this table; the result is typed as the general
            ''' ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' Registers the column fields with the base Columns collection in declaration order; a
            ''' column left out here still exists as a field but is absent from Columns.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Every row produced by NewRow passes through here before it is returned.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds the key cell with the row's own RowIdentifier, so a fresh row has a key
                ' without the caller setting PKEY; assigning PKEY later overwrites it.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary> 
            ''' Erzeugt eine neue Zeile für die diese Tabelle
            ''' </summary> 
            Public Overrides Function NewRow() As ModelRowBase
                ' Builds the typed row bound to this table and returns it after InitRow; the
                ' declared result is the broader ModelRowBase, so callers cast to
                ' USERDATAENIDBERRow to reach the typed properties.
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the nested row class as this table's row type, the same class NewRow
            ''' constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks the table as IncludeTable; USERDATZUIDBERTable reports the same kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.IncludeTable
                End Get
            End Property

            Partial Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Accepts only USERDATAENIDBERTable, so the row is tied to a table whose column
                ''' fields the properties below can look up.
                ''' </summary>
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Each getter casts _container to USERDATAENIDBERTable and reads the cell
                        ' through that table's column field; CType throws InvalidCastException if
                        ' the container is any other type.
                        Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(Value As String)
                        ' Each setter writes through the same column field as its getter, so
                        ' getter and setter always address one cell.
                        [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' Read through a ModelColumn(Of Integer), the only non-string accessor of
                        ' this row.
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(Value As Integer)
                        [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(Value As String)
                        ' The property VALUE and the setter parameter Value share a name; VB
                        ' ignores case and the parameter takes precedence, so here Value is the
                        ' incoming argument, not the property.
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class
        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These handles mirror those of USERDATAENIDBERTable one for one, with the same names
            ''' and types.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Protected Sub New()
                ' The table name USERDATZUIDBER is the only difference from USERDATAENIDBERTable's
                ' constructor, and it must match the name used in the public constructor.
                MyBase.New("USERDATZUIDBER")

                'Anlage der Spalten
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' Same order as the other table: fields first, then AddColumns, then InitClass.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor
            ''' </summary>
            ''' <param name="parentTable">Parent Tabelle</param>
            Public Sub New(ByVal parentTable As GEBOTable)
                ' A full copy of the protected constructor's column setup plus the parent table,
                ' needed because the ReadOnly fields can only be set in a constructor.
                MyBase.New("USERDATZUIDBER", parentTable)

                'Anlage der Spalten
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The empty copy comes from the protected constructor, so it starts with no parent
            ''' table before InitClone runs.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)
            End Function

            ''' <summary>
            ''' The Add calls come in the same order as in USERDATAENIDBERTable, so both tables
            ''' register their columns identically.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The key cell starts as the row's RowIdentifier, as in the other table.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary> 
            ''' Erzeugt eine neue Zeile für die diese Tabelle
            ''' </summary> 
            Public Overrides Function NewRow() As ModelRowBase
                ' Returns a USERDATZUIDBERRow bound to this table after InitRow has set its key.
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Same IncludeTable kind as USERDATAENIDBERTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.IncludeTable
                End Get
            End Property

            Partial Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Accepts only USERDATZUIDBERTable, and every property below casts _container back
                ''' to that type.
                ''' </summary>
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' The only Integer accessor of this row; the rest go through string
                        ' columns.
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(Value As Integer)
                        [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' The properties follow the order of the column fields and AddColumns,
                        ' although nothing in the code depends on that order.
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary> 
        ''' Tabelle VERZID
        ''' </summary> 
        Partial Public Class VERZIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Builds a narrower column set: key, REFPKEY, IDX and the VALUE group, with none of
            ''' the ID columns.
            ''' </summary>
            Protected Sub New()
                ' Passes only the name VERZID to the base, with no parent table.
                MyBase.New("VERZID")

                'Anlage der Spalten
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

                ' As in the tables above, PKEY is the only column created with IsPKey, and the
                ' rest are plain columns.
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                ' The VALUE column and its four suffixed companions keep the same names and String
                ' type as in the other two tables.
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' All column fields are assigned before AddColumns and InitClass run, the same
                ' order the other tables keep.
                AddColumns()
                InitClass()
            End Sub ' New

        End Class


    End Class

End Namespace
