' Gives typed access to rows of two nested tables and to one row view, all stored by a generic
' column-based model from the ObroFen data library. Each nested table builds its eight column
' fields, registers them through AddColumns and then calls InitClass. NewRow creates a row of the
' table's own row class and passes it through InitRow, which copies the row's RowIdentifier into
' the primary key column before the caller sees the row. Every property on the row classes and on
' BV_BTRCODEIDBERRowView casts the row's _container to its owning table or view type and reads or
' writes one column field through the base Get and Set methods.
Imports System.ComponentModel
Imports ObroFen.Data.Generic

Imports PatConstants

Namespace BaseTypes.P6.TAXA

    Partial Public Class BV_BTRCODEIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class WKURSNACHEUROIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Reached from Clone, which builds a copy with no parent table. VB runs the column
            ''' field initializers after MyBase.New returns and before the rest of this body, so
            ''' every column field is already non-Nothing when AddColumns adds it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("WKURSNACHEUROIDBER")
                ' AddColumns runs before InitClass, so whatever InitClass does can already see all
                ' eight columns in the Columns collection.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This constructor is the public one and takes the parent table. Apart from the parent
            ''' argument it sets the table up exactly like the protected constructor, so a clone and
            ''' a parented table end up with the same column set in the same order.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BTRCODEIDBERTable)
                MyBase.New("WKURSNACHEUROIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub


#Region "Columns"
            ''' <summary>
            ''' This is the only column here built with IsPKey = True. InitRow fills it from the row
            ''' identifier, so a new row has a key before any property is set.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY",
                        Nothing) With {.IsPKey = True}

            ''' <summary>
            ''' Built like the other string columns, with Nothing as its second argument. The code
            ''' gives it no key flag, so nothing in this table ties its value to another row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY",
                        Nothing)

            ''' <summary>
            ''' IDX is the one Int32 column. Its second argument is 0, where the string columns pass
            ''' Nothing, so this value-type column is never built with Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32) = New ModelColumn(Of System.Int32)("IDX",
                        0)

            ''' <summary>
            ''' The five VALUE columns that follow share one shape: a String column, its name
            ''' string, and Nothing as the second argument.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE",
                        Nothing)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC",
                        Nothing)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE",
                        Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM",
                        Nothing)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB",
                        Nothing)

#End Region

            ''' <summary>
            ''' The copy comes from the protected constructor, so it has no parent table but already
            ''' holds its eight columns. The base InitClone receives the copy and its result is
            ''' returned. The return type is the base ModelTable, so callers must cast to reach the
            ''' typed column fields.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New WKURSNACHEUROIDBERTable())
            End Function

            ''' <summary>
            ''' Columns are added in the order they are declared. To add a column, add three things
            ''' together: a field, a line here and a row property. If the line here is left out, the
            ''' row property points at a column field that was never added to Columns.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' InitRow writes the row's own RowIdentifier into the primary key column reported by
            ''' the base class and returns the same row object. For example, if a new row's
            ''' RowIdentifier is "R1", reading PKEY straight after NewRow gives "R1".
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is bound to this table through its constructor and then passes through
            ''' InitRow. The declared return type is ModelRowBase, so the caller casts to
            ''' WKURSNACHEUROIDBERRow to use the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New WKURSNACHEUROIDBERRow(Me))
            End Function

            ''' <summary>
            ''' This type must stay the same as the class NewRow creates. Otherwise the type the
            ''' table reports and the rows it actually makes would differ.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(WKURSNACHEUROIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the constant 2 converted to enumTableKind. The second nested table returns
            ''' the same value, so both tables here report the same kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return CType(2, enumTableKind)
                End Get
            End Property

            ''' <summary>
            ''' Each property finds its column by casting _container to WKURSNACHEUROIDBERTable and
            ''' reading that table's column field. The constructor accepts only that table type. If
            ''' the container were any other type, DirectCast would throw InvalidCastException.
            ''' </summary>
            Public Class WKURSNACHEUROIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table is passed straight to the base constructor. NewRow then hands the new
                ''' row to InitRow, which sets its key.
                ''' </summary>
                Public Sub New(ByVal table As WKURSNACHEUROIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY replaces the RowIdentifier value that InitRow stored. After that,
                ''' the key no longer has to equal the row identifier.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' The value is written through the base Set with the same column field
                        ' that the getter reads, so a value read back is the value last set.
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only property typed Integer. Get and Set use Of Integer to match the Int32
                ''' column declared with 0 as its second argument.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE and the four VALUE-prefixed properties below all follow one pattern: a
                ''' String read and written through the base Get and Set on the column field of the
                ''' same name.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Like the other string properties, this reads and writes only its own column, so
                ''' setting it changes no other column in the row.
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The last of the eight properties. It matches the last column that AddColumns
                ''' adds.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSNACHEUROIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#Region "Additional code"
            ' for additional methods or field use this part of class

#End Region

        End Class ' WKURSNACHEUROIDBERTable


        ''' <summary>
        ''' Has the same eight-column layout and behaviour as WKURSNACHEUROIDBERTable. Only the
        ''' table name given to the base and the row class differ. Each table declares its own
        ''' fields, so a column change made in one does not appear in the other.
        ''' </summary>
        Public Class WKURSVONEUROIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Runs in the same order as the first table's constructor: the base with the name,
            ''' then the column field initializers, then AddColumns, then InitClass. Clone uses this
            ''' constructor, so the copy has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("WKURSVONEUROIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Takes the parent table. Otherwise it matches the protected constructor, so both
            ''' creation paths yield the same columns.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BTRCODEIDBERTable)
                MyBase.New("WKURSVONEUROIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub


#Region "Columns"
            ''' <summary>
            ''' The only column in this table marked as primary key. Its value on a new row comes
            ''' from InitRow.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY",
                        Nothing) With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY",
                        Nothing)

            ''' <summary>
            ''' The only Int32 column in this table. Its second argument is 0, while the string
            ''' columns pass Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32) = New ModelColumn(Of System.Int32)("IDX",
                        0)

            Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE",
                        Nothing)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC",
                        Nothing)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE",
                        Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM",
                        Nothing)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB",
                        Nothing)

