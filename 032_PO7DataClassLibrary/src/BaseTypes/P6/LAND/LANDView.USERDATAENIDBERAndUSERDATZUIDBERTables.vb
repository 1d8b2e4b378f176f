' Declares two typed tables nested in LANDView, each with a row class, and adds LAND_-prefixed
' properties to LANDRowView. Both tables hold thirteen columns with the same names and types, and
' each row property reads or writes its cell through the owning table's column object. Every table
' constructor calls MyBase.New, then AddColumns, then InitClass, so InitClass runs only after all
' thirteen columns are in Columns. Rows come from NewRow, which passes each new row through
' InitRow so its primary key cell is filled from the row's identifier. The two tables differ only
' in class name and in the table name passed to the base constructor.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.LAND

Partial Public Class LANDView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ' ---------------------------------------- Table Without Parent - Defines Columns
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        ''' <summary>
        ''' Every column gets an empty ModelColumnFilter array. PKEYColumn, just above, is the only
        ''' column flagged IsPKey = True, so this table has a single key column. String columns pass
        ''' Nothing as the second argument, while IDXColumn passes 0, which matches its Integer
        ''' type.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' IDX is the only non-string column in this table. Its row property reads and writes
        ''' Integer rather than String.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' This protected constructor builds the table from its name alone, with no LANDTable
        ''' parent, and Clone uses it. In VB, instance field initializers run right after MyBase.New
        ''' returns, so every column field already exists when AddColumns registers it.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            AddColumns()
            InitClass()
        End Sub
#Region "Typed ModelTable for USERDATAENIDBER Parent Table"
        ' ---------------------------------------- Table With Parent (LANDTable)
        Public Sub New(ByVal parentTable As LANDTable)
            ' This is the public way to build the table: it is attached to the LANDTable passed in
            ' by the caller. It keeps the same AddColumns-then-InitClass order as the protected
            ' constructor, so both paths end with the same thirteen registered columns.
            MyBase.New("USERDATAENIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Clone builds the copy through the protected constructor, so the copy starts with no
        ''' parent table. It then hands the copy to the base InitClone, whose result is what callers
        ''' receive.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable())
        End Function
#End Region ' Typed ModelTable for USERDATAENIDBER Parent Table
        ''' <summary>
        ''' Registers the columns in a fixed order: PKEY, REFPKEY, IDX, then ID with its FIC, QMODE,
        ''' INFOCONDPARAM and DB variants, then VALUE with the same four variants. A new column
        ''' field that is not added here stays outside Columns even though the row class could still
        ''' reference it.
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
        ''' Writes the row's RowIdentifier into the PrimaryKeyColumn cell and returns the same row
        ''' object. As a result, a row built by NewRow already carries a key before the caller
        ''' touches it. A PKEY value the caller sets later goes through the normal Set path and
        ''' replaces it.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Creates a row bound to this table and sends it through InitRow before returning it. The
        ''' declared return type is ModelRowBase, so callers must cast to USERDATAENIDBERRow to use
        ''' the typed properties below.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function
        ''' <summary>
        ''' Reports the same class that NewRow instantiates. Keep the two in step if the row class
        ''' is replaced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Both tables in this file report attachedDataTable, which fits their public constructors
        ''' that take a parent LANDTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.attachedDataTable
            End Get
        End Property

        ''' <summary>
        ''' Every property of this row class follows one pattern: it casts _container to the owning
        ''' table, picks the matching column field and passes it to the base Get or Set. Property
        ''' names therefore line up one to one with the column names in the table's field
        ''' initializers.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The casts in the properties assume _container is a USERDATAENIDBERTable. If it were
            ''' any other type, each property access would throw InvalidCastException.
            ''' </summary>
            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' For a row obtained from NewRow, PKEY already holds the row identifier that InitRow
            ''' wrote.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' This is the only Integer property. Its column was declared with 0 rather than
            ''' Nothing as the second argument.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' ID and VALUE each have four siblings with the suffixes FIC, QMODE, INFOCONDPARAM and
            ''' DB. Each sibling maps to its own String column, so setting one never changes
            ''' another.
            ''' </summary>
            Public Property ID() As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC() As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE() As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB() As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' This table has the same thirteen columns as USERDATAENIDBERTable, but it is declared without
    ''' Partial and passes USERDATZUIDBER as its name. Its column fields are separate objects, so a
    ''' change to one table's columns must be repeated here if the two are to stay alike.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ' ---------------------------------------- Table Without Parent - Defines Columns
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        ''' <summary>
        ''' As in the first table, only PKEYColumn, just above, is flagged IsPKey, and every column
        ''' gets an empty filter array.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' IDX is again the single Integer column, declared with 0 as its second argument.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' Runs MyBase.New, AddColumns and InitClass in that order with no parent table, and Clone
        ''' relies on it. Field initializers run after MyBase.New, so the columns exist before
        ''' AddColumns.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            AddColumns()
            InitClass()
        End Sub
