' Defines the typed tables of P5RENNETOView: GEBONR, ABRCD and BEAID share one column layout, with
' BEAID adding a ninth column, VALUE1, and BUTYPTable gets its typed row accessors. Each table
' assigns its ModelColumn fields in a constructor, registers them in a fixed order through
' AddColumns, then calls InitClass. NewRow builds the nested row class against the table and
' passes it through InitRow, so a new row's primary key starts as its RowIdentifier. Row
' properties store nothing themselves: each casts the row's container back to the owning table,
' takes that table's column field and calls the base Get or Set. Clone builds a new parentless
' instance through the protected constructor and copies Expressions and ExtendedProperties into
' it.
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.RENNETO
Partial Public Class P5RENNETOView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Tables"

    Partial Public Class BUTYPTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class BUTYPRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Every BUTYPRow accessor casts _container to BUTYPTable and takes the column field
            ''' from it. If the container is some other type, DirectCast throws InvalidCastException
            ''' on the first property access.
            ''' </summary>
            Public Property PKEY As String
                Get
                    ' Get and Set are written in brackets because both are Visual Basic keywords;
                    ' the brackets make them ordinary calls on the ModelRow base.
                    Return Me.[Get](Of String)(DirectCast(Me._container, BUTYPTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BUTYPTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY is a plain string column; nothing in these accessors checks its value
            ''' against any PKEY.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BUTYPTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BUTYPTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is the only Integer accessor in this row, so it calls Get(Of Integer) and Set(Of
            ''' Integer) rather than the String forms used by the others.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me._container, BUTYPTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, BUTYPTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BUTYPTable).VALUEColumn)
                End Get
                Set(newValue As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BUTYPTable).VALUEColumn, newValue)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BUTYPTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BUTYPTable).VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB follow the same cast-then-delegate
            ''' pattern, so changing a column's type means changing the Of type argument in both the
            ''' getter and the setter.
            ''' </summary>
            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BUTYPTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BUTYPTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BUTYPTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BUTYPTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BUTYPTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BUTYPTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class 'BUTYPRow

    End Class 'BUTYPTable

    ''' <summary>
    ''' Typed table registered as "GEBONR" with eight columns, keyed on PKEY, reporting
    ''' DATEN_STAMMDATEN as its TableKind.
    ''' </summary>
    Public Class GEBONRTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' These fields are public so that the row accessors, and any caller, can reach a column
        ''' directly instead of looking it up by name. Because they are ReadOnly, they can be
        ''' assigned only inside a constructor, so each constructor has to build them itself.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDXColumn gets 0 as its second constructor argument where every string column gets
        ''' Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless form with no parent table. Within this file only Clone calls it, so a
        ''' cloned table is never attached to a P5RENNETOTable.
        ''' </summary>
        Protected Sub New()
            ' The name passed here must match the one passed by the parented constructor.
            ' Otherwise a clone would carry a different table name.
            MyBase.New("GEBONR")

            ' IsPKey is set through the With initializer on the new column. PKEY is the only
            ' column flagged this way, which is why it is the column InitRow fills.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ' AddColumns reads the fields, so it has to come after all eight assignments, or
            ' Columns.Add would receive Nothing. InitClass then runs with Columns already filled.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' This is the form used when the table sits under a P5RENNETOTable. The column setup below
        ''' must match the parameterless constructor, so that a clone has the same columns.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5RENNETOTable)
            ' The only difference from the protected constructor is the parentTable handed to the
            ' base class.
            MyBase.New("GEBONR", parentTable)

            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ' Both constructors share AddColumns, so the order of the columns is the same
            ' whichever one builds the table.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Goes through the protected constructor, so the clone gets fresh ModelColumn objects of
        ''' its own rather than sharing this table's. Only Expressions and ExtendedProperties are
        ''' carried over; no rows are copied here.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New GEBONRTable()
            ' CopyTo runs from this table into the clone's collections, so the source keeps its
            ' own entries.
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function

        ''' <summary>
        ''' The order of the Add calls decides column positions: PKEY first, REFPKEY second, IDX
        ''' third, and so on through VALUEDB as the eighth.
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
        ''' Runs on every row that comes from NewRow, before the caller sees it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Writes into whatever column the base reports as PrimaryKeyColumn. Here only PKEY
            ' carries IsPKey, so a fresh row's PKEY starts out as the row's own RowIdentifier
            ' rather than Nothing.
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The declared return type is ModelRowBase, but the object is always a GEBONRRow, so
        ''' callers cast it to reach the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New GEBONRRow(Me))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow constructs. Code that uses RowType to create or
        ''' check rows would otherwise disagree with NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(GEBONRRow)
            End Get
        End Property

        ''' <summary>
        ''' Fixed value, shared by all three tables here, which lets the base tell what kind of
        ''' table this is without checking its name.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.DATEN_STAMMDATEN
            End Get
        End Property

        ''' <summary>
        ''' Typed wrapper over ModelRow; it holds no values of its own, and each property reads and
        ''' writes through a GEBONRTable column field.
        ''' </summary>
        Public Class GEBONRRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' A constructor with no access modifier is public in Visual Basic. A row built
            ''' directly with it skips InitRow, so its PKEY is not preset from RowIdentifier.
            ''' </summary>
            Sub New(ByVal table As GEBONRTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' If _container is Nothing, DirectCast returns Nothing and reading PKEYColumn
                    ' throws NullReferenceException. The row therefore has to belong to a
                    ' GEBONRTable.
                    Return Me.[Get](Of String)(DirectCast(Me._container, GEBONRTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, GEBONRTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, GEBONRTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, GEBONRTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX goes through the Integer overloads, matching the ModelColumn(Of Integer)
            ''' declared on the table.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me._container, GEBONRTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, GEBONRTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, GEBONRTable).VALUEColumn)
                End Get
                Set(newValue As String)
                    ' newValue is used here for the same case-insensitivity reason as in
                    ' BUTYPRow's VALUE setter.
                    Me.[Set](Of String)(DirectCast(Me._container, GEBONRTable).VALUEColumn, newValue)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, GEBONRTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, GEBONRTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, GEBONRTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, GEBONRTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, GEBONRTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, GEBONRTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is the last accessor and matches the eighth column added by AddColumns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, GEBONRTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, GEBONRTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class 'GEBONRRow

    End Class 'GEBONRTable

    ''' <summary>
    ''' Same eight-column layout, key, TableKind and row pattern as GEBONRTable; only the table name
    ''' "ABRCD" and the nested row type differ.
    ''' </summary>
    Public Class ABRCDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' ReadOnly, as in GEBONRTable, so both constructors below repeat every column assignment.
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
        ''' Parameterless and protected; within these lines only Clone calls it, so a cloned
        ''' ABRCDTable has no parent table.
        ''' </summary>
        Protected Sub New()
            ' The name "ABRCD" has to stay the same as in the parented constructor.
            MyBase.New("ABRCD")

            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ' AddColumns comes after the fields are assigned, for the same reason as in
            ' GEBONRTable.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Sub New(ByVal parentTable As P5RENNETOTable)
            ' Attaches the table to its P5RENNETOTable parent through the base constructor.
            MyBase.New("ABRCD", parentTable)

            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The clone gets new ABRCD columns through the protected constructor, plus the copied
        ''' Expressions and ExtendedProperties, but no rows.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ABRCDTable()
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function

        ''' <summary>
        ''' The column order here is identical to GEBONRTable's, so position-based code sees the
        ''' same layout in both tables.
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
        ''' Seeds the primary key (PKEY, the only IsPKey column) with the row's RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds an ABRCDRow bound to this table and passes it through InitRow before returning
        ''' it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New ABRCDRow(Me))
        End Function

        ''' <summary>
        ''' Has to agree with the type constructed in NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ABRCDRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.DATEN_STAMMDATEN
            End Get
        End Property

        ''' <summary>
        ''' Every accessor casts _container to ABRCDTable, so an ABRCDRow cannot be read through a
        ''' GEBONRTable even though the column names are the same.
        ''' </summary>
        Public Class ABRCDRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Public by default; building a row here instead of through NewRow leaves PKEY
            ''' unseeded.
            ''' </summary>
            Sub New(ByVal table As ABRCDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, ABRCDTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ABRCDTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, ABRCDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ABRCDTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is the row's only Integer property and uses the Integer overloads.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me._container, ABRCDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, ABRCDTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, ABRCDTable).VALUEColumn)
                End Get
                Set(newValue As String)
                    ' newValue avoids a clash with the property name VALUE, since Visual Basic
                    ' ignores case.
                    Me.[Set](Of String)(DirectCast(Me._container, ABRCDTable).VALUEColumn, newValue)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, ABRCDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ABRCDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, ABRCDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ABRCDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, ABRCDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ABRCDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Last of the eight accessors, matching VALUEDBColumn.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, ABRCDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ABRCDTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class 'ABRCDRow

    End Class 'ABRCDTable

    ''' <summary>
    ''' Same layout as GEBONR and ABRCD, with a ninth string column, VALUE1. Its table name is
    ''' "BEAID".
    ''' </summary>
    Public Class BEAIDTable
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
        ''' The one field the other two tables lack. Like the rest it is ReadOnly, so both
        ''' constructors have to assign it.
        ''' </summary>
        Public ReadOnly VALUE1Column As ModelColumn(Of String)

        Protected Sub New()
            ' The name has to match the "BEAID" passed by the parented constructor.
            MyBase.New("BEAID")

            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ' VALUE1 has to be assigned before AddColumns runs, or the ninth Add would receive
            ' Nothing.
            Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.AddColumns()
            ' Columns now holds all nine entries when InitClass runs.
            Me.InitClass()
        End Sub

        Public Sub New(ByVal parentTable As P5RENNETOTable)
            ' Same parent hookup as in the other two tables.
            MyBase.New("BEAID", parentTable)

            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ' Assigned here as well, since AddColumns adds VALUE1 whichever constructor ran.
            Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Through the protected constructor the clone also gets its own VALUE1 column; Expressions
        ''' and ExtendedProperties are copied, rows are not.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New BEAIDTable()
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function

        ''' <summary>
        ''' Adds nine columns. The first eight are in the same order as in GEBONR and ABRCD.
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
            ' Added last, so PKEY through VALUEDB keep the positions they have in the other two
            ' tables and VALUE1 becomes the ninth.
            Me.Columns.Add(Me.VALUE1Column)
        End Sub

        ''' <summary>
        ''' Seeds PKEY, the only IsPKey column, with the row's RowIdentifier, as the other two
        ''' tables do.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The result is a BEAIDRow typed as ModelRowBase, so callers cast it to reach VALUE1 and
        ''' the other properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New BEAIDRow(Me))
        End Function

        ''' <summary>
        ''' Must stay in step with the BEAIDRow constructed by NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BEAIDRow)
            End Get
        End Property

        ''' <summary>
        ''' Same TableKind as GEBONR and ABRCD.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.DATEN_STAMMDATEN
            End Get
        End Property

        ''' <summary>
        ''' Nine typed accessors, one per column of BEAIDTable, each cast through _container to
        ''' BEAIDTable.
        ''' </summary>
        Public Class BEAIDRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Public by default; a row created here directly has no PKEY seeded by InitRow.
            ''' </summary>
            Sub New(ByVal table As BEAIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BEAIDTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BEAIDTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BEAIDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BEAIDTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me._container, BEAIDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, BEAIDTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BEAIDTable).VALUEColumn)
                End Get
                Set(newValue As String)
                    ' newValue is needed here for the same case-insensitivity reason as in the
                    ' other VALUE setters.
                    Me.[Set](Of String)(DirectCast(Me._container, BEAIDTable).VALUEColumn, newValue)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BEAIDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BEAIDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BEAIDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BEAIDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BEAIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BEAIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BEAIDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BEAIDTable).VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads and writes VALUE1Column, the ninth column, which only BEAIDTable defines, so
            ''' this property exists only on BEAIDRow.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BEAIDTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BEAIDTable).VALUE1Column, value)
                End Set
            End Property

        End Class 'BEAIDRow

    End Class 'BEAIDTable

#End Region 'Tables

End Class
End Namespace
