' Defines four typed tables nested in P5AKTEView: LANDSL, NAMEAGANID, STATUSAKT and STATUSSACH.
' Each registers eight ModelColumn objects: a string key, a string reference key, an integer index
' and five string value columns. Each also has a nested row class whose properties read and write
' those columns through the table that owns the row. NewRow builds the typed row and passes it to
' InitRow, which writes the row's RowIdentifier into PrimaryKeyColumn before the caller sees it.
' Row properties find their columns by casting the row's container back to their own table type,
' so a row only works inside a table of that type. The NAMEAGANID, STATUSAKT and STATUSSACH tables
' can be built with or without a P5AKTETable parent, and Clone always produces a parentless copy.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants
Namespace BaseTypes.PW.AKTEFHG
Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class LANDSLTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Registers the column objects in Columns in this fixed order: key, reference key, index,
        ''' then the five value columns. Every field must already refer to a column object when this
        ''' runs, or Nothing would be added in its place.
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
        ''' <summary>
        ''' Writes the row's RowIdentifier into PrimaryKeyColumn, so a row has a key value before
        ''' any caller sets PKEY. The same row is returned, so NewRow can return the result
        ''' directly.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' The row is bound to this table at construction, which the row's property accessors rely
        ''' on when they cast _container back to LANDSLTable.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New LANDSLRow(Me))
        End Function
        ''' <summary>
        ''' Matches the concrete type that NewRow creates, so the type reported here and the type of
        ''' the rows actually built stay the same.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LANDSLRow)
            End Get
        End Property
        ''' <summary>
        ''' Reports this as a base table, the same kind reported by the other three tables in this
        ''' file.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.BaseTable
            End Get
        End Property
        ''' <summary>
        ''' Typed view over one LANDSL row; every property goes through the generic Get and Set
        ''' helpers with the matching column object from the owning table.
        ''' </summary>
        Public Class LANDSLRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As LANDSLTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    ' The cast uses CType, so a row whose container is not a LANDSLTable fails
                    ' here with an InvalidCastException rather than returning Nothing.
                    Return Me.Get(Of String)(CType(_container, LANDSLTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, LANDSLTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANDSLTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, LANDSLTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is the only Integer property in the row; it uses Get(Of Integer) and Set(Of
            ''' Integer) so the value is handled as a number, not a string.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, LANDSLTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(_container, LANDSLTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANDSLTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, LANDSLTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANDSLTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, LANDSLTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANDSLTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, LANDSLTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANDSLTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, LANDSLTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB follows the same pattern as the other string columns; the column is looked
            ''' up on every access rather than being cached in the row.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANDSLTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, LANDSLTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Table named "NAMEAGANID". It has the same eight columns as LANDSL, each held in a read-only
    ''' field assigned once in a constructor.
    ''' </summary>
    Public Class NAMEAGANIDTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' PKEY is the only column created with IsPKey set to True in either constructor.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' The index column is typed Integer and is built with 0 as its second argument, where the
        ''' string columns are built with Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Protected parameterless constructor; Clone uses it, so copies are built without a parent
        ''' table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("NAMEAGANID")
            ' Read-only fields can only be assigned in a constructor, which is why both
            ' constructors repeat the same eight column creations.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' The order matters: the column fields are filled first, then AddColumns registers
            ' them, and InitClass runs only after all eight are in Columns.
            Me.AddColumns()
            Me.InitClass()
        End Sub
        ''' <summary>
        ''' Public constructor that attaches the table to a P5AKTETable parent through the base
        ''' constructor.
        ''' </summary>
        Public Sub New(parentTable As P5AKTETable)
            ' The parent is cast to ObroFen.Data.Specialized.ModelTable so the base constructor
            ' overload that takes a name and a parent table is the one called.
            MyBase.New("NAMEAGANID", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
        ''' Builds an empty NAMEAGANIDTable with the parentless constructor and copies this table's
        ''' Expressions and ExtendedProperties onto it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New NAMEAGANIDTable()
            Me.Expressions.CopyTo(cln.Expressions)
            ' cln is typed as ObroFen.Data.ModelTable, so it is cast to ModelRowContainer to reach
            ' the ExtendedProperties collection that the copy goes into.
            Me.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
            Return cln
        End Function
        ''' <summary>
        ''' Same registration order as LANDSL: key, reference key, IDX, then the five value columns.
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
        ''' Gives each new row its RowIdentifier as the primary key value; NewRow depends on this
        ''' before it hands the row out.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' The row is created as NAMEAGANIDRow so its accessors can cast _container to
        ''' NAMEAGANIDTable. For example, a row built here and read right away has RowIdentifier in
        ''' the primary key column and has not yet had REFPKEY or IDX set by any caller.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Dim row As ObroFen.Data.ModelRow = New NAMEAGANIDRow(Me)
            Return Me.InitRow(row)
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(NAMEAGANIDRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.BaseTable
            End Get
        End Property
        ''' <summary>
        ''' Row class for NAMEAGANID; its properties match the table's eight columns one for one.
        ''' </summary>
        Public Class NAMEAGANIDRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As NAMEAGANIDTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    ' Reads through the owning table's column object, so a row moved under a table
                    ' of another type would fail at this cast.
                    Return Me.Get(Of String)(CType(Me._container, NAMEAGANIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, NAMEAGANIDTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, NAMEAGANIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, NAMEAGANIDTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    ' Integer access for IDX; the other properties in this row are all String.
                    Return Me.Get(Of Integer)(CType(Me._container, NAMEAGANIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(Me._container, NAMEAGANIDTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, NAMEAGANIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, NAMEAGANIDTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, NAMEAGANIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, NAMEAGANIDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, NAMEAGANIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, NAMEAGANIDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, NAMEAGANIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, NAMEAGANIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, NAMEAGANIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, NAMEAGANIDTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Table named "STATUSAKT", with the same eight-column layout and row pattern as NAMEAGANID;
    ''' only the table name and the row type differ.
    ''' </summary>
    Public Class STATUSAKTTable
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
        ''' Parentless constructor used by Clone; the column set it builds matches the public
        ''' constructor's column set exactly.
        ''' </summary>
        Protected Sub New()
            MyBase.New("STATUSAKT")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' AddColumns needs every field assigned above, and InitClass follows once the columns
            ' are registered.
            Me.AddColumns()
            Me.InitClass()
        End Sub
        ''' <summary>
        ''' Builds the table under a P5AKTETable parent, passing the name "STATUSAKT" to the base
        ''' constructor.
        ''' </summary>
        Public Sub New(parentTable As P5AKTETable)
            MyBase.New("STATUSAKT", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
        ''' The copy carries Expressions and ExtendedProperties only; it starts from the parentless
        ''' constructor, so it is not linked to any P5AKTETable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New STATUSAKTTable()
            Me.Expressions.CopyTo(cln.Expressions)
            Me.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
            Return cln
        End Function
        ''' <summary>
        ''' Columns are added in the same order as in the other tables in this file, so column
        ''' positions line up across all four.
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
        ''' Seeds the primary key of each new row with RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Creating STATUSAKTRow here is what lets its accessors cast _container to STATUSAKTTable
        ''' safely.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Dim row As ObroFen.Data.ModelRow = New STATUSAKTRow(Me)
            Return Me.InitRow(row)
        End Function

        ''' <summary>
        ''' Kept in step with the row type created by NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(STATUSAKTRow)
            End Get
        End Property
        ''' <summary>
        ''' Reported as a base table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.BaseTable
            End Get
        End Property
        ''' <summary>
        ''' Typed row for STATUSAKT; each property maps to one column of the owning table.
        ''' </summary>
        Public Class STATUSAKTRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As STATUSAKTTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    ' Every get and set repeats the container cast, so the row must stay owned by
                    ' a STATUSAKTTable.
                    Return Me.Get(Of String)(CType(Me._container, STATUSAKTTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, STATUSAKTTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, STATUSAKTTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, STATUSAKTTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX goes through Get(Of Integer), matching the ModelColumn(Of Integer) created for
            ''' it.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, STATUSAKTTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(Me._container, STATUSAKTTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, STATUSAKTTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, STATUSAKTTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, STATUSAKTTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, STATUSAKTTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, STATUSAKTTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, STATUSAKTTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, STATUSAKTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, STATUSAKTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, STATUSAKTTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, STATUSAKTTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class STATUSSACHTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' STATUSSACH keeps the same eight column fields as the other tables, all assigned in its
        ''' constructors.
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
        ''' Parentless constructor called by Clone; it builds the same eight columns as the parent
        ''' constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("STATUSSACH")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' Column creation must come before AddColumns, which reads each field, and InitClass
            ' comes after the columns are registered.
            Me.AddColumns()
            Me.InitClass()
        End Sub
        ''' <summary>
        ''' Attaches the table to a P5AKTETable parent under the name "STATUSSACH".
        ''' </summary>
        Public Sub New(parentTable As P5AKTETable)
            MyBase.New("STATUSSACH", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
        ''' Creates a fresh parentless STATUSSACHTable and copies Expressions and ExtendedProperties
        ''' into it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New STATUSSACHTable()
            Me.Expressions.CopyTo(cln.Expressions)
            Me.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
            Return cln
        End Function
        ''' <summary>
        ''' Registers all eight columns, including VALUEINFOCONDPARAM and VALUEDB, in the shared
        ''' order.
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
        ''' The row's RowIdentifier becomes its primary key value as soon as NewRow creates it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' A STATUSSACH row gets its key from InitRow, so reading the primary key right after
        ''' NewRow returns that row's RowIdentifier.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Dim row As ObroFen.Data.ModelRow = New STATUSSACHRow(Me)
            Return Me.InitRow(row)
        End Function

        ''' <summary>
        ''' Names STATUSSACHRow, the class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(STATUSSACHRow)
            End Get
        End Property
        ''' <summary>
        ''' Reported as a base table, like the other three tables here.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.BaseTable
            End Get
        End Property
        Partial Public Class STATUSSACHRow
            Inherits ObroFen.Data.ModelRow
            ''' <summary>
            ''' The row is tied to the STATUSSACHTable passed in, and that table supplies the column
            ''' objects used by every property below.
            ''' </summary>
            Public Sub New(table As STATUSSACHTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    ' CType on _container throws if the row's container is not a STATUSSACHTable.
                    Return Me.Get(Of String)(CType(Me._container, STATUSSACHTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, STATUSSACHTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, STATUSSACHTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, STATUSSACHTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer access for the index column; all other properties shown for this row are
            ''' String.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, STATUSSACHTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(Me._container, STATUSSACHTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, STATUSSACHTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, STATUSSACHTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, STATUSSACHTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, STATUSSACHTable).VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEQMODE reads and writes through the table's VALUEQMODEColumn in the same way as
            ''' the other string properties.
            ''' </summary>
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, STATUSSACHTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, STATUSSACHTable).VALUEQMODEColumn, value)
                End Set
            End Property
        End Class
    End Class

End Class
End Namespace