#Region "Typed ModelTable for USERDATZUIDBER Parent Table"
        ' ---------------------------------------- Table With Parent (LANDTable)
        Public Sub New(ByVal parentTable As LANDTable)
            ' Attaches the table to the LANDTable passed in by the caller. It follows the same
            ' construction order as the protected constructor.
            MyBase.New("USERDATZUIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' The copy comes from the parentless protected constructor before InitClone receives it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
        End Function
#End Region ' Typed ModelTable for USERDATZUIDBER Parent Table
        ''' <summary>
        ''' Registers the columns in the same order as in USERDATAENIDBERTable. Keep the two lists
        ''' matched when columns are added.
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
        ''' Fills the key cell with the row's RowIdentifier, so rows from NewRow arrive keyed.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Returns ModelRowBase. Cast the result to USERDATZUIDBERRow to use its typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Reports the same table kind as USERDATAENIDBERTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.attachedDataTable
            End Get
        End Property

        ''' <summary>
        ''' Each property casts _container to USERDATZUIDBERTable and forwards to the base Get or
        ''' Set with the matching column. A container of another type makes every access throw
        ''' InvalidCastException.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' For a row made by NewRow, PKEY already holds the row identifier set by InitRow.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' This is the only Integer property of the row and maps to IDXColumn.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID() As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC() As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE() As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB() As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE and its four suffixed siblings each map to a separate String column of this
            ''' table.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    Partial Public Class LANDRowView
        Inherits ModelRowView

        ''' <summary>
        ''' These properties use columns held by LANDView itself. Each getter and setter casts
        ''' _container to LANDView, takes the named column field and casts it to the ModelColumn
        ''' type that matches the property type before calling the base Get or Set. The DisplayName
        ''' attribute gives System.ComponentModel consumers, such as data binding and property
        ''' grids, the column name without the LAND_ prefix.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("ALPHA3CD")>
        Public Property LAND_ALPHA3CD() As String
            Get
                ' The inner CType throws InvalidCastException if _container is not a LANDView. The
                ' outer CType throws if the column field is not a ModelColumn(Of String).
                Return [Get](CType(CType(_container, LANDView).LAND_ALPHA3CDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, LANDView).LAND_ALPHA3CDColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' This is a String property, cast the same way as LAND_ALPHA3CD.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("AMTSPR")>
        Public Property LAND_AMTSPR() As String
            Get
                Return [Get](CType(CType(_container, LANDView).LAND_AMTSPRColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, LANDView).LAND_AMTSPRColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' BRENGL and EGLAND are the Integer properties here, so their column fields must be
        ''' ModelColumn(Of Integer) for the outer cast to succeed.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("BRENGL")>
        Public Property LAND_BRENGL() As Integer
            Get
                Return [Get](CType(CType(_container, LANDView).LAND_BRENGLColumn, ModelColumn(Of Integer)))
            End Get
            Set(value As Integer)
                [Set](CType(CType(_container, LANDView).LAND_BRENGLColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property
        ''' <summary>
        ''' Three Date properties share the DATUMÄN prefix and are numbered 1 to 3, each with its
        ''' own column. The non-ASCII Ä is part of both the identifier and the display name, so any
        ''' code that looks them up by string must match it exactly.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("DATUMÄN1")>
        Public Property LAND_DATUMÄN1() As Date
            Get
                Return [Get](CType(CType(_container, LANDView).LAND_DATUMÄN1Column, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                [Set](CType(CType(_container, LANDView).LAND_DATUMÄN1Column, ModelColumn(Of Date)), value)
            End Set
        End Property
        <Global.System.ComponentModel.DisplayName("DATUMÄN2")>
        Public Property LAND_DATUMÄN2() As Date
            Get
                Return [Get](CType(CType(_container, LANDView).LAND_DATUMÄN2Column, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                [Set](CType(CType(_container, LANDView).LAND_DATUMÄN2Column, ModelColumn(Of Date)), value)
            End Set
        End Property
        <Global.System.ComponentModel.DisplayName("DATUMÄN3")>
        Public Property LAND_DATUMÄN3() As Date
            Get
                Return [Get](CType(CType(_container, LANDView).LAND_DATUMÄN3Column, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                [Set](CType(CType(_container, LANDView).LAND_DATUMÄN3Column, ModelColumn(Of Date)), value)
            End Set
        End Property
        ''' <summary>
        ''' DATUMZU is a fourth Date property, separate from the three numbered DATUMÄN columns.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("DATUMZU")>
        Public Property LAND_DATUMZU() As Date
            Get
                Return [Get](CType(CType(_container, LANDView).LAND_DATUMZUColumn, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                [Set](CType(CType(_container, LANDView).LAND_DATUMZUColumn, ModelColumn(Of Date)), value)
            End Set
        End Property
        ''' <summary>
        ''' DTASL and DTATXT are String properties using the same double-cast pattern.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("DTASL")>
        Public Property LAND_DTASL() As String
            Get
                Return [Get](CType(CType(_container, LANDView).LAND_DTASLColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, LANDView).LAND_DTASLColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <Global.System.ComponentModel.DisplayName("DTATXT")>
        Public Property LAND_DTATXT() As String
            Get
                Return [Get](CType(CType(_container, LANDView).LAND_DTATXTColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, LANDView).LAND_DTATXTColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' This Integer property needs LAND_EGLANDColumn to be a ModelColumn(Of Integer).
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("EGLAND")>
        Public Property LAND_EGLAND() As Integer
            Get
                Return [Get](CType(CType(_container, LANDView).LAND_EGLANDColumn, ModelColumn(Of Integer)))
            End Get
            Set(value As Integer)
                [Set](CType(CType(_container, LANDView).LAND_EGLANDColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property
        ''' <summary>
        ''' FLAG is the only Byte() property. The getter returns whatever the base Get yields for
        ''' that column, and the setter passes the caller's array straight to Set.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("FLAG")>
        Public Property LAND_FLAG() As Byte()
            Get
                Return [Get](CType(CType(_container, LANDView).LAND_FLAGColumn, ModelColumn(Of Byte())))
            End Get
            Set(value As Byte())
                [Set](CType(CType(_container, LANDView).LAND_FLAGColumn, ModelColumn(Of Byte())), value)
            End Set
        End Property
    End Class
End Class
End Namespace
