' Defines typed in-memory tables nested in RENNETOView (ZHLARTTable, ZHLLSTNRTable and
' ZHLVERANLUIDTable) and typed accessors on RENNETORowView. Each of the last two tables holds its
' own ModelColumn fields and registers them through AddColumns before InitClass runs. Every table
' makes rows through NewRow, which builds the nested typed row with the table as its container and
' passes it through InitRow to seed the primary key from the row identifier. Typed row properties
' find their columns by casting the row's _container back to the owning table, so a row works only
' inside a table of the matching type. RENNETORowView reads the view's RENNETO_ columns the same
' way, with a second cast to the column's element type.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data.Generic
Namespace BaseTypes.P6.RENNETO
    Partial Public Class RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class ZHLARTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Copies the row's RowIdentifier into the column that PrimaryKeyColumn resolves to, so
            ''' a row from NewRow already has a key value before any caller assigns PKEY. It returns
            ''' the same object it received so that NewRow can create and initialise the row in one
            ''' expression.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Passing Me makes this table the row's _container, which every typed property on
            ''' ZHLARTRow casts back to; the result is typed as ModelRowBase, so callers cast it to
            ''' ZHLARTRow to reach the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ZHLARTRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow instantiates; change both together if the row
            ''' class is renamed or replaced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ZHLARTRow)
                End Get
            End Property

            ''' <summary>
            ''' Each table in this file returns DataStaticValue here; the value is set per table, so
            ''' changing it affects only ZHLARTTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DataStaticValue
                End Get
            End Property

            ''' <summary>
            ''' Typed wrapper over a generic ModelRow: each property forwards to the base Get/Set
            ''' with a column taken from the owning ZHLARTTable, so the row keeps no field values of
            ''' its own.
            ''' </summary>
            Public Class ZHLARTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed here becomes _container; the property casts below assume it is
                ''' a ZHLARTTable, and a Nothing table makes each property access fail with
                ''' NullReferenceException.
                ''' </summary>
                Public Sub New(table As ZHLARTTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' DirectCast throws InvalidCastException if the row sits in a container of another
                ''' type, because the column fields are looked up on ZHLARTTable specifically.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLARTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLARTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLARTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLARTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read through Get(Of Integer), unlike the String properties around it; the column
                ''' it reads has to be typed for Integer.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, ZHLARTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, ZHLARTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLARTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLARTTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern as VALUE, against the VALUEFIC column; the VALUE* properties differ
                ''' only in which column they address.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLARTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLARTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLARTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLARTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLARTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLARTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last property of ZHLARTRow; the ZHLLSTNRRow below has the same eight properties
                ''' in the same order.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLARTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLARTTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Standalone (non-partial) table named "ZHLLSTNR" with eight columns; its shape matches
        ''' ZHLARTRow's properties, but its column objects belong only to this table.
        ''' </summary>
        Public Class ZHLLSTNRTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' IsPKey marks PKEY as the key column; InitRow fills the key for each row created by
            ''' NewRow, so callers do not need to generate PKEY themselves.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' The only non-String column here, so IDX values must fit an Integer, and the IDX
            ''' property on the row reads it with Get(Of Integer).
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", Nothing)
            ''' <summary>
            ''' Columns are ReadOnly instance fields: each table instance, including a clone, has
            ''' its own column objects, and rows reach them through their container, not through a
            ''' shared field.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Protected and parameterless, so a table built this way has no parent; Clone is the
            ''' caller in this file.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ZHLLSTNR")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This is the constructor used when the table belongs to an RENNETOTable parent.
            ''' </summary>
            Public Sub New(parentTable As RENNETOTable)
                ' VB runs the column field initialisers right after this base call, so the column
                ' fields are already built when AddColumns runs.
                MyBase.New("ZHLLSTNR", parentTable)

                ' Columns are registered before InitClass, so InitClass runs with the full column
                ' set in place; both constructors keep this order.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a new ZHLLSTNRTable through the parameterless constructor, so the new
            ''' instance gets its own columns and no parent, and then hands it to InitClone, whose
            ''' result is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ZHLLSTNRTable)
            End Function


            ''' <summary>
            ''' The order of these Add calls sets the order of the Columns collection: PKEY first
            ''' and VALUEDB last, eight in total. Any new column needs both a field and an Add call
            ''' here.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Same key-seeding rule as in ZHLARTTable: the row's RowIdentifier becomes its
            ''' primary-key value, and the row object itself is returned.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The ZHLLSTNRRow gets this table as its container, so its property casts to
            ''' ZHLLSTNRTable succeed.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ZHLLSTNRRow(Me))
            End Function

            ''' <summary>
            ''' Kept in step with NewRow, which creates ZHLLSTNRRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ZHLLSTNRRow)
                End Get
            End Property

            ''' <summary>
            ''' Same kind as the other two tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DataStaticValue
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose eight properties line up one-to-one with the columns registered in
            ''' AddColumns.
            ''' </summary>
            Public Class ZHLLSTNRRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table supplied here is what each property casts _container back to; only a
                ''' ZHLLSTNRTable works.
                ''' </summary>
                Public Sub New(table As ZHLLSTNRTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reading PKEY on a row from NewRow returns the value InitRow wrote from
                ''' RowIdentifier, unless it has since been overwritten through this setter.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLLSTNRTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLLSTNRTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLLSTNRTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLLSTNRTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed Integer access over IDXColumn; the property type and the column's type
                ''' parameter must stay the same.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, ZHLLSTNRTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, ZHLLSTNRTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLLSTNRTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLLSTNRTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLLSTNRTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLLSTNRTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLLSTNRTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLLSTNRTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLLSTNRTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLLSTNRTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the last column of this table; ZHLVERANLUIDTable below adds VALUE1
                ''' after it.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLLSTNRTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLLSTNRTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Built like ZHLLSTNRTable but named "ZHLVERANLUID", with a ninth column, VALUE1; its rows
        ''' cannot be swapped with the other tables' rows, because each row casts to its own table
        ''' type.
        ''' </summary>
        Public Class ZHLVERANLUIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Flagged IsPKey, as in ZHLLSTNRTable; InitRow fills the key column for each row
            ''' created by NewRow.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' The only column that the other two tables lack; it is added last, so it is the ninth
            ''' entry in Columns.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)

            ''' <summary>
            ''' Parameterless, parent-less constructor that Clone relies on; it runs AddColumns
            ''' before InitClass, as the public constructor does.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ZHLVERANLUID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Column fields are initialised right after the base call here too, so AddColumns
            ''' always sees all nine columns.
            ''' </summary>
            Public Sub New(parentTable As RENNETOTable)
                MyBase.New("ZHLVERANLUID", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a parent-less ZHLVERANLUIDTable with its own nine column objects and returns
            ''' whatever InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ZHLVERANLUIDTable)
            End Function


            ''' <summary>
            ''' Registers the nine columns in declaration order; a column added as a field but not
            ''' here would not be in Columns.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
                ' VALUE1 is registered after VALUEDB, which places it at the end of the column
                ' list.
                Me.Columns.Add(VALUE1Column)
            End Sub

            ''' <summary>
            ''' Seeds the primary-key value from RowIdentifier so each row from NewRow carries a key
            ''' value at once.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows created here are ZHLVERANLUIDRow instances whose container is this table.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ZHLVERANLUIDRow(Me))
            End Function

            ''' <summary>
            ''' Matches the class built in NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ZHLVERANLUIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports the same table kind as ZHLARTTable and ZHLLSTNRTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DataStaticValue
                End Get
            End Property

            ''' <summary>
            ''' Typed row with nine properties, one per registered column; VALUE1 exists only on
            ''' this row type.
            ''' </summary>
            Public Class ZHLVERANLUIDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The container passed in must be a ZHLVERANLUIDTable, or every property below
                ''' fails its cast.
                ''' </summary>
                Public Sub New(table As ZHLVERANLUIDTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' Reads and writes through the PKEYColumn of the owning table, found by casting
                ''' _container.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLVERANLUIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLVERANLUIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLVERANLUIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLVERANLUIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer-typed like the IDX columns of the other tables, and read through Get(Of
                ''' Integer).
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, ZHLVERANLUIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, ZHLVERANLUIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLVERANLUIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLVERANLUIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLVERANLUIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLVERANLUIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLVERANLUIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLVERANLUIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLVERANLUIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLVERANLUIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLVERANLUIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLVERANLUIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Works only for rows of this table, because VALUE1Column is declared only on
                ''' ZHLVERANLUIDTable.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, ZHLVERANLUIDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZHLVERANLUIDTable).VALUE1Column, value)
                    End Set
                End Property

            End Class


        End Class

        Partial Public Class RENNETORowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName gives the bare column name without the RENNETO_ prefix. Consumers that read
            ''' System.ComponentModel metadata, such as data binding and property grids, show that
            ''' name instead of the property name.
            ''' </summary>
            <DisplayName("ANSICHTJ03KURZ")>
            Public Property RENNETO_ANSICHTJ03KURZ As Integer
                Get
                    ' There are two runtime casts here: the container to RENNETOView, then the column
                    ' to ModelColumn(Of Integer). If the view's column has a different element
                    ' type, the second DirectCast throws InvalidCastException on both get and set.
                    Return Me.[Get](Of Integer)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_ANSICHTJ03KURZColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    ' The setter repeats both casts of the getter, so a column whose type does not
                    ' match fails on writes as well as reads.
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_ANSICHTJ03KURZColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' Each RENNETO_ property follows one rule: the DisplayName is the property name minus
            ''' "RENNETO_", and the cast target matches the property type.
            ''' </summary>
            <DisplayName("AUSTEILKOS")>
            Public Property RENNETO_AUSTEILKOS As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_AUSTEILKOSColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_AUSTEILKOSColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("AUSTEILVAKTE")>
            Public Property RENNETO_AUSTEILVAKTE As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_AUSTEILVAKTEColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_AUSTEILVAKTEColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' Decimal-typed: the view's BANKSPESEN column must be a ModelColumn(Of Decimal);
            ''' changing the property type alone would break the cast.
            ''' </summary>
            <DisplayName("BANKSPESEN")>
            Public Property RENNETO_BANKSPESEN As Decimal
                Get
                    Return Me.[Get](Of Decimal)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_BANKSPESENColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_BANKSPESENColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("BEAZT")>
            Public Property RENNETO_BEAZT As Decimal
                Get
                    Return Me.[Get](Of Decimal)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_BEAZTColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_BEAZTColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' String accessors pass through whatever the base Get(Of String) returns for the
            ''' column, with no trimming or defaulting here.
            ''' </summary>
            <DisplayName("BEMERKUNG")>
            Public Property RENNETO_BEMERKUNG As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_BEMERKUNGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_BEMERKUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BEZDATSEG")>
            Public Property RENNETO_BEZDATSEG As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_BEZDATSEGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_BEZDATSEGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BEZEICHNUNG")>
            Public Property RENNETO_BEZEICHNUNG As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_BEZEICHNUNGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BRUTTOAUFT")>
            Public Property RENNETO_BRUTTOAUFT As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_BRUTTOAUFTColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_BRUTTOAUFTColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' The DisplayName keeps the umlaut of the column name, so bound consumers show it as
            ''' written.
            ''' </summary>
            <DisplayName("DATUMÄN1")>
            Public Property RENNETO_DATUMÄN1 As DateTime
                Get
                    Return Me.[Get](Of DateTime)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_DATUMÄN1Column, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_DATUMÄN1Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMÄN2")>
            Public Property RENNETO_DATUMÄN2 As DateTime
                Get
                    Return Me.[Get](Of DateTime)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_DATUMÄN2Column, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_DATUMÄN2Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMÄN3")>
            Public Property RENNETO_DATUMÄN3 As DateTime
                Get
                    Return Me.[Get](Of DateTime)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_DATUMÄN3Column, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_DATUMÄN3Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' DateTime is a value type here, not Nullable(Of DateTime), so the property type
            ''' cannot carry a missing value of its own.
            ''' </summary>
            <DisplayName("DATUMZU")>
            Public Property RENNETO_DATUMZU As DateTime
                Get
                    Return Me.[Get](Of DateTime)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_DATUMZUColumn, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_DATUMZUColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' Double-typed, unlike the Decimal columns above; the cast target is ModelColumn(Of
            ''' Double), and the two must not be mixed.
            ''' </summary>
            <DisplayName("FAKTORNACHEURO")>
            Public Property RENNETO_FAKTORNACHEURO As Double
                Get
                    Return Me.[Get](Of Double)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_FAKTORNACHEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_FAKTORNACHEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            ''' <summary>
            ''' Same Double handling as FAKTORNACHEURO, against the view's FAKTORVONEURO column.
            ''' </summary>
            <DisplayName("FAKTORVONEURO")>
            Public Property RENNETO_FAKTORVONEURO As Double
                Get
                    Return Me.[Get](Of Double)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_FAKTORVONEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_FAKTORVONEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            ''' <summary>
            ''' Stored and exposed as Integer, not Boolean, so callers read and write numeric values
            ''' through it.
            ''' </summary>
            <DisplayName("ISDEAKTIV")>
            Public Property RENNETO_ISDEAKTIV As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_ISDEAKTIVColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_ISDEAKTIVColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' Last accessor in this part of RENNETORowView; new columns follow the same
            ''' DisplayName and double-cast pattern.
            ''' </summary>
            <DisplayName("ISMUSTERMASKE")>
            Public Property RENNETO_ISMUSTERMASKE As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(DirectCast(_container, RENNETOView).RENNETO_ISMUSTERMASKEColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.[Set](DirectCast(DirectCast(_container, RENNETOView).RENNETO_ISMUSTERMASKEColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property


        End Class

    End Class


End Namespace
