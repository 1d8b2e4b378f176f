' Defines the ID child table, nested in HOCDST01View, which holds rows linked to main-table rows
' through REFPKEY. The public constructor takes the parent HOCDST01Table and adds the eight
' columns before InitClass. It creates no further child tables or relations; the parent creates
' the relation from its PKEY to this table's REFPKEY. New rows get their RowIdentifier as key
' through InitRow. HOCDST01Row.ID_Row finds or creates the single row used per parent row, and its
' ID property writes VALUEDB and VALUE here.
Imports ObroFen.Data

Namespace BaseTypes.P6.HOCD
Partial Public Class HOCDST01View


#Region "Child table class"

    ''' <summary>
    ''' Child table named ID. It is reached by that name from both the view's CreateColumns and the
    ''' parent row's ID_Row, so renaming it would break both lookups.
    ''' </summary>
    Public Class IDTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column definitions"

        Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Holds the parent row's PKEY. The parent's relation and index lookups match on this
        ''' column, and ID_Row sets it when it creates a row.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' VALUE and VALUEDB are the columns the parent row's ID setter writes; VALUEFIC,
        ''' VALUEQMODE and VALUEINFOCONDPARAM are reached only through the view columns and the
        ''' IDRow properties.
        ''' </summary>
        Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region 'Column definitions

#Region "Constructors"

        ''' <summary>
        ''' Bare constructor used only by Clone; unlike the public one, it is given no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ID")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Passes the parent to the base constructor. The parent's CreateChildTables calls this
        ''' before the parent's CreateRelation looks up this table's REFPKEY column.
        ''' </summary>
        Public Sub New(parentTable As HOCDST01Table)
            MyBase.New("ID", parentTable)
            AddColumns()
            InitClass()

        End Sub

#End Region 'Constructors 

#Region "Clone"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New IDTable())
        End Function

#End Region 'Clone

#Region "Add columns"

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

#End Region 'Add columns

#Region "InitRow proc"

        ''' <summary>
        ''' Seeds the key with the row's RowIdentifier, as the parent table does; ID_Row replaces it
        ''' with a GUID for the rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            result(PrimaryKeyColumn) = result.RowIdentifier

            Return result

        End Function

#End Region 'InitRow proc

#Region "NewRow proc"

        ''' <summary>
        ''' Returns a typed, key-seeded row that is not yet in the table; callers such as ID_Row
        ''' must add it themselves.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New IDRow(Me))
        End Function

#End Region 'NewRow proc

#Region "RowType property"

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(IDRow)
            End Get
        End Property

#End Region 'RowType property

#Region "TableKind property"

        ''' <summary>
        ''' Reports ChildTable, which sets this table apart from the main HOCDST01Table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ChildTable
            End Get
        End Property

#End Region 'TableKind property 

#Region "Row class"

        ''' <summary>
        ''' Typed access to one ID row. Each property casts _container to IDTable to reach its
        ''' column object, so it relies on the row belonging to an IDTable, as the constructor
        ''' requires.
        ''' </summary>
        Public Class IDRow
            Inherits ObroFen.Data.ModelRow

#Region "Constructors"

            Public Sub New(table As IDTable)
                MyBase.New(table)
            End Sub

#End Region 'Constructors 

#Region "Columns"

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, IDTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, IDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, IDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, IDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, IDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, IDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, IDTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, IDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, IDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, IDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, IDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, IDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, IDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, IDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Backs the parent row's ID getter. The ID setter writes this column first and then
            ''' VALUE.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, IDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, IDTable).VALUEDBColumn, value)
                End Set
            End Property

#End Region 'Columns 

        End Class

#End Region 'Row class

    End Class

#End Region 'Child table class

End Class
End Namespace
