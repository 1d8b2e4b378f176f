' Maps a table of string values that also has key, parent-key and index columns onto a bindable
' view whose rows expose five of those values under prefixed names. The nested table defines eight
' typed columns. It builds rows whose primary key is filled from the row identifier, and it picks
' a view constructor from the runtime type of the parent row. In CreateColumns the view finds that
' table under the key "GRBEZPLURS2BER" and wraps its VALUE-family columns in ModelColumn(Of
' String, String) instances, which the row view's properties read and write through. Rows and row
' views reach their columns by casting their container back to the table or view type, so each
' must live inside the matching container.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K021
Partial Public Class GRBEZPLURS2BERView
    Inherits ObroFen.Data.Specialized.ModelView

    'Fields
    Protected _GRBEZPLURS2BER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Like the field above, these wrappers are assigned only in CreateColumns and stay Nothing
    ''' until it has run; the matching read-only properties below return them exactly as stored.
    ''' </summary>
    Protected _GRBEZPLURS2BER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GRBEZPLURS2BER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GRBEZPLURS2BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GRBEZPLURS2BER_VALUEDBColumn As ModelColumn(Of String, String)

    'Constructors
    Public Sub New(ByVal mt As GRBEZPLURS2BERTable)
        ' The root view is built straight from a table; every constructor passes the same view
        ' name, so views made through any of them share that name whatever their parent is.
        MyBase.New("K021_GRBEZPLURS2BER", mt)
    End Sub
    ''' <summary>
    ''' The four parent-based constructors differ only in the parent's type; CreateView on the
    ''' nested table chooses among them by the runtime type of the parent row.
    ''' </summary>
    Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
        MyBase.New("K021_GRBEZPLURS2BER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
        MyBase.New("K021_GRBEZPLURS2BER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' A row of this same view or table may serve as parent, so these views can nest under their
    ''' own rows through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As GRBEZPLURS2BERView.GRBEZPLURS2BERRowView, ByVal relation As ModelRelation)
        MyBase.New("K021_GRBEZPLURS2BER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow, ByVal relation As ModelRelation)
        MyBase.New("K021_GRBEZPLURS2BER", parentRow, relation)
    End Sub

    'Methods
    ''' <summary>
    ''' Creates the columns. 
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The base columns are added first, so the five wrappers below come after them in Columns.
        MyBase.CreateColumns()

        ' The table is looked up by the table name, not the view name; DirectCast throws
        ' InvalidCastException if the entry under that key is another table type, and then no
        ' wrapper field gets assigned.
        Dim table As GRBEZPLURS2BERView.GRBEZPLURS2BERTable = DirectCast(_tables.Value("GRBEZPLURS2BER"), GRBEZPLURS2BERView.GRBEZPLURS2BERTable)

        ' Only VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB are wrapped; PKEY,
        ' REFPKEY and IDX get no view column from this method. Each wrapper pairs a
        ' GRBEZPLURS2BER_-prefixed name with the table column and is kept in a field so the row
        ' view can reach it.
        _GRBEZPLURS2BER_VALUEColumn = New ModelColumn(Of String, String)("GRBEZPLURS2BER_VALUE", table.VALUEColumn)
        Columns.Add(_GRBEZPLURS2BER_VALUEColumn)

        _GRBEZPLURS2BER_VALUEFICColumn = New ModelColumn(Of String, String)("GRBEZPLURS2BER_VALUEFIC", table.VALUEFICColumn)
        Columns.Add(_GRBEZPLURS2BER_VALUEFICColumn)

        _GRBEZPLURS2BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GRBEZPLURS2BER_VALUEQMODE", table.VALUEQMODEColumn)
        Columns.Add(_GRBEZPLURS2BER_VALUEQMODEColumn)

        _GRBEZPLURS2BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GRBEZPLURS2BER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn)
        Columns.Add(_GRBEZPLURS2BER_VALUEINFOCONDPARAMColumn)

        _GRBEZPLURS2BER_VALUEDBColumn = New ModelColumn(Of String, String)("GRBEZPLURS2BER_VALUEDB", table.VALUEDBColumn)
        Columns.Add(_GRBEZPLURS2BER_VALUEDBColumn)

    End Sub
    ''' <summary>
    ''' Read by GRBEZPLURS2BERRowView.GRBEZPLURS2BER_VALUE on every get and set.
    ''' </summary>
    Public ReadOnly Property GRBEZPLURS2BER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _GRBEZPLURS2BER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property GRBEZPLURS2BER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _GRBEZPLURS2BER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property GRBEZPLURS2BER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _GRBEZPLURS2BER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property GRBEZPLURS2BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _GRBEZPLURS2BER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property GRBEZPLURS2BER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _GRBEZPLURS2BER_VALUEDBColumn
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

        ' Each inner row is wrapped in a row view bound to this view; the cast throws
        ' InvalidCastException for an inner row that is not a GRBEZPLURS2BERRow, so this view can
        ' only wrap rows of its own table.
        Return New GRBEZPLURS2BERView.GRBEZPLURS2BERRowView(Me, DirectCast(innerRow, GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow))

    End Function
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' Matches the type that NewRow builds.
            Return GetType(GRBEZPLURS2BERView.GRBEZPLURS2BERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Holds the stored columns; rows read and write their values through the column fields
    ''' declared below, so those fields must be set before any row is used.
    ''' </summary>
    Public Class GRBEZPLURS2BERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        'Types
        Public Class GRBEZPLURS2BERRow
            Inherits ObroFen.Data.ModelRow

            'Constructor
            '
            ' Zusammenfassung:
            '     Creates a new row and adds it to a table.
            '
            ' Parameter:
            '   table:
            '     The table to which the new row should be added.
            Public Sub New(ByVal table As GRBEZPLURS2BERTable)
                ' The row's properties reach the table by casting the inherited _container on
                ' every access, so a row whose container is another table type throws
                ' InvalidCastException when read or written.
                MyBase.new(table)

            End Sub

            'Properties
            Public Property PKEY As String
                Get
                    ' PKEY is the column flagged IsPKey in both table constructors; InitRow fills
                    ' it from RowIdentifier when a row is made through NewRow.
                    Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS2BERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS2BERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS2BERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS2BERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    ' IDX is the only non-string column, and its column default is 0 rather than
                    ' Nothing.
                    Return Me.Get(Of Integer)(DirectCast(_container, GRBEZPLURS2BERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](Of Integer)(DirectCast(_container, GRBEZPLURS2BERTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS2BERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS2BERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS2BERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS2BERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS2BERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS2BERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS2BERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS2BERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS2BERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS2BERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

        'Fields
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Declared ReadOnly, so these columns can be assigned only in the constructors, which is
        ''' why both constructors repeat the same creation block.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        'Constructors
        '
        ' Zusammenfassung:
        '     Intialisiert eine neue Instanz der PO7DataClassLibrary.BaseTypes.P6.K021.GRBEZPLURS2BERView.GRBEZPLURS2BERTable
        '     Klasse.
        Protected Sub New()
            ' This parameterless constructor is Protected and is the one Clone uses, so a clone is
            ' created without a parent table.
            MyBase.new("GRBEZPLURS2BER")
            ' Only PKEY is flagged IsPKey; every other string column defaults to Nothing and IDX
            ' defaults to 0.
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

            ' AddColumns must run after every column field is assigned, since it adds the field
            ' values as they stand; called earlier, it would add Nothing. InitClass runs last,
            ' once all eight columns are in Columns.
            AddColumns()
            InitClass()

        End Sub
        '
        ' Zusammenfassung:
        '     Initialisiert eine neue Instanz der PO7DataClassLibrary.BaseTypes.P6.K021.GRBEZPLURS2BERView.GRBEZPLURS2BERTable
        '     Klasse.
        Public Sub New(ByVal parentTable As K021View.K021Table)
            ' Same column setup as the protected constructor, but the base receives the parent
            ' K021Table; any change to the columns has to be made in both constructors.
            MyBase.new("GRBEZPLURS2BER", parentTable)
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

        'Methods
        '
        ' Zusammenfassung:
        '     Erstellt eine neue Instanz der PO7DataClassLibrary.BaseTypes.P6.K021.GRBEZPLURS2BERView.GRBEZPLURS2BERTable
        '     Klasse mit denselben Schema.
        '
        ' Rückgabewerte:
        '     Die erstellte Tabelle.
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The fresh table comes from the protected constructor and is handed to InitClone,
            ' whose result is returned as the clone.
            Return InitClone(New GRBEZPLURS2BERTable)

        End Function
        '
        ' Zusammenfassung:
        '     Erstellt die Spalten.
        Protected Sub AddColumns()
            ' The order of the calls fixes the order of Columns: PKEY, REFPKEY, IDX, then the five
            ' value columns.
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
        ''' The checks run in order, and the first match wins. A Nothing parent yields a root view
        ''' on this table, a K021RowView yields a view built by its matching constructor with
        ''' parentRelation, and a parent of any other type falls through to the base CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            If parentRow Is Nothing Then Return New GRBEZPLURS2BERView(Me)
            If TypeOf parentRow Is K021View.K021RowView Then Return New GRBEZPLURS2BERView(DirectCast(parentRow, K021View.K021RowView), parentRelation)
            If TypeOf parentRow Is K021View.K021Table.K021Row Then Return New GRBEZPLURS2BERView(DirectCast(parentRow, K021View.K021Table.K021Row), parentRelation)
            If TypeOf parentRow Is GRBEZPLURS2BERView.GRBEZPLURS2BERRowView Then Return New GRBEZPLURS2BERView(DirectCast(parentRow, GRBEZPLURS2BERView.GRBEZPLURS2BERRowView), parentRelation)
            If TypeOf parentRow Is GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow Then Return New GRBEZPLURS2BERView(DirectCast(parentRow, GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        ''' <summary>
        ''' Sets the primary key column of the new row to that row's RowIdentifier and returns the
        ''' same row, so each row made through NewRow starts with a key; in the constructors the
        ''' only column flagged IsPKey is PKEY.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result

        End Function
        '
        ' Zusammenfassung:
        '     Erstellt eine neue Zeile und fügt sie zu einer Tabelle hinzu.
        '
        ' Rückgabewerte:
        '     Neue Zeile.
        Public Overrides Function NewRow() As ModelRowBase
            ' The row is built with this table as its container and passed through InitRow before
            ' it is returned.
            Return InitRow(New GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow(Me))

        End Function

        'Properties
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' Every instance reports the kind BaseTable.
                Return enumTableKind.BaseTable
            End Get
        End Property

    End Class


    Partial Public Class GRBEZPLURS2BERRowView
        Inherits ModelRowView

        'Properties
        <DisplayName("GRBEZPLURS2BER_DESC")>
        Public Property GRBEZPLURS2BER_VALUE As String
            Get
                ' The view's wrapper column is fetched through the cast container on each access;
                ' a row view held by another view type throws InvalidCastException.
                Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS2BERView).GRBEZPLURS2BER_VALUEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS2BERView).GRBEZPLURS2BER_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Each DisplayName, which System.ComponentModel consumers such as property grids and data
        ''' binding show, differs from its property name: this one drops the GRBEZPLURS2BER_ prefix,
        ''' the first property is shown as GRBEZPLURS2BER_DESC, and the last as GRBEZPLURS2BER.
        ''' </summary>
        <DisplayName("VALUEFIC")>
        Public Property GRBEZPLURS2BER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS2BERView).GRBEZPLURS2BER_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS2BERView).GRBEZPLURS2BER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("VALUEQMODE")>
        Public Property GRBEZPLURS2BER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS2BERView).GRBEZPLURS2BER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS2BERView).GRBEZPLURS2BER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property GRBEZPLURS2BER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS2BERView).GRBEZPLURS2BER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS2BERView).GRBEZPLURS2BER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("GRBEZPLURS2BER")>
        Public Property GRBEZPLURS2BER_VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, GRBEZPLURS2BERView).GRBEZPLURS2BER_VALUEDBColumn)
            End Get
            Set(value As String)
                ' Writes go through the view's wrapper column, which CreateColumns built over the
                ' table's VALUEDBColumn.
                Me.[Set](Of String)(DirectCast(_container, GRBEZPLURS2BERView).GRBEZPLURS2BER_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
