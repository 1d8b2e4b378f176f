' Defines four child table schemas nested in RGPOST02View: KNDAKTIVCD, KNDCODE, SECID and UIDBEA,
' each a ModelTable with a fixed set of typed columns. Each constructor passes its table name, and
' optionally the parent RGPOST02Table, to the base. The constructor then registers the column
' fields through AddColumns and only after that calls InitClass. NewRow builds the table's own row
' type, and InitRow stamps the row identifier into the primary key before the row is returned. Row
' properties read and write values by casting the row's container back to the owning table and
' passing that table's column field to Get or Set.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOST02View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class KNDAKTIVCDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The one column in this table flagged IsPKey; InitRow fills the base PrimaryKeyColumn
        ''' with the row identifier, so a new row starts with a key value without the caller setting
        ''' PKEY.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        ''' <summary>
        ''' IDX is the only Integer column; every other column here holds a String, so the IDX row
        ''' property is typed Integer to match.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Clone uses this constructor to get an empty instance with no parent table. In VB the
        ''' ReadOnly column fields are initialised right after MyBase.New returns, so they are set
        ''' by the time AddColumns adds them to Columns.
        ''' </summary>
        Protected Sub New()
            MyBase.New("KNDAKTIVCD")
            ' Columns are registered before InitClass is called, so InitClass runs against the
            ' full eight-column set.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches the table to a parent RGPOST02Table; apart from the base call, setup follows
        ''' the same order as the protected constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGPOST02Table)
            ' The CType widens the parent to the base ModelTable type, which selects the base
            ' constructor overload that takes a parent table along with the name.
            MyBase.New("KNDAKTIVCD", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Creates a fresh parentless KNDAKTIVCDTable through the protected constructor and passes
        ''' it to InitClone, which produces the returned copy; the new instance carries its own
        ''' column objects rather than sharing this table's.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New KNDAKTIVCDTable())
        End Function

        ''' <summary>
        ''' Add order fixes the column order in Columns: PKEY first, then REFPKEY, IDX, VALUE,
        ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. A column field left out here is
        ''' never registered with the table even though the row class still exposes a property for
        ''' it.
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
        ''' Called by NewRow on each freshly built row. For example, a new row whose RowIdentifier
        ''' is "R1" returns with "R1" already stored under PrimaryKeyColumn.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns the typed KNDAKTIVCDRow behind the ModelRowBase signature, so callers can cast
        ''' the result to reach the named properties.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New KNDAKTIVCDRow(Me))
        End Function

        ''' <summary>
        ''' Reports the nested row class, keeping the reported type in line with the class NewRow
        ''' actually builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(RGPOST02View.KNDAKTIVCDTable.KNDAKTIVCDRow)
            End Get
        End Property

        ''' <summary>
        ''' Every table in this file reports the SMALL kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SMALL
            End Get
        End Property

        ''' <summary>
        ''' Typed row for KNDAKTIVCDTable; each property forwards to the base Get or Set, using the
        ''' matching column field of the owning table.
        ''' </summary>
        Public Class KNDAKTIVCDRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The row keeps the table it was created for; the properties below cast that container
            ''' back to KNDAKTIVCDTable.
            ''' </summary>
            Public Sub New(ByVal table As KNDAKTIVCDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' If the row's container is not a KNDAKTIVCDTable, this CType throws
                    ' InvalidCastException, so the row must come from KNDAKTIVCDTable.NewRow.
                    Return Me.Get(CType(Me._container, KNDAKTIVCDTable).PKEYColumn)
                End Get

                Set(ByVal newValue As String)
                    ' Setting PKEY overwrites the row identifier that InitRow stored, so the key
                    ' no longer matches RowIdentifier afterwards.
                    Me.Set(CType(Me._container, KNDAKTIVCDTable).PKEYColumn, newValue)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(Me._container, KNDAKTIVCDTable).REFPKEYColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, KNDAKTIVCDTable).REFPKEYColumn, newValue)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    ' Goes through the IDX column declared as ModelColumn(Of Integer), so the
                    ' value comes back as Integer with no string conversion in this property.
                    Return Me.Get(CType(Me._container, KNDAKTIVCDTable).IDXColumn)
                End Get

                Set(ByVal newValue As Integer)
                    Me.Set(CType(Me._container, KNDAKTIVCDTable).IDXColumn, newValue)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(Me._container, KNDAKTIVCDTable).VALUEColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, KNDAKTIVCDTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(Me._container, KNDAKTIVCDTable).VALUEFICColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, KNDAKTIVCDTable).VALUEFICColumn, newValue)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(Me._container, KNDAKTIVCDTable).VALUEQMODEColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, KNDAKTIVCDTable).VALUEQMODEColumn, newValue)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(Me._container, KNDAKTIVCDTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, KNDAKTIVCDTable).VALUEINFOCONDPARAMColumn, newValue)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(Me._container, KNDAKTIVCDTable).VALUEDBColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, KNDAKTIVCDTable).VALUEDBColumn, newValue)
                End Set
            End Property


        End Class

    End Class

    ''' <summary>
    ''' Same eight columns, constructors and row logic as KNDAKTIVCDTable; only the table name
    ''' "KNDCODE" and the row type differ. Unlike KNDAKTIVCDTable, this class is not declared
    ''' Partial.
    ''' </summary>
    Public Class KNDCODETable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        Protected Sub New()
            ' The name passed to the base is the only setting that tells this table apart from the
            ' other eight-column tables in this file.
            MyBase.New("KNDCODE")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As RGPOST02Table)
            MyBase.New("KNDCODE", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone receives a new parentless KNDCODETable, so the copy gets its own column
            ' objects.
            Return InitClone(New KNDCODETable())
        End Function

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

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Gives each new KNDCODE row its RowIdentifier as primary key, the same way as the
            ' other tables here.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Creates the row against this table instance, so the row's container cast to
            ' KNDCODETable succeeds.
            Return InitRow(New KNDCODERow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(RGPOST02View.KNDCODETable.KNDCODERow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SMALL
            End Get
        End Property

        ''' <summary>
        ''' Typed row for KNDCODETable; it has the same properties as KNDAKTIVCDRow but casts to
        ''' KNDCODETable.
        ''' </summary>
        Public Class KNDCODERow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As KNDCODETable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' A KNDCODERow placed in any other table type fails here with
                    ' InvalidCastException when its container is cast.
                    Return Me.Get(CType(Me._container, KNDCODETable).PKEYColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, KNDCODETable).PKEYColumn, newValue)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(Me._container, KNDCODETable).REFPKEYColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, KNDCODETable).REFPKEYColumn, newValue)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(Me._container, KNDCODETable).IDXColumn)
                End Get

                Set(ByVal newValue As Integer)
                    Me.Set(CType(Me._container, KNDCODETable).IDXColumn, newValue)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(Me._container, KNDCODETable).VALUEColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, KNDCODETable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(Me._container, KNDCODETable).VALUEFICColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, KNDCODETable).VALUEFICColumn, newValue)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(Me._container, KNDCODETable).VALUEQMODEColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, KNDCODETable).VALUEQMODEColumn, newValue)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(Me._container, KNDCODETable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, KNDCODETable).VALUEINFOCONDPARAMColumn, newValue)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(Me._container, KNDCODETable).VALUEDBColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, KNDCODETable).VALUEDBColumn, newValue)
                End Set
            End Property


        End Class

    End Class

    ''' <summary>
    ''' Third table with the same eight-column layout, named "SECID"; rows created here are of type
    ''' SECIDRow.
    ''' </summary>
    Public Class SECIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        Protected Sub New()
            ' Columns are added before InitClass here too, keeping the same setup order as the
            ' other tables.
            MyBase.New("SECID")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As RGPOST02Table)
            MyBase.New("SECID", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The new SECIDTable handed to InitClone has no parent, whichever parent this table
            ' was created with.
            Return InitClone(New SECIDTable())
        End Function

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

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The key value comes from RowIdentifier, so two new SECID rows get different keys
            ' only if their identifiers differ.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' InitRow runs before the row is returned, so a caller never sees a new SECID row
            ' without its key set.
            Return InitRow(New SECIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(RGPOST02View.SECIDTable.SECIDRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' Same SMALL table kind as the other tables in this file.
                Return PatConstants.enumTableKind.SMALL
            End Get
        End Property

        ''' <summary>
        ''' Typed row for SECIDTable; all eight properties go through the SECIDTable column fields.
        ''' </summary>
        Public Class SECIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As SECIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(Me._container, SECIDTable).PKEYColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, SECIDTable).PKEYColumn, newValue)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(Me._container, SECIDTable).REFPKEYColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, SECIDTable).REFPKEYColumn, newValue)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    ' IDX is read through the Integer column, matching the Integer property type.
                    Return Me.Get(CType(Me._container, SECIDTable).IDXColumn)
                End Get

                Set(ByVal newValue As Integer)
                    Me.Set(CType(Me._container, SECIDTable).IDXColumn, newValue)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(Me._container, SECIDTable).VALUEColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, SECIDTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(Me._container, SECIDTable).VALUEFICColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, SECIDTable).VALUEFICColumn, newValue)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(Me._container, SECIDTable).VALUEQMODEColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, SECIDTable).VALUEQMODEColumn, newValue)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(Me._container, SECIDTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, SECIDTable).VALUEINFOCONDPARAMColumn, newValue)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(Me._container, SECIDTable).VALUEDBColumn)
                End Get

                Set(ByVal newValue As String)
                    Me.Set(CType(Me._container, SECIDTable).VALUEDBColumn, newValue)
                End Set
            End Property


        End Class

    End Class

    Partial Public Class UIDBEATable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' UIDBEATable declares the same eight column fields as the tables above, plus
        ''' VALUE1Column, making nine.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
        ''' <summary>
        ''' VALUE1 is a String column that only UIDBEATable declares among the tables in this file.
        ''' </summary>
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")

        ''' <summary>
        ''' Parentless constructor used by Clone; it runs the same AddColumns then InitClass
        ''' sequence as the other tables.
        ''' </summary>
        Protected Sub New()
            MyBase.New("UIDBEA")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches to a parent RGPOST02Table under the name "UIDBEA", with the same cast to
        ''' ModelTable that selects the parent-taking base constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGPOST02Table)
            MyBase.New("UIDBEA", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns an InitClone copy built from a fresh parentless UIDBEATable, so the copy gets
        ''' its own nine column fields.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New UIDBEATable())
        End Function

    End Class

End Class
End Namespace
