' Defines three typed detail tables, ERFVIELZW1Table to ERFVIELZW3Table, nested in AKTEST13View.
' It also adds row properties for ERFIDTable's rows and declares the column fields of
' ERFVIELZW4Table. Each of the three tables builds eight column objects in its constructor,
' registers them in a fixed order, and creates rows whose properties read and write values through
' those same column objects. A new row receives its own row identifier as its primary key value
' before the caller sees it. The three tables differ only in the name passed to the base table and
' in their row and clone types, so a column change must be repeated in every table and in both
' constructors of each.
#Region "Imports"

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

#End Region

Namespace BaseTypes.PO.AKTE
Partial Public Class AKTEST13View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class ERFIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class ERFIDRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' VALUEFIC casts the row's container to ERFIDTable and passes that table's column
            ''' field to the base Get or Set. A row whose _container is not an ERFIDTable makes
            ''' DirectCast throw InvalidCastException.
            ''' </summary>
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFIDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFIDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEINFOCONDPARAM and VALUEDB follow the same pattern. The column fields they use
            ''' are members of ERFIDTable, not of this row.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFIDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFIDTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' ERFVIELZW1Table is a detail table whose rows hold a key, a reference key, an integer index
    ''' and five string values. Its column fields are set once per constructor and cannot be
    ''' reassigned afterwards. The row properties depend on these fields being the same instances
    ''' that are registered in Columns.
    ''' </summary>
    Public Class ERFVIELZW1Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        ''' <summary>
        ''' This is the only column here created with IsPKey set to True.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' REFPKEY is declared with a Nothing default and no key flag, so any value it holds is
        ''' written by callers through the row property.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the one non-string column and defaults to 0 rather than Nothing. Its row property
        ''' is typed Integer, and a Visual Basic Integer cannot hold Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
        ''' <summary>
        ''' The protected parameterless constructor is used by Clone. It passes only the table name
        ''' to the base, with no parent table.
        ''' </summary>
        Protected Sub New()
            ' The string handed to the base constructor is the table's name. ERFVIELZW2Table and
            ' ERFVIELZW3Table differ from this table only in that name and in their row and clone
            ' types.
            MyBase.New("ERFVIELZW1")
            ' The With block sets IsPKey on the new column object before it is stored in the
            ' ReadOnly field. Visual Basic allows this assignment because it happens inside a
            ' constructor.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' IDX gets the default 0, while every other column here defaults to Nothing.
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' All eight columns must be created before AddColumns runs, because AddColumns adds
            ' the fields as they stand. Calling it earlier would pass Nothing to Columns.Add for
            ' each column.
            AddColumns()
            ' InitClass is called last, after all eight columns are registered, so it runs with
            ' the complete column set in place.
            InitClass()
        End Sub

        ''' <summary>
        ''' This public constructor is for use under an AKTEST13Table parent. Its column setup
        ''' repeats the protected constructor line for line, so the two must be edited together.
        ''' </summary>
        Public Sub New(parentTable As AKTEST13Table)
            ' The parent table goes to the base together with the same table name the protected
            ' constructor uses.
            MyBase.New("ERFVIELZW1", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone builds a fresh ERFVIELZW1Table through the protected constructor and returns what
        ''' InitClone gives back for it. The clone's ReadOnly column fields are therefore new
        ''' instances created by that constructor, not this table's columns.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ERFVIELZW1Table())
        End Function

        ''' <summary>
        ''' The registration order here sets the order of Columns: PKEY, REFPKEY, IDX, VALUE,
        ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, then VALUEDB. Any code that reads columns by
        ''' position sees this order.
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

#End Region

#Region "Row handling"
        ''' <summary>
        ''' NewRow calls this on every freshly built row. It copies the row's RowIdentifier into the
        ''' primary key column and returns the same row object, so callers get a row that already
        ''' carries a key.
        ''' </summary>
        Protected Overrides Function [InitRow](result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' For example, if a new row's RowIdentifier is X, the primary key column holds X after
            ' this line. Reading PKEY then returns X, provided PKEYColumn is the table's
            ' PrimaryKeyColumn.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The declared return type is ModelRowBase as the override requires, but the object
        ''' created is always an ERFVIELZW1Row, which matches RowType.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return [InitRow](New ERFVIELZW1Row(Me))
        End Function

#End Region

#Region "Class properties"
        ''' <summary>
        ''' RowType and NewRow must name the same class. Changing one without the other makes the
        ''' reported row type disagree with the rows actually created.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ERFVIELZW1Row)
            End Get
        End Property

        ''' <summary>
        ''' ERFVIELZW1Table, ERFVIELZW2Table and ERFVIELZW3Table all report DetailTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.DetailTable
            End Get
        End Property

#End Region

#Region "Nested type: ERFVIELZW1Row"
        ''' <summary>
        ''' Typed row for this table. Each property casts the row's container to ERFVIELZW1Table and
        ''' passes that table's column field to the base Get or Set, so the properties hold no
        ''' fields of their own. A row whose container is another table type fails the cast.
        ''' </summary>
        Public Class ERFVIELZW1Row
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table is passed to the base row constructor. The accessors below rely on
            ''' _container being an ERFVIELZW1Table.
            ''' </summary>
            Public Sub New(table As ERFVIELZW1Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' If PKEYColumn is the table's primary key column, writing PKEY replaces the row
            ''' identifier that InitRow stored there when the row was created.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW1Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW1Table).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW1Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW1Table).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX uses Get(Of Integer) and Set(Of Integer), matching the ModelColumn(Of Integer)
            ''' declared for IDXColumn.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(Me._container, ERFVIELZW1Table).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(Me._container, ERFVIELZW1Table).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Inside this setter, value is the setter's parameter. Visual Basic names are
            ''' case-insensitive, and the parameter hides the property VALUE within the Set block.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW1Table).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW1Table).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW1Table).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW1Table).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW1Table).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW1Table).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW1Table).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW1Table).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW1Table).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW1Table).VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

    ''' <summary>
    ''' ERFVIELZW2Table repeats ERFVIELZW1Table column for column, with its own table name, row type
    ''' and clone type.
    ''' </summary>
    Public Class ERFVIELZW2Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Clone uses this constructor. It must keep the same column setup as the public
        ''' constructor below.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ERFVIELZW2")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Column definitions here and in the protected constructor must be edited together.
        ''' </summary>
        Public Sub New(parentTable As AKTEST13Table)
            MyBase.New("ERFVIELZW2", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone is an ERFVIELZW2Table, so Clone on this table never produces one of the
        ''' sibling table types.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ERFVIELZW2Table())
        End Function

        ''' <summary>
        ''' The registration order is the same as in the sibling tables, so column positions line up
        ''' across all three.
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

#End Region

#Region "Row handling"
        ''' <summary>
        ''' The same keying rule applies: a new row's RowIdentifier becomes its primary key value.
        ''' </summary>
        Protected Overrides Function [InitRow](result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return [InitRow](New ERFVIELZW2Row(Me))
        End Function

#End Region

#Region "Class properties"
        ''' <summary>
        ''' RowType must name ERFVIELZW2Row, the class NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ERFVIELZW2Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.DetailTable
            End Get
        End Property

#End Region

#Region "Nested type: ERFVIELZW2Row"
        ''' <summary>
        ''' The accessors cast to ERFVIELZW2Table, so an ERFVIELZW1Row and an ERFVIELZW2Row cannot
        ''' be swapped between tables even though their properties match.
        ''' </summary>
        Public Class ERFVIELZW2Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As ERFVIELZW2Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW2Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW2Table).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW2Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW2Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(Me._container, ERFVIELZW2Table).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(Me._container, ERFVIELZW2Table).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' As in the other row classes, value in the setter below refers to the parameter, not
            ''' to this property.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW2Table).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW2Table).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW2Table).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW2Table).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW2Table).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW2Table).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW2Table).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW2Table).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW2Table).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW2Table).VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

    ''' <summary>
    ''' ERFVIELZW3Table is the third copy of the same eight-column detail table, named ERFVIELZW3.
    ''' </summary>
    Public Class ERFVIELZW3Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
        ''' <summary>
        ''' This parameterless, protected constructor is reached from Clone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ERFVIELZW3")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The public constructor takes an AKTEST13Table parent, as in the other two tables.
        ''' </summary>
        Public Sub New(parentTable As AKTEST13Table)
            MyBase.New("ERFVIELZW3", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone builds an ERFVIELZW3Table and passes it to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ERFVIELZW3Table())
        End Function

        ''' <summary>
        ''' The order matches ERFVIELZW1Table and ERFVIELZW2Table.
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

