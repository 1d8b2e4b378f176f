' Defines two nested model tables inside the RGPOView model view: MAGEKY, a key-value table whose
' rows expose typed properties, and MAGE__MAGE, its child table. Each table keeps one read-only
' column object per field, and the same objects are registered in Columns and used by the row
' properties to read and write values. Built under a parent, MAGEKYTable adds its columns, creates
' a MAGE__MAGETable under itself, and links its VALUEDB column to that child's PKEY.
' MAGE__MAGETable in turn adds its columns, creates its own children, and links its PKEY to the
' REFPKEY column of twelve MAGE__ tables. The parameterless constructors skip children and
' relations and serve only as Clone targets.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Key-value table named "MAGEKY" whose rows are MAGEKYRow instances created through NewRow.
    ''' </summary>
    Public Class MAGEKYTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Definition"
        ' The table definition
        Public Class MAGEKYRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The row is tied to its owning table here, and every property below assumes that
            ''' table is a MAGEKYTable.
            ''' </summary>
            Public Sub New(ByVal table As MAGEKYTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' Each accessor casts the row's container back to MAGEKYTable to reach the
                    ' shared column object, so a row held by a table of another type would fail
                    ' this DirectCast with an InvalidCastException.
                    Return [Get](DirectCast(_container, MAGEKYTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, MAGEKYTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, MAGEKYTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, MAGEKYTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Unlike the other properties, IDX is typed Integer, matching the ModelColumn(Of
            ''' Integer) declared for it.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, MAGEKYTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, MAGEKYTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](DirectCast(_container, MAGEKYTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, MAGEKYTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, MAGEKYTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, MAGEKYTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, MAGEKYTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, MAGEKYTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, MAGEKYTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, MAGEKYTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, MAGEKYTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, MAGEKYTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

        ' Column properties
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, {}) With {.IsPKey = True}
        ''' <summary>
        ''' Only PKEY is flagged IsPKey, and InitRow seeds the primary key column of each new row;
        ''' REFPKEY and the rest start without a value.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, {})
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", Nothing, {})
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, {})
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, {})
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, {})
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, {})

#End Region

#Region "Constructors"
        ' Standard constructor
        Protected Sub New()
            ' Plain constructor used by Clone: it builds only the columns, with no child tables or
            ' relations.
            MyBase.New("MAGEKY")

            ' Columns must be registered before InitClass runs so that the class setup sees the
            ' full column set.
            AddColumns()
            InitClass()
        End Sub

        ' Constructor for sub tables
        Public Sub New(parentTable As RGPOTable)
            ' Passing the parent RGPOTable makes this table a sub table of it.
            MyBase.New("MAGEKY", parentTable)

            AddColumns()
            ' Children are created after the columns and before the relation, because the relation
            ' looks up both VALUEDB on this table and PKEY on the MAGE__MAGE child, which must
            ' already exist.
            CreateChildTables()

            ' Create child relations
            CreateRelation("RGPO_MAGE", Columns.Column("VALUEDB"), Column("MAGE__MAGE", "PKEY"), True)
            ' InitClass runs last in both constructors, after columns, children and relations are
            ' in place.
            InitClass()
        End Sub
#End Region

#Region "Overrides"
        ' InitClone
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone starts from the column-only constructor, so InitClone receives a table
            ' without child tables or relations.
            Return InitClone(New MAGEKYTable)
        End Function

        ' Init all columns
        Protected Sub AddColumns()
            ' Columns are added in this fixed order, which is the order they appear in the Columns
            ' collection.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        ' Init child tables
        Protected Overridable Sub CreateChildTables()
            Dim childTable As MAGE__MAGETable
            ' The child receives Me as its parent, so the MAGE__MAGETable constructor attaches it
            ' to this table and builds its own columns and relations; the local variable is not
            ' used afterwards.
            childTable = New MAGE__MAGETable(Me)
        End Sub

        ' InitRow
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Each new row gets its primary key seeded from its own RowIdentifier, so a row has a
            ' key as soon as NewRow returns, before any property is set.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ' New Row
        Public Overrides Function NewRow() As ModelRowBase
            ' Rows are always created bound to this table and passed through InitRow, so callers
            ' get a MAGEKYRow with its key already filled.
            Return InitRow(New MAGEKYRow(Me))
        End Function

        ' RowType
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Reports MAGEKYRow so that row creation and typing elsewhere match what NewRow
                ' returns.
                Return GetType(MAGEKYRow)
            End Get
        End Property

        ' TableKind
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' Marks this table as key-value data; the MAGE__MAGE table declares no TableKind
                ' of its own here.
                Return PatConstants.enumTableKind.KeyValue
            End Get
        End Property
#End Region

    End Class

    Partial Public Class MAGE__MAGETable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Definition"
        ' Column properties
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, {}) With {.IsPKey = True}
        ''' <summary>
        ''' Columns are typed by their generic argument (Date, String, Decimal, Integer), and only
        ''' PKEY is marked as the primary key.
        ''' </summary>
        Public ReadOnly DATUMÄN1Column As New ModelColumn(Of Date)("DATUMÄN1", Nothing, {})
        Public ReadOnly USERÄN1Column As New ModelColumn(Of String)("USERÄN1", Nothing, {})
        Public ReadOnly DATUMÄN2Column As New ModelColumn(Of Date)("DATUMÄN2", Nothing, {})
        Public ReadOnly USERÄN2Column As New ModelColumn(Of String)("USERÄN2", Nothing, {})
        Public ReadOnly DATUMÄN3Column As New ModelColumn(Of Date)("DATUMÄN3", Nothing, {})
        Public ReadOnly USERÄN3Column As New ModelColumn(Of String)("USERÄN3", Nothing, {})
        Public ReadOnly DATUMZUColumn As New ModelColumn(Of Date)("DATUMZU", Nothing, {})
        Public ReadOnly USERZUColumn As New ModelColumn(Of String)("USERZU", Nothing, {})
        Public ReadOnly REGFLLDATColumn As New ModelColumn(Of Date)("REGFLLDAT", Nothing, {})
        Public ReadOnly GEPFLLDATColumn As New ModelColumn(Of Date)("GEPFLLDAT", Nothing, {})
        Public ReadOnly AMTZHLDATColumn As New ModelColumn(Of Date)("AMTZHLDAT", Nothing, {})
        Public ReadOnly AMTQUIDATColumn As New ModelColumn(Of Date)("AMTQUIDAT", Nothing, {})
        Public ReadOnly AMTBETRAGGESColumn As New ModelColumn(Of Decimal)("AMTBETRAGGES", Nothing, {})
        Public ReadOnly WÄHRSLColumn As New ModelColumn(Of String)("WÄHRSL", Nothing, {})
        Public ReadOnly AUSRECHColumn As New ModelColumn(Of Integer)("AUSRECH", Nothing, {})
        Public ReadOnly AUSTAXColumn As New ModelColumn(Of Integer)("AUSTAX", Nothing, {})
        Public ReadOnly AUSDIREKTColumn As New ModelColumn(Of Integer)("AUSDIREKT", Nothing, {})
        Public ReadOnly TAXKYColumn As New ModelColumn(Of String)("TAXKY", Nothing, {})
        Public ReadOnly RECHKYColumn As New ModelColumn(Of String)("RECHKY", Nothing, {})
        Public ReadOnly RGSTORNIERTColumn As New ModelColumn(Of Integer)("RGSTORNIERT", Nothing, {})
        Public ReadOnly SQLFLLDATColumn As New ModelColumn(Of Date)("SQLFLLDAT", Nothing, {})
        Public ReadOnly FREIGABEDATColumn As New ModelColumn(Of Date)("FREIGABEDAT", Nothing, {})
        Public ReadOnly FREIGABEUIDColumn As New ModelColumn(Of String)("FREIGABEUID", Nothing, {})
        Public ReadOnly SAMMELZHLColumn As New ModelColumn(Of Integer)("SAMMELZHL", Nothing, {})
        Public ReadOnly QUIERSTELLENColumn As New ModelColumn(Of Integer)("QUIERSTELLEN", Nothing, {})
        Public ReadOnly AMTAZColumn As New ModelColumn(Of String)("AMTAZ", Nothing, {})
        Public ReadOnly ZHLLISTNRColumn As New ModelColumn(Of String)("ZHLLISTNR", Nothing, {})
        Public ReadOnly ISMUSTERMASKEColumn As New ModelColumn(Of Integer)("ISMUSTERMASKE", Nothing, {})
        Public ReadOnly MUSTERBEZEICHNUNGColumn As New ModelColumn(Of String)("MUSTERBEZEICHNUNG", Nothing, {})
        Public ReadOnly RGGUTGESCHRIEBENColumn As New ModelColumn(Of Integer)("RGGUTGESCHRIEBEN", Nothing, {})
        Public ReadOnly BEMERKUNGColumn As New ModelColumn(Of String)("BEMERKUNG", Nothing, {})
        Public ReadOnly OPKOKYColumn As New ModelColumn(Of String)("OPKOKY", Nothing, {})

#End Region

#Region "Constructors"
        ' Standard constructor
        Protected Sub New()
            ' Column-only constructor used by Clone, with no children or relations.
            MyBase.New("MAGE__MAGE")

            AddColumns()
            InitClass()
        End Sub

        ' Constructor for sub tables
        Public Sub New(parentTable As MAGEKYTable)
            ' Passing the MAGEKYTable makes this table its child, which is how the VALUEDB-to-PKEY
            ' relation in MAGEKYTable finds it by the name "MAGE__MAGE".
            MyBase.New("MAGE__MAGE", parentTable)

            AddColumns()
            ' Child tables must exist before the relations below, since each relation resolves
            ' REFPKEY on a named MAGE__ child table.
            CreateChildTables()

            ' Create child relations
            CreateRelation("MAGE_AMTBETRAGBER", Columns.Column("PKEY"), Column("MAGE__AMTBETRAGBER", "REFPKEY"), True)
            ' Every relation here follows the same shape: this table's PKEY links to the REFPKEY
            ' column of one child table, with the last argument set to True as in every other
            ' relation in this document.
            CreateRelation("MAGE_AMTCODEBER", Columns.Column("PKEY"), Column("MAGE__AMTCODEBER", "REFPKEY"), True)
            CreateRelation("MAGE_AMTFAKTORBER", Columns.Column("PKEY"), Column("MAGE__AMTFAKTORBER", "REFPKEY"), True)
            CreateRelation("MAGE_AMTID", Columns.Column("PKEY"), Column("MAGE__AMTID", "REFPKEY"), True)
            CreateRelation("MAGE_AMTQUIUID", Columns.Column("PKEY"), Column("MAGE__AMTQUIUID", "REFPKEY"), True)
            CreateRelation("MAGE_AMTZHLART", Columns.Column("PKEY"), Column("MAGE__AMTZHLART", "REFPKEY"), True)
            CreateRelation("MAGE_AMTZHLFREIGABE", Columns.Column("PKEY"), Column("MAGE__AMTZHLFREIGABE", "REFPKEY"), True)
            CreateRelation("MAGE_AMTZHLUID", Columns.Column("PKEY"), Column("MAGE__AMTZHLUID", "REFPKEY"), True)
            CreateRelation("MAGE_GEPABRSTUFE", Columns.Column("PKEY"), Column("MAGE__GEPABRSTUFE", "REFPKEY"), True)
            CreateRelation("MAGE_REGABRSTUFE", Columns.Column("PKEY"), Column("MAGE__REGABRSTUFE", "REFPKEY"), True)
            CreateRelation("MAGE_USERDATAENIDBER", Columns.Column("PKEY"), Column("MAGE__USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("MAGE_USERDATZUIDBER", Columns.Column("PKEY"), Column("MAGE__USERDATZUIDBER", "REFPKEY"), True)
            ' InitClass comes after all twelve relations, matching the order used by MAGEKYTable.
            InitClass()
        End Sub
#End Region

#Region "Overrides"
        ' InitClone
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Builds the copy from the column-only constructor before InitClone fills it.
            Return InitClone(New MAGE__MAGETable)
        End Function

#End Region

    End Class

End Class
End Namespace
