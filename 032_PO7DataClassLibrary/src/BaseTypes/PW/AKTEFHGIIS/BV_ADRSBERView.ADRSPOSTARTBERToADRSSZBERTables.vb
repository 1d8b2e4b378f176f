' Defines typed view tables nested in BV_ADRSBERView, and adds a VALUEDB accessor to the row class
' of ADRSIDPABERTable. ADRSPOSTARTBERTable, ADRSRABERTable and ADRSSZBERTable share one shape:
' eight ModelColumn fields with PKEY flagged as key, which AddColumns registers in a fixed order
' before InitClass runs. A table is built either standalone or under a BV_ADRSBERTable parent.
' NewRow builds the matching row type and passes it through InitRow, which writes the row's
' RowIdentifier into the primary key column. Each row class reads and writes by casting its
' _container back to its own table type and handing that table's column field to the base Get and
' Set.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic


Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class BV_ADRSBERView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class ADRSIDPABERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class ADRSIDPABERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Value in Datenbank
            ''' COLNAME:VALUEDB|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    ' The cast expects this row's _container to be an ADRSIDPABERTable; if the row
                    ' sits in another table type, DirectCast throws InvalidCastException instead
                    ' of returning Nothing.
                    Return Me.Get(DirectCast(_container, ADRSIDPABERTable).VALUEDBColumn)
                End Get

                Set(ByVal value As String)
                    ' Setter and getter take the same column object from the container, so both
                    ' address the same cell of this row.
                    Me.Set(DirectCast(_container, ADRSIDPABERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

#Region "ADRSPOSTARTBERTable"

    ''' <summary>
    ''' A table registered in the base under the name "ADRSPOSTARTBER"; it reports itself as a view,
    ''' and its rows are ADRSPOSTARTBERRow.
    ''' </summary>
    Public Class ADRSPOSTARTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Field initializers run after the base constructor and before the rest of New, so every
        ''' column object below exists by the time AddColumns adds it. PKEY is the only column here
        ''' flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' A string column without a key flag; neither NewRow nor InitRow fills it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        ''' <summary>
        ''' The only Integer column of the table; its row doc comment gives 0 as null value, where
        ''' the string columns give an empty one.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        ''' <summary>
        ''' Declared last and added last, so VALUEDB ends up as the eighth column.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


        ''' <summary>
        ''' The parameterless form, used by Clone; it builds the table without a parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSPOSTARTBER")
            ' AddColumns runs before InitClass, so the full column set is in place when InitClass
            ' is called.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The form used when the table sits under a BV_ADRSBERTable; the parent goes to the base
        ''' constructor along with the table name.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            MyBase.New("ADRSPOSTARTBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies the table's setup, not its data: a fresh table from the parameterless
        ''' constructor, then Expressions and ExtendedProperties from this one. Rows are not copied,
        ''' and the clone gets no parent table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim tTable As ObroFen.Data.ModelTable = New ADRSPOSTARTBERTable
            ' The new table already has its own columns from its constructor, so only expressions
            ' and extended properties are carried over.
            Me.Expressions.CopyTo(tTable.Expressions)
            Me.ExtendedProperties.CopyTo(tTable.ExtendedProperties)
            Return tTable
        End Function

        ''' <summary>
        ''' Adds the eight columns in declaration order, so PKEY comes first, IDX third and VALUEDB
        ''' eighth. A new column field needs its own Add line here, or it stays out of Columns.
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
        ''' Writes the row's RowIdentifier into the table's PrimaryKeyColumn, so each row from
        ''' NewRow carries a key before the caller sees it. The row itself is returned unchanged
        ''' otherwise.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds the typed row bound to this table and returns it through InitRow. Callers receive
        ''' a ModelRowBase and cast it to ADRSPOSTARTBERRow to use the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSPOSTARTBERRow(Me))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow creates; otherwise code that relies on RowType
        ''' would disagree with the rows the table produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ADRSPOSTARTBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks the table as a view, the same kind as the other two tables in this file.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Views
            End Get
        End Property

        '================================= Row Define ========================================

        Public Class ADRSPOSTARTBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Binds the row to its table through the base; every property below casts that table
            ''' to ADRSPOSTARTBERTable.
            ''' </summary>
            Public Sub New(ByVal table As ADRSPOSTARTBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' COLNAME:PKEY|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property PKEY() As String
                Get
                    ' Unless a setter replaced it, this returns the RowIdentifier value that
                    ' InitRow stored.
                    Return Me.Get(DirectCast(_container, ADRSPOSTARTBERTable).PKEYColumn)
                End Get

                Set(ByVal value As String)
                    ' Assigning here overwrites the key InitRow seeded from RowIdentifier.
                    Me.Set(DirectCast(_container, ADRSPOSTARTBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' COLNAME:REFPKEY|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSPOSTARTBERTable).REFPKEYColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSPOSTARTBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' COLNAME:IDX|DATATYPE:Integer|NULLVALUE:0
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    ' Reads through the Integer column, the only non-string value of this row.
                    Return Me.Get(DirectCast(_container, ADRSPOSTARTBERTable).IDXColumn)
                End Get

                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, ADRSPOSTARTBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' COLNAME:VALUE|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSPOSTARTBERTable).VALUEColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSPOSTARTBERTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Fachl. Infocodiert in Version 7
            ''' COLNAME:VALUEFIC|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUEFIC() As String
                Get
                    ' Same cast-and-delegate pattern as the other accessors; only the column field
                    ' differs.
                    Return Me.Get(DirectCast(_container, ADRSPOSTARTBERTable).VALUEFICColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSPOSTARTBERTable).VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Qualifier Mode in Version 7
            ''' COLNAME:VALUEQMODE|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSPOSTARTBERTable).VALUEQMODEColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSPOSTARTBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Info für bedingte Parameter
            ''' COLNAME:VALUEINFOCONDPARAM|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSPOSTARTBERTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSPOSTARTBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Value in Datenbank
            ''' COLNAME:VALUEDB|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    ' Uses this table's own VALUEDBColumn, separate from the column of the same
                    ' name in ADRSIDPABERTable.
                    Return Me.Get(DirectCast(_container, ADRSPOSTARTBERTable).VALUEDBColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSPOSTARTBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

#End Region

#Region "ADRSRABERTable"

    ''' <summary>
    ''' Same layout as ADRSPOSTARTBERTable, registered under "ADRSRABER"; a column change made in
    ''' one table is not carried over to the others.
    ''' </summary>
    Public Class ADRSRABERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' As in the other tables, the column objects exist before the constructor body calls
        ''' AddColumns.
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
        ''' Called by Clone; the result has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSRABER")
            ' Columns first, then InitClass, the same order the other tables use.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The parent BV_ADRSBERTable is handed to the base together with the name "ADRSRABER".
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            MyBase.New("ADRSRABER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns a new ADRSRABERTable with copied expressions and extended properties but no
        ''' rows.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim tTable As ObroFen.Data.ModelTable = New ADRSRABERTable
            Me.Expressions.CopyTo(tTable.Expressions)
            Me.ExtendedProperties.CopyTo(tTable.ExtendedProperties)
            Return tTable
        End Function

        ''' <summary>
        ''' Fixes the column order to PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE,
        ''' VALUEINFOCONDPARAM, VALUEDB.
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
        ''' Seeds the key of each new row from its RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates an ADRSRABERRow for this table and runs it through InitRow before handing it
        ''' out.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSRABERRow(Me))
        End Function

        ''' <summary>
        ''' Matches the class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ADRSRABERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports Views for this table as well.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Views
            End Get
        End Property

        '================================= Row Define ========================================

        Public Class ADRSRABERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The row keeps a reference to this table type; the accessors below depend on it.
            ''' </summary>
            Public Sub New(ByVal table As ADRSRABERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' COLNAME:PKEY|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property PKEY() As String
                Get
                    ' DirectCast fails with InvalidCastException if the row's container is not an
                    ' ADRSRABERTable.
                    Return Me.Get(DirectCast(_container, ADRSRABERTable).PKEYColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSRABERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' COLNAME:REFPKEY|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSRABERTable).REFPKEYColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSRABERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' COLNAME:IDX|DATATYPE:Integer|NULLVALUE:0
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    ' An Integer accessor, unlike the string properties around it.
                    Return Me.Get(DirectCast(_container, ADRSRABERTable).IDXColumn)
                End Get

                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, ADRSRABERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' COLNAME:VALUE|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSRABERTable).VALUEColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSRABERTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Fachl. Info co in Version 7
            ''' COLNAME:VALUEFIC|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSRABERTable).VALUEFICColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSRABERTable).VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' COLNAME:VALUEQMODE|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSRABERTable).VALUEQMODEColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSRABERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Info für bedingte Parameter
            ''' COLNAME:VALUEINFOCONDPARAM|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSRABERTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSRABERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' In der Datenbank gespeicherter Wert
            ''' COLNAME:VALUEDB|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    ' Reads the table's eighth column.
                    Return Me.Get(DirectCast(_container, ADRSRABERTable).VALUEDBColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSRABERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

#End Region

#Region "ADRSSZBERTable"

    ''' <summary>
    ''' The third table of identical shape, registered under "ADRSSZBER" and marked as a view.
    ''' </summary>
    Public Class ADRSSZBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The key column; like the other seven fields it is ReadOnly, so the column object cannot
        ''' be swapped after construction.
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
        ''' The parent-less constructor, used by Clone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSSZBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the table under a BV_ADRSBERTable parent, with columns added before InitClass.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            MyBase.New("ADRSSZBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies only expressions and extended properties into a fresh ADRSSZBERTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim tTable As ObroFen.Data.ModelTable = New ADRSSZBERTable
            Me.Expressions.CopyTo(tTable.Expressions)
            Me.ExtendedProperties.CopyTo(tTable.ExtendedProperties)
            Return tTable
        End Function

        ''' <summary>
        ''' Each field declared above must be added here to become part of Columns.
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
        ''' The key comes from RowIdentifier, so rows made through NewRow need no key from the
        ''' caller.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The only place in this table that creates ADRSSZBERRow instances, and each one goes
        ''' through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSSZBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Kept in step with NewRow's row class.
                Return GetType(ADRSSZBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Views
            End Get
        End Property

        '================================= Row Define ========================================

        Public Class ADRSSZBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Rows must be created for an ADRSSZBERTable, because every accessor casts the
            ''' container to that type.
            ''' </summary>
            Public Sub New(ByVal table As ADRSSZBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' COLNAME:PKEY|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property PKEY() As String
                Get
                    ' Returns the key InitRow wrote, or whatever a caller set afterwards.
                    Return Me.Get(DirectCast(_container, ADRSSZBERTable).PKEYColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSSZBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' COLNAME:REFPKEY|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSSZBERTable).REFPKEYColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSSZBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' COLNAME:IDX|DATATYPE:Integer|NULLVALUE:0
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    ' Reads the Integer IDX column.
                    Return Me.Get(DirectCast(_container, ADRSSZBERTable).IDXColumn)
                End Get

                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, ADRSSZBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' COLNAME:VALUE|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSSZBERTable).VALUEColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSSZBERTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Fachl Info codiert in Version 7
            ''' COLNAME:VALUEFIC|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSSZBERTable).VALUEFICColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSSZBERTable).VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' COLNAME:VALUEQMODE|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSSZBERTable).VALUEQMODEColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSSZBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Info für bedingte Parameter
            ''' COLNAME:VALUEINFOCONDPARAM|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, ADRSSZBERTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, ADRSSZBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' In der Datenbank gespeicherter Wert
            ''' COLNAME:VALUEDB|DATATYPE:String|MAXLEN:250|NULLVALUE:
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    ' Like the other accessors, it goes through the table's column field and never
                    ' touches storage directly.
                    Return Me.Get(DirectCast(_container, ADRSSZBERTable).VALUEDBColumn)
                End Get

                Set(ByVal value As String)
                    ' Writes the eighth column of this row.
                    Me.Set(DirectCast(_container, ADRSSZBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

#End Region

    Partial Public Class RT_ADRSKRZNAMEIDSBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

    End Class
End Class
End Namespace