#End Region

            ''' <summary>
            ''' Builds a WKURSVONEUROIDBERTable rather than the first table type, so a clone keeps
            ''' the same row class and column fields as its source.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New WKURSVONEUROIDBERTable())
            End Function

            ''' <summary>
            ''' Has to list the same column fields that the row properties below read, in
            ''' declaration order, as in the first table.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Copies the row identifier into the primary key column and returns the same row, so a
            ''' row from NewRow already carries its key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates this table's own row class. The return type is ModelRowBase, so callers cast
            ''' to WKURSVONEUROIDBERRow for the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New WKURSVONEUROIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must name the same class that NewRow creates.
                    Return GetType(WKURSVONEUROIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Returns the same constant kind as the first table.
                    Return CType(2, enumTableKind)
                End Get
            End Property

            ''' <summary>
            ''' Every property casts _container to WKURSVONEUROIDBERTable. A row placed under a
            ''' container of any other type would make DirectCast throw InvalidCastException.
            ''' </summary>
            Public Class WKURSVONEUROIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As WKURSVONEUROIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY replaces the row identifier that InitRow stored as the key.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed Integer to match the Int32 IDX column. It is the only non-string property
                ''' in this row class.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, WKURSVONEUROIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, WKURSVONEUROIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This property and the string properties after it each map to exactly one column
                ''' field of this table, through the base Get and Set.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Maps to the last column that AddColumns adds in this table.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, WKURSVONEUROIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#Region "Additional code"
            ' for additional methods or field use this part of class

#End Region

        End Class ' WKURSVONEUROIDBERTable

        Partial Public Class BV_BTRCODEIDBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each property of the row view casts _container to BV_BTRCODEIDBERView and uses a
            ''' column field of that view. The System.ComponentModel DisplayName attribute supplies
            ''' the label that property grids and data binding show, while code uses the property
            ''' name.
            ''' </summary>
            <DisplayName("ID")>
            Public Property BV_BTRCODEIDBER_ID As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BV_BTRCODEIDBER_IDColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BV_BTRCODEIDBER_IDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The view properties starting with BV_BTRCODEIDBER_ show a display name equal to the
            ''' property name without that prefix, for example IDFIC here.
            ''' </summary>
            <DisplayName("IDFIC")>
            Public Property BV_BTRCODEIDBER_IDFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BV_BTRCODEIDBER_IDFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BV_BTRCODEIDBER_IDFICColumn, value)
                End Set
            End Property

            <DisplayName("IDQMODE")>
            Public Property BV_BTRCODEIDBER_IDQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BV_BTRCODEIDBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BV_BTRCODEIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <DisplayName("IDINFOCONDPARAM")>
            Public Property BV_BTRCODEIDBER_IDINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BV_BTRCODEIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BV_BTRCODEIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The last of the five BV_BTRCODEIDBER_ properties. Its display name is IDDB.
            ''' </summary>
            <DisplayName("IDDB")>
            Public Property BV_BTRCODEIDBER_IDDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BV_BTRCODEIDBER_IDDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BV_BTRCODEIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label shown in the UI differs from the property name. This property shows as
            ''' BTRCODEIDBER_DESC, so searching by the label will not find the property or its
            ''' column field.
            ''' </summary>
            <DisplayName("BTRCODEIDBER_DESC")>
            Public Property BTRCODEIDBER_VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BTRCODEIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BTRCODEIDBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The BTRCODEIDBER_ group uses the suffixes VALUE, VALUEFIC, VALUEQMODE,
            ''' VALUEINFOCONDPARAM and VALUEDB. Here the display name equals the property name.
            ''' </summary>
            <DisplayName("BTRCODEIDBER_VALUEFIC")>
            Public Property BTRCODEIDBER_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BTRCODEIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BTRCODEIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("BTRCODEIDBER_VALUEQMODE")>
            Public Property BTRCODEIDBER_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BTRCODEIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BTRCODEIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("BTRCODEIDBER_VALUEINFOCONDPARAM")>
            Public Property BTRCODEIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BTRCODEIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BTRCODEIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property shows as just BTRCODEIDBER, so the group's plain label belongs to
            ''' VALUEDB and not to VALUE.
            ''' </summary>
            <DisplayName("BTRCODEIDBER")>
            Public Property BTRCODEIDBER_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BTRCODEIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).BTRCODEIDBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Follows the BTRCODEIDBER_ pattern: the VALUE property shows with a _DESC label.
            ''' </summary>
            <DisplayName("ABRCODEIDBER_DESC")>
            Public Property ABRCODEIDBER_VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).ABRCODEIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).ABRCODEIDBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("ABRCODEIDBER_VALUEFIC")>
            Public Property ABRCODEIDBER_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).ABRCODEIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).ABRCODEIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("ABRCODEIDBER_VALUEQMODE")>
            Public Property ABRCODEIDBER_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).ABRCODEIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).ABRCODEIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("ABRCODEIDBER_VALUEINFOCONDPARAM")>
            Public Property ABRCODEIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).ABRCODEIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).ABRCODEIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' As in the BTRCODEIDBER_ group, the plain group name ABRCODEIDBER labels the VALUEDB
            ''' property.
            ''' </summary>
            <DisplayName("ABRCODEIDBER")>
            Public Property ABRCODEIDBER_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).ABRCODEIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).ABRCODEIDBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Only the ABRCODEIDBER_ group has this extra VALUE1 property. Its display name
            ''' matches its property name, and it reads and writes its own column field of the view.
            ''' </summary>
            <DisplayName("ABRCODEIDBER_VALUE1")>
            Public Property ABRCODEIDBER_VALUE1 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).ABRCODEIDBER_VALUE1Column)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).ABRCODEIDBER_VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' The FAKTORIDBER_ group repeats the five-property pattern, and its VALUE property
            ''' shows with a _DESC label.
            ''' </summary>
            <DisplayName("FAKTORIDBER_DESC")>
            Public Property FAKTORIDBER_VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).FAKTORIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).FAKTORIDBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("FAKTORIDBER_VALUEFIC")>
            Public Property FAKTORIDBER_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).FAKTORIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).FAKTORIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("FAKTORIDBER_VALUEQMODE")>
            Public Property FAKTORIDBER_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).FAKTORIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).FAKTORIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("FAKTORIDBER_VALUEINFOCONDPARAM")>
            Public Property FAKTORIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).FAKTORIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).FAKTORIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The last property of the row view. Its label is the plain group name FAKTORIDBER,
            ''' like the other VALUEDB properties, and it reads and writes only the
            ''' FAKTORIDBER_VALUEDB column field of the view.
            ''' </summary>
            <DisplayName("FAKTORIDBER")>
            Public Property FAKTORIDBER_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).FAKTORIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BV_BTRCODEIDBERView).FAKTORIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


End Namespace