#End Region

#Region "Row handling"
        ''' <summary>
        ''' New rows receive their RowIdentifier as their primary key value here too.
        ''' </summary>
        Protected Overrides Function [InitRow](result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return [InitRow](New ERFVIELZW3Row(Me))
        End Function

#End Region

#Region "Class properties"
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ERFVIELZW3Row)
            End Get
        End Property

        ''' <summary>
        ''' This table reports DetailTable, like its two siblings.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.DetailTable
            End Get
        End Property

#End Region

#Region "Nested type: ERFVIELZW3Row"
        ''' <summary>
        ''' This row class's accessors cast the container to ERFVIELZW3Table.
        ''' </summary>
        Public Class ERFVIELZW3Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As ERFVIELZW3Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW3Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW3Table).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW3Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW3Table).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only Integer property in the row.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(Me._container, ERFVIELZW3Table).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(Me._container, ERFVIELZW3Table).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW3Table).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW3Table).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW3Table).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW3Table).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW3Table).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW3Table).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW3Table).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW3Table).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the last column registered by AddColumns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, ERFVIELZW3Table).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, ERFVIELZW3Table).VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

    Partial Public Class ERFVIELZW4Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        ''' <summary>
        ''' ERFVIELZW4Table declares the same eight ReadOnly column fields, in the same order, as
        ''' the three tables above.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

    End Class

End Class
End Namespace
