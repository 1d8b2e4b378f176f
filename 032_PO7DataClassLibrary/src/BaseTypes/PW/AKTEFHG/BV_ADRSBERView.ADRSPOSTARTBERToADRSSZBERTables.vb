' Defines typed in-memory tables nested in BV_ADRSBERView. There are three tables with the same
' eight-column layout: a string primary key, a string reference key, an integer index and five
' string value columns. A nested partial row class adds a typed VALUEDB accessor. Each table adds
' its column objects to Columns and then calls InitClass, either on its own or under a
' BV_ADRSBERTable parent. New rows come from NewRow, which builds the typed row and passes it
' through InitRow so the primary key is filled from the row identifier before the row is returned.
' Row properties cast the row's _container back to the owning table and read or write through that
' table's column fields, so each row shares its table's column objects.
Imports PatConstants

Namespace BaseTypes.PW.AKTEFHG
Partial Public Class BV_ADRSBERView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class ADRSIDPABERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class ADRSIDPABERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Reads and writes VALUEDB through the VALUEDBColumn of the owning ADRSIDPABERTable.
            ''' If _container holds any other table type, the CType cast throws InvalidCastException
            ''' before Get or Set runs.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSIDPABERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSIDPABERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

    ''' <summary>
    ''' ADRSPOSTARTBER table using the shared eight-column layout. TableKind reports it as a
    ''' reference table, and RowType ties it to ADRSPOSTARTBERRow.
    ''' </summary>
    Public Class ADRSPOSTARTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' VB runs these field initializers right after the MyBase.New call and before AddColumns.
        ''' The column objects therefore exist when they are added, but not yet while the base
        ''' constructor runs. PKEY is the only column flagged IsPKey, and each column gets an empty
        ''' filter array rather than Nothing.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        ''' <summary>
        ''' IDX is the only Integer column, and its default is 0. Every string column in this table
        ''' defaults to Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        ''' <summary>
        ''' Builds a table with no parent. Within this class its caller is Clone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSPOSTARTBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Uses the same table name as the protected constructor, so clones and parented instances
        ''' both carry ADRSPOSTARTBER.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            MyBase.New("ADRSPOSTARTBER", parentTable)
            ' AddColumns runs before InitClass, so the full column set is already in Columns when
            ' InitClass is called.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a fresh, parentless table through the protected constructor, which creates its
        ''' own new column objects. It then copies only Expressions and ExtendedProperties from this
        ''' instance; this method copies no rows and no parent link.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New ADRSPOSTARTBERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            ' ExtendedProperties is reached through a ModelRowContainer cast on the clone, while
            ' Expressions is read directly from the ModelTable reference.
            MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ObroFen.Data.ModelRowContainer).ExtendedProperties)

            Return cln
        End Function

        ''' <summary>
        ''' The order of these calls sets the column order in Columns: PKEY, REFPKEY, IDX, VALUE,
        ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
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
        ''' Seeds the primary key column (PKEY is the one flagged IsPKey) from the row's
        ''' RowIdentifier, so the row is keyed before NewRow hands it out. For example, if
        ''' RowIdentifier is "R1", the PKEY property then reads back "R1".
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The row is bound to this table through its constructor and then passed through InitRow.
        ''' The ModelRow returned is that same instance with its key already set.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Dim result As New ADRSPOSTARTBERRow(Me)
            Return InitRow(result)
        End Function


        ''' <summary>
        ''' All three tables in this file return pcTableKindReference.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.pcTableKindReference
            End Get
        End Property

        ''' <summary>
        ''' Lets code that holds only the base table type learn which row class NewRow produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSPOSTARTBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties wrap the base Get and Set, keyed by the column objects of the
        ''' owning ADRSPOSTARTBERTable.
        ''' </summary>
        Public Class ADRSPOSTARTBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Takes the owning table, which the properties later reach through _container.
            ''' </summary>
            Public Sub New(ByVal table As ADRSPOSTARTBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' Because of the cast to ADRSPOSTARTBERTable, these accessors work only while
                    ' the row belongs to that table type. Any other container makes the cast throw
                    ' InvalidCastException.
                    Return [Get](Of String)(CType(_container, ADRSPOSTARTBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' Replaces the key that InitRow copied from RowIdentifier. No check for
                    ' duplicates or Nothing is made here before the value is passed to Set.
                    [Set](Of String)(CType(_container, ADRSPOSTARTBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSPOSTARTBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSPOSTARTBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    ' Read and written as Integer, unlike every other column in this row; the
                    ' column's declared default is 0.
                    Return [Get](Of Integer)(CType(_container, ADRSPOSTARTBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, ADRSPOSTARTBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSPOSTARTBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSPOSTARTBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSPOSTARTBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSPOSTARTBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSPOSTARTBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSPOSTARTBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSPOSTARTBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSPOSTARTBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSPOSTARTBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSPOSTARTBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

    ''' <summary>
    ''' ADRSRABER table with the same columns, defaults, constructors and behaviour as
    ''' ADRSPOSTARTBERTable, differing only in table name and row type. A change to one table's
    ''' column set is not picked up by the others.
    ''' </summary>
    Public Class ADRSRABERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Each table declares its own column objects, so rows of different tables never share
        ''' columns even when the names match.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        ''' <summary>
        ''' Parentless construction path, used by Clone for this table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSRABER")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            ' The name passed here must match the one in the protected constructor for clones and
            ' parented instances to share a name.
            MyBase.New("ADRSRABER", parentTable)
            AddColumns()
            ' As in the other tables, columns are added before InitClass is called.
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone is a new ADRSRABERTable without a parent, carrying only the copied
            ' Expressions and ExtendedProperties.
            Dim cln As ObroFen.Data.ModelTable = New ADRSRABERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ObroFen.Data.ModelRowContainer).ExtendedProperties)

            Return cln
        End Function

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

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Same keying rule as the other tables: the new row's primary key takes its
            ' RowIdentifier value.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Creates an ADRSRABERRow bound to this table, then routes it through InitRow.
            Dim result As New ADRSRABERRow(Me)
            Return InitRow(result)
        End Function


        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.pcTableKindReference
            End Get
        End Property

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSRABERRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed row for ADRSRABERTable. Its properties mirror ADRSPOSTARTBERRow but cast
        ''' _container to ADRSRABERTable.
        ''' </summary>
        Public Class ADRSRABERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ADRSRABERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' Reading any property of a row held by a container other than ADRSRABERTable
                    ' throws at this cast.
                    Return [Get](Of String)(CType(_container, ADRSRABERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSRABERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSRABERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSRABERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, ADRSRABERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    ' IDX is stored as Integer, so callers pass whole numbers and never Nothing.
                    [Set](Of Integer)(CType(_container, ADRSRABERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSRABERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSRABERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSRABERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSRABERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSRABERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSRABERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSRABERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSRABERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSRABERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSRABERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

    ''' <summary>
    ''' ADRSSZBER table, the third copy of the shared eight-column layout, also reported as a
    ''' reference table.
    ''' </summary>
    Public Class ADRSSZBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is again the only column flagged IsPKey, so InitRow's primary key lookup lands on
        ''' it.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Protected Sub New()
            ' Parentless instance used by Clone; AddColumns and InitClass still run in the same
            ' order as in the parented constructor.
            MyBase.New("ADRSSZBER")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            ' Parented construction under a BV_ADRSBERTable, with the same table name as the
            ' protected constructor.
            MyBase.New("ADRSSZBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Copies Expressions and ExtendedProperties into a new parentless ADRSSZBERTable; rows
            ' are not carried over.
            Dim cln As ObroFen.Data.ModelTable = New ADRSSZBERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ObroFen.Data.ModelRowContainer).ExtendedProperties)

            Return cln
        End Function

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

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Fills the primary key from RowIdentifier so each row from NewRow starts keyed.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Builds the typed row against this table before InitRow sets its key.
            Dim result As New ADRSSZBERRow(Me)
            Return InitRow(result)
        End Function


        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.pcTableKindReference
            End Get
        End Property

        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Must stay in step with the row type built in NewRow, since both describe the
                ' rows this table produces.
                Return GetType(ADRSSZBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed row for ADRSSZBERTable. Every property goes through this table's column objects.
        ''' </summary>
        Public Class ADRSSZBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ADRSSZBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' The cast ties the accessor to ADRSSZBERTable; a row owned by another
                    ' container type throws InvalidCastException here.
                    Return [Get](Of String)(CType(_container, ADRSSZBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSSZBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSSZBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSSZBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    ' Integer access to IDX; the column was declared with a default of 0.
                    Return [Get](Of Integer)(CType(_container, ADRSSZBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, ADRSSZBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSSZBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSSZBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSSZBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSSZBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSSZBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSSZBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSSZBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSSZBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the last of the eight columns added in AddColumns.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSSZBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, ADRSSZBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

    Partial Public Class RT_ADRSKRZNAMEIDSBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' These fields have no initializers. As ReadOnly fields they can be assigned only inside a
        ''' constructor of this class, and they stay Nothing until then.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    End Class

End Class
End Namespace
