' Combines the columns of six detail tables into one view row shape, and defines the table and row
' types that hold that data. BV_BEZDATBERTable owns PKEY, REFPKEY and IDX. When built under a K566
' table, it creates the six detail tables and links its PKEY to each one's REFPKEY. The view's
' CreateColumns looks those detail tables up by name and wraps their columns into 35 view columns,
' which BV_BEZDATBERRowView reads and writes one column at a time. BV_BEZDATBERRow instead reaches
' each detail row through get-or-create properties, so reading them can add rows, and its value
' setters keep VALUEDB and VALUE in step.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.K566

Partial Public Class BV_BEZDATBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Member's"
    ''' <summary>
    ''' Protected fields for the view's 35 columns, grouped by detail table: five each for
    ''' BEZDATBER, WOFLIDBER, T20IDBER, RATIOBER and PATTERNBER, and ten for POSBER. Each field
    ''' stays Nothing until CreateColumns assigns it. Before that, the public column properties
    ''' below return Nothing and the accessors of BV_BEZDATBERRowView would pass Nothing to Get and
    ''' Set. The row view class reads these fields directly, because it is nested inside this view.
    ''' </summary>
    Protected _BEZDATBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _BEZDATBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BEZDATBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BEZDATBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BEZDATBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _WOFLIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _WOFLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _WOFLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _WOFLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _WOFLIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _T20IDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _T20IDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _T20IDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _T20IDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _T20IDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _RATIOBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RATIOBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RATIOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RATIOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RATIOBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _POSBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _POSBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _POSBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _POSBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _POSBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The POSBER group has five more fields than the others, VALUE1 to VALUE5, matching the five
    ''' extra columns that POSBERTable declares.
    ''' </summary>
    Protected _POSBER_VALUE1Column As ModelColumn(Of String, String)
    Protected _POSBER_VALUE2Column As ModelColumn(Of String, String)
    Protected _POSBER_VALUE3Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' This is the one non-string column of the view. VALUE4 is typed Double in POSBERTable, so
    ''' this field uses Double for both type arguments, and the row view's POSBER_VALUE4 casts it to
    ''' ModelColumn(Of Double) instead of ModelColumn(Of String).
    ''' </summary>
    Protected _POSBER_VALUE4Column As ModelColumn(Of Double, Double)
    Protected _POSBER_VALUE5Column As ModelColumn(Of String, String)
    Protected _PATTERNBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _PATTERNBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PATTERNBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _PATTERNBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PATTERNBER_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

#Region " Constructors "

    ''' <summary>
    ''' Builds the view directly over a BV_BEZDATBERTable with no parent row; CreateView in that
    ''' table takes this path when its parentRow argument is Nothing. Every constructor of this view
    ''' passes the same view name, K566_BV_BEZDATBER, to the base class.
    ''' </summary>
    Public Sub New(ByVal mt As BV_BEZDATBERTable)
        MyBase.New("K566_BV_BEZDATBER", mt)
    End Sub

    ''' <summary>
    ''' Builds the view beneath a K566 row view, using the relation that links the parent to this
    ''' data. The next three constructors differ only in the parent row type they accept, and
    ''' BV_BEZDATBERTable.CreateView picks among all four by testing the runtime type of the parent
    ''' row.
    ''' </summary>
    Public Sub New(ByVal parentRow As K566View.K566RowView, ByVal relation As ModelRelation)
        MyBase.New("K566_BV_BEZDATBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes the parent as a plain K566 table row instead of a row view, together with the linking
    ''' relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As K566View.K566Table.K566Row, ByVal relation As ModelRelation)
        MyBase.New("K566_BV_BEZDATBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes the parent as a row view of this same view type, so one BV_BEZDATBER view can be
    ''' placed beneath a row of another through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_BEZDATBERRowView, ByVal relation As ModelRelation)
        MyBase.New("K566_BV_BEZDATBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes the parent as a raw BV_BEZDATBERRow of the table type nested below, with the relation
    ''' that links it.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_BEZDATBERTable.BV_BEZDATBERRow, ByVal relation As ModelRelation)
        MyBase.New("K566_BV_BEZDATBER", parentRow, relation)
    End Sub

#End Region

#Region " Table-Property's "

    ''' <summary>
    ''' Pairs a view-level name with the matching column of a detail table, then appends the
    ''' resulting ModelColumn to Columns. Each name is the detail table name, an underscore and the
    ''' column name. This is the only method in the class that assigns the protected column fields,
    ''' so it has to run before any column property or row-view accessor is used. Groups are
    ''' appended in the order BEZDATBER, WOFLIDBER, T20IDBER, RATIOBER, POSBER, PATTERNBER.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Fetches each detail table by name from the base class's _tables and casts it to its
        ' concrete type, which is what exposes typed members such as VALUEColumn. If a stored
        ' object cannot be converted to that type, CType throws InvalidCastException here, before
        ' any column is built.
        Dim S_BEZDATBER As BEZDATBERTable = CType(Me._tables.Value("BEZDATBER"), BEZDATBERTable)
        Dim S_WOFLIDBER As WOFLIDBERTable = CType(Me._tables.Value("WOFLIDBER"), WOFLIDBERTable)
        Dim S_T20IDBER As T20IDBERTable = CType(Me._tables.Value("T20IDBER"), T20IDBERTable)
        Dim S_RATIOBER As RATIOBERTable = CType(Me._tables.Value("RATIOBER"), RATIOBERTable)
        Dim S_POSBER As POSBERTable = CType(Me._tables.Value("POSBER"), POSBERTable)
        Dim S_PATTERNBER As PATTERNBERTable = CType(Me._tables.Value("PATTERNBER"), PATTERNBERTable)

        ' Example of the naming pattern: the VALUE column of BEZDATBERTable becomes the view
        ' column BEZDATBER_VALUE. The row view's BEZDATBER_VALUE property reads and writes it, and
        ' labels it with the display name BEZDATBER_DESC.
        Me._BEZDATBER_VALUEColumn = New ModelColumn(Of String, String)("BEZDATBER_VALUE", S_BEZDATBER.VALUEColumn)
        Me.Columns.Add(Me._BEZDATBER_VALUEColumn)
        Me._BEZDATBER_VALUEFICColumn = New ModelColumn(Of String, String)("BEZDATBER_VALUEFIC", S_BEZDATBER.VALUEFICColumn)
        Me.Columns.Add(Me._BEZDATBER_VALUEFICColumn)
        Me._BEZDATBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEZDATBER_VALUEQMODE", S_BEZDATBER.VALUEQMODEColumn)
        Me.Columns.Add(Me._BEZDATBER_VALUEQMODEColumn)
        Me._BEZDATBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEZDATBER_VALUEINFOCONDPARAM", S_BEZDATBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._BEZDATBER_VALUEINFOCONDPARAMColumn)
        ' The VALUEDB column of each detail table appears in the view as X_VALUEDB. In the row
        ' view it carries the bare table name as display name, for example BEZDATBER, while the
        ' VALUE column carries the _DESC label.
        Me._BEZDATBER_VALUEDBColumn = New ModelColumn(Of String, String)("BEZDATBER_VALUEDB", S_BEZDATBER.VALUEDBColumn)
        Me.Columns.Add(Me._BEZDATBER_VALUEDBColumn)

        Me._WOFLIDBER_VALUEColumn = New ModelColumn(Of String, String)("WOFLIDBER_VALUE", S_WOFLIDBER.VALUEColumn)
        Me.Columns.Add(Me._WOFLIDBER_VALUEColumn)
        Me._WOFLIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("WOFLIDBER_VALUEFIC", S_WOFLIDBER.VALUEFICColumn)
        Me.Columns.Add(Me._WOFLIDBER_VALUEFICColumn)
        Me._WOFLIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("WOFLIDBER_VALUEQMODE", S_WOFLIDBER.VALUEQMODEColumn)
        Me.Columns.Add(Me._WOFLIDBER_VALUEQMODEColumn)
        Me._WOFLIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WOFLIDBER_VALUEINFOCONDPARAM", S_WOFLIDBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._WOFLIDBER_VALUEINFOCONDPARAMColumn)
        Me._WOFLIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("WOFLIDBER_VALUEDB", S_WOFLIDBER.VALUEDBColumn)
        Me.Columns.Add(Me._WOFLIDBER_VALUEDBColumn)

        Me._T20IDBER_VALUEColumn = New ModelColumn(Of String, String)("T20IDBER_VALUE", S_T20IDBER.VALUEColumn)
        Me.Columns.Add(Me._T20IDBER_VALUEColumn)
        Me._T20IDBER_VALUEFICColumn = New ModelColumn(Of String, String)("T20IDBER_VALUEFIC", S_T20IDBER.VALUEFICColumn)
        Me.Columns.Add(Me._T20IDBER_VALUEFICColumn)
        Me._T20IDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("T20IDBER_VALUEQMODE", S_T20IDBER.VALUEQMODEColumn)
        Me.Columns.Add(Me._T20IDBER_VALUEQMODEColumn)
        Me._T20IDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("T20IDBER_VALUEINFOCONDPARAM", S_T20IDBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._T20IDBER_VALUEINFOCONDPARAMColumn)
        Me._T20IDBER_VALUEDBColumn = New ModelColumn(Of String, String)("T20IDBER_VALUEDB", S_T20IDBER.VALUEDBColumn)
        Me.Columns.Add(Me._T20IDBER_VALUEDBColumn)

        Me._RATIOBER_VALUEColumn = New ModelColumn(Of String, String)("RATIOBER_VALUE", S_RATIOBER.VALUEColumn)
        Me.Columns.Add(Me._RATIOBER_VALUEColumn)
        Me._RATIOBER_VALUEFICColumn = New ModelColumn(Of String, String)("RATIOBER_VALUEFIC", S_RATIOBER.VALUEFICColumn)
        Me.Columns.Add(Me._RATIOBER_VALUEFICColumn)
        Me._RATIOBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RATIOBER_VALUEQMODE", S_RATIOBER.VALUEQMODEColumn)
        Me.Columns.Add(Me._RATIOBER_VALUEQMODEColumn)
        Me._RATIOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RATIOBER_VALUEINFOCONDPARAM", S_RATIOBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._RATIOBER_VALUEINFOCONDPARAMColumn)
        Me._RATIOBER_VALUEDBColumn = New ModelColumn(Of String, String)("RATIOBER_VALUEDB", S_RATIOBER.VALUEDBColumn)
        Me.Columns.Add(Me._RATIOBER_VALUEDBColumn)

        ' POSBER contributes ten view columns instead of five: the shared VALUE, VALUEFIC,
        ' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB, followed by VALUE1 to VALUE5 from
        ' POSBERTable.
        Me._POSBER_VALUEColumn = New ModelColumn(Of String, String)("POSBER_VALUE", S_POSBER.VALUEColumn)
        Me.Columns.Add(Me._POSBER_VALUEColumn)
        Me._POSBER_VALUEFICColumn = New ModelColumn(Of String, String)("POSBER_VALUEFIC", S_POSBER.VALUEFICColumn)
        Me.Columns.Add(Me._POSBER_VALUEFICColumn)
        Me._POSBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("POSBER_VALUEQMODE", S_POSBER.VALUEQMODEColumn)
        Me.Columns.Add(Me._POSBER_VALUEQMODEColumn)
        Me._POSBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("POSBER_VALUEINFOCONDPARAM", S_POSBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._POSBER_VALUEINFOCONDPARAMColumn)
        Me._POSBER_VALUEDBColumn = New ModelColumn(Of String, String)("POSBER_VALUEDB", S_POSBER.VALUEDBColumn)
        Me.Columns.Add(Me._POSBER_VALUEDBColumn)
        Me._POSBER_VALUE1Column = New ModelColumn(Of String, String)("POSBER_VALUE1", S_POSBER.VALUE1Column)
        Me.Columns.Add(Me._POSBER_VALUE1Column)
        Me._POSBER_VALUE2Column = New ModelColumn(Of String, String)("POSBER_VALUE2", S_POSBER.VALUE2Column)
        Me.Columns.Add(Me._POSBER_VALUE2Column)
        Me._POSBER_VALUE3Column = New ModelColumn(Of String, String)("POSBER_VALUE3", S_POSBER.VALUE3Column)
        Me.Columns.Add(Me._POSBER_VALUE3Column)
        ' VALUE4 is the only Double column, so it is built as ModelColumn(Of Double, Double) over
        ' POSBERTable.VALUE4Column. Changing its type means changing the field, the public
        ' property and the row view accessor together with the table column.
        Me._POSBER_VALUE4Column = New ModelColumn(Of Double, Double)("POSBER_VALUE4", S_POSBER.VALUE4Column)
        Me.Columns.Add(Me._POSBER_VALUE4Column)
        Me._POSBER_VALUE5Column = New ModelColumn(Of String, String)("POSBER_VALUE5", S_POSBER.VALUE5Column)
        Me.Columns.Add(Me._POSBER_VALUE5Column)

        ' PATTERNBER is the last group appended, so its five columns end the Columns collection.
        Me._PATTERNBER_VALUEColumn = New ModelColumn(Of String, String)("PATTERNBER_VALUE", S_PATTERNBER.VALUEColumn)
        Me.Columns.Add(Me._PATTERNBER_VALUEColumn)
        Me._PATTERNBER_VALUEFICColumn = New ModelColumn(Of String, String)("PATTERNBER_VALUEFIC", S_PATTERNBER.VALUEFICColumn)
        Me.Columns.Add(Me._PATTERNBER_VALUEFICColumn)
        Me._PATTERNBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PATTERNBER_VALUEQMODE", S_PATTERNBER.VALUEQMODEColumn)
        Me.Columns.Add(Me._PATTERNBER_VALUEQMODEColumn)
        Me._PATTERNBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PATTERNBER_VALUEINFOCONDPARAM", S_PATTERNBER.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._PATTERNBER_VALUEINFOCONDPARAMColumn)
        Me._PATTERNBER_VALUEDBColumn = New ModelColumn(Of String, String)("PATTERNBER_VALUEDB", S_PATTERNBER.VALUEDBColumn)
        Me.Columns.Add(Me._PATTERNBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Read-only accessors for the column fields. Each returns its field unchanged, so it yields
    ''' Nothing until CreateColumns has run and afterwards the instance CreateColumns stored. None
    ''' of them creates a column on demand.
    ''' </summary>
    Public ReadOnly Property BEZDATBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return Me._BEZDATBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property BEZDATBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return Me._BEZDATBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property BEZDATBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return Me._BEZDATBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property BEZDATBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return Me._BEZDATBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property BEZDATBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return Me._BEZDATBER_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property WOFLIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return Me._WOFLIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property WOFLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return Me._WOFLIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property WOFLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return Me._WOFLIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property WOFLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return Me._WOFLIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property WOFLIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return Me._WOFLIDBER_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property T20IDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return Me._T20IDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property T20IDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return Me._T20IDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property T20IDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return Me._T20IDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property T20IDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return Me._T20IDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property T20IDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return Me._T20IDBER_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property RATIOBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return Me._RATIOBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property RATIOBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return Me._RATIOBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property RATIOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return Me._RATIOBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property RATIOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return Me._RATIOBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property RATIOBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return Me._RATIOBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' POSBER accessors, including the five VALUE1 to VALUE5 columns that the other groups lack.
    ''' </summary>
    Public ReadOnly Property POSBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return Me._POSBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property POSBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return Me._POSBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property POSBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return Me._POSBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property POSBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return Me._POSBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property POSBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return Me._POSBER_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property POSBER_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return Me._POSBER_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property POSBER_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return Me._POSBER_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property POSBER_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return Me._POSBER_VALUE3Column
        End Get
    End Property
    ''' <summary>
    ''' The only accessor here typed with Double arguments; callers receive a ModelColumn(Of Double,
    ''' Double).
    ''' </summary>
    Public ReadOnly Property POSBER_VALUE4Column As ModelColumn(Of Double, Double)
        Get
            Return Me._POSBER_VALUE4Column
        End Get
    End Property
    Public ReadOnly Property POSBER_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return Me._POSBER_VALUE5Column
        End Get
    End Property

    Public ReadOnly Property PATTERNBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return Me._PATTERNBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property PATTERNBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return Me._PATTERNBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property PATTERNBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return Me._PATTERNBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property PATTERNBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return Me._PATTERNBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property PATTERNBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return Me._PATTERNBER_VALUEDBColumn
        End Get
    End Property
#End Region

#Region "NewRow"

    ''' <summary>
    ''' Wraps a row of the inner table in a BV_BEZDATBERRowView bound to this view. The CType cast
    ''' requires innerRow to be a BV_BEZDATBERRow; any other ModelRowBase type makes it throw
    ''' InvalidCastException. A Nothing innerRow reaches the row view constructor as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_BEZDATBERRowView(Me, CType(innerRow, BV_BEZDATBERTable.BV_BEZDATBERRow))
    End Function

    ''' <summary>
    ''' Reports the type that NewRow above produces; keep the two in step if either changes.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(BV_BEZDATBERRowView)
        End Get
    End Property

#End Region

#Region "Child-Table's"

    ''' <summary>
    ''' Holds the parent records of this view: a key, a reference key and an index, with six detail
    ''' tables attached. Its own rows expose the detail values through get-or-create properties, not
    ''' through view columns.
    ''' </summary>
    Public Class BV_BEZDATBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column in this class created with IsPKey = True. All six relations
        ''' built in the constructor start from it, and the detail-row getters search the detail
        ''' tables by its value.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY is a plain string column; none of the lookups in this class searches on this
        ''' table's REFPKEY, only on the REFPKEY of the detail tables.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        ''' <summary>
        ''' IDX is an Integer column, so its row property uses Get(Of Integer) and Set(Of Integer)
        ''' instead of the String variants.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

        ''' <summary>
        ''' Parameterless constructor, used by Clone. It adds the three columns and calls InitClass,
        ''' but it creates no detail tables and no relations, so an instance built this way has none
        ''' of the six children.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_BEZDATBER")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Constructor used under a K566 table, where the order of steps matters. Columns must
        ''' exist before the relations read PKEY. CreateChildTables must run before CreateRelation
        ''' looks up each detail table's REFPKEY by name through Me.Column. InitClass runs last,
        ''' after both.
        ''' </summary>
        Public Sub New(ByVal parentTable As K566View.K566Table)
            MyBase.New("BV_BEZDATBER", parentTable)
            Me.AddColumns()
            Me.CreateChildTables()
            ' Links this table's PKEY to the REFPKEY of the BEZDATBER detail table, and the five
            ' following lines do the same for the other detail tables. Each relation name is
            ' BV_BEZDATBER, an underscore and the detail table name. These are the same key pairs
            ' that the get-or-create properties of BV_BEZDATBERRow search with, through an index
            ' on the detail table's REFPKEY.
            Me.CreateRelation("BV_BEZDATBER_BEZDATBER", Me.Columns.Column("PKEY"), Me.Column("BEZDATBER", "REFPKEY"), True)
            Me.CreateRelation("BV_BEZDATBER_WOFLIDBER", Me.Columns.Column("PKEY"), Me.Column("WOFLIDBER", "REFPKEY"), True)
            Me.CreateRelation("BV_BEZDATBER_T20IDBER", Me.Columns.Column("PKEY"), Me.Column("T20IDBER", "REFPKEY"), True)
            Me.CreateRelation("BV_BEZDATBER_RATIOBER", Me.Columns.Column("PKEY"), Me.Column("RATIOBER", "REFPKEY"), True)
            Me.CreateRelation("BV_BEZDATBER_POSBER", Me.Columns.Column("PKEY"), Me.Column("POSBER", "REFPKEY"), True)
            Me.CreateRelation("BV_BEZDATBER_PATTERNBER", Me.Columns.Column("PKEY"), Me.Column("PATTERNBER", "REFPKEY"), True)
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Returns a copy seeded from a fresh instance made by the parameterless constructor, which
        ''' holds only PKEY, REFPKEY and IDX and no detail tables, and hands it to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New BV_BEZDATBERTable)
        End Function

        ''' <summary>
        ''' Registers the three column fields with Columns in the order PKEY, REFPKEY, IDX. Both
        ''' constructors call it first, before anything else touches Columns.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
        End Sub

        ''' <summary>
        ''' Creates the six detail tables with this table as their parent. The instances are held
        ''' only in locals here. The constructor afterwards reaches each one by name through
        ''' Me.Column in CreateRelation, and rows reach them through GetSafeChildTableProperties.
        ''' Because this method is Overridable, a derived table can change what it creates, but the
        ''' constructor still builds relations to all six names.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim dtBEZDATBER As New BEZDATBERTable(Me)
            Dim dtWOFLIDBER As New WOFLIDBERTable(Me)
            Dim dtT20IDBER As New T20IDBERTable(Me)
            Dim dtRATIOBER As New RATIOBERTable(Me)
            Dim dtPOSBER As New POSBERTable(Me)
            Dim dtPATTERNBER As New PATTERNBERTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses the view constructor that matches the runtime type of parentRow. With no parent
        ''' row the view is built directly on this table, and parentRelation is not used. Each
        ''' TypeOf test is followed by a CType to the same type, so the conversion matches the test.
        ''' Any other row type falls through to the base class.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New BV_BEZDATBERView(Me)
            If TypeOf parentRow Is K566View.K566RowView Then Return New BV_BEZDATBERView(CType(parentRow, K566View.K566RowView), parentRelation)
            If TypeOf parentRow Is K566View.K566Table.K566Row Then Return New BV_BEZDATBERView(CType(parentRow, K566View.K566Table.K566Row), parentRelation)
            ' A parent row of this same row-view or table-row type yields a BV_BEZDATBER view
            ' whose parent is another BV_BEZDATBER row.
            If TypeOf parentRow Is BV_BEZDATBERRowView Then Return New BV_BEZDATBERView(CType(parentRow, BV_BEZDATBERRowView), parentRelation)
            If TypeOf parentRow Is BV_BEZDATBERTable.BV_BEZDATBERRow Then Return New BV_BEZDATBERView(CType(parentRow, BV_BEZDATBERTable.BV_BEZDATBERRow), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Seeds the primary key column of each row it receives with that row's RowIdentifier
        ''' before returning it. For detail rows created by the get-or-create properties of
        ''' BV_BEZDATBERRow, the PKEY setter then overwrites the key with a GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds a BV_BEZDATBERRow bound to this table and runs it through InitRow, so the caller
        ''' gets a row whose key is already set. NewRow itself does not call AddRow, so adding the
        ''' row is left to the caller, as the detail-row getters do with their own tables.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New BV_BEZDATBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_BEZDATBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports this table as the VersionView kind, whereas the six detail tables report
        ''' NormalDetailTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.VersionView
            End Get
        End Property

        ''' <summary>
        ''' Typed row of BV_BEZDATBERTable. Besides PKEY, REFPKEY and IDX, it offers three
        ''' properties per detail table: a *_Row getter that finds or creates the linked detail row,
        ''' a value property that reads and writes that row's VALUEDB, and a *_DESC property that
        ''' reads its VALUE.
        ''' </summary>
        Public Class BV_BEZDATBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_BEZDATBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Column accessors cast _container to BV_BEZDATBERTable with DirectCast, which throws
            ''' InvalidCastException if the row's container is of another type.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BEZDATBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BEZDATBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BEZDATBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BEZDATBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, BV_BEZDATBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, BV_BEZDATBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the BEZDATBER detail row that belongs to this row, creating and adding one
            ''' if none exists, so this getter can change the detail table. It looks rows up through
            ''' the index on the detail table's REFPKEY, keyed by this row's PKEY, which is the key
            ''' pair that CreateRelation links in the table constructor.
            ''' </summary>
            Public ReadOnly Property BEZDATBER_Row As BEZDATBERTable.BEZDATBERRow
                Get
                    ' Asks GetSafeChildTableProperties for the detail table by name and casts the
                    ' result to BEZDATBERTable; a result of another type makes CType throw.
                    Dim T As BEZDATBERTable = CType(Me.GetSafeChildTableProperties("BEZDATBER"), BEZDATBERTable)
                    ' Collects the detail rows whose REFPKEY matches this row's PKEY. Example:
                    ' with PKEY p1 and detail rows whose REFPKEY values are p1, p2 and p1, TR
                    ' holds the two p1 rows.
                    Dim TR As ModelRowCollection = T.IndexContainer.GetIndex(T.REFPKEYColumn).Rows(Me.PKEY)
                    Dim R As BEZDATBERTable.BEZDATBERRow = Nothing
                    ' When one or more rows match, the first one in TR is used and any further
                    ' matches are ignored; in the example above, the getter returns the first of
                    ' the two p1 rows.
                    If TR.Count <> 0 Then
                        R = CType(TR(0), BEZDATBERTable.BEZDATBERRow)
                    Else
                        ' No match: a new detail row is made through the detail table's NewRow,
                        ' which has already run InitRow on it.
                        R = CType(T.NewRow(), BEZDATBERTable.BEZDATBERRow)
                        ' Replaces the key that InitRow set. The stored key becomes a new GUID in
                        ' N format, 32 hexadecimal digits without hyphens, instead of the
                        ' RowIdentifier.
                        R.PKEY = Guid.NewGuid.ToString("N")
                        ' Points the new row back at this one through the same REFPKEY-to-PKEY
                        ' pair that the index lookup above compares against.
                        R.REFPKEY = Me.PKEY
                        ' The row is added before it is returned. As a result, merely reading
                        ' BEZDAT or BEZDAT_DESC on a row with no detail data inserts a detail row
                        ' whose only values set by this code are PKEY and REFPKEY.
                        T.AddRow(R)
                    End If
                    Return R
                End Get
            End Property

            ''' <summary>
            ''' Reads and writes VALUEDB of the BEZDATBER detail row through BEZDATBER_Row, so both
            ''' the getter and the setter may create that row first.
            ''' </summary>
            Public Property BEZDAT As String
                Get
                    Return Me.BEZDATBER_Row.VALUEDB
                End Get
                Set(value As String)
                    ' The With block evaluates BEZDATBER_Row once, so the comparison and both
                    ' assignments act on the same detail row.
                    With Me.BEZDATBER_Row
                        ' Writes only when the compare helper reports the current VALUEDB and the
                        ' new value as different; otherwise the detail row is left untouched.
                        ' Example: with VALUEDB A, assigning A writes nothing, while assigning B
                        ' writes B to both VALUEDB and VALUE.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE is overwritten with the same raw value, so after a changing
                            ' assignment BEZDAT_DESC returns that value until something writes
                            ' VALUE directly on the detail row.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the detail row, which the BEZDAT setter sets equal to VALUEDB on
            ''' every change. Any different text in VALUE has to be written through BEZDATBER_Row,
            ''' because this property is read-only.
            ''' </summary>
            Public ReadOnly Property BEZDAT_DESC As String
                Get
                    Return Me.BEZDATBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same get-or-create lookup as BEZDATBER_Row, against the WOFLIDBER detail table. The
            ''' first matching row is returned, and a new row with a GUID key is added when none
            ''' matches.
            ''' </summary>
            Public ReadOnly Property WOFLIDBER_Row As WOFLIDBERTable.WOFLIDBERRow
                Get
                    Dim T As WOFLIDBERTable = CType(Me.GetSafeChildTableProperties("WOFLIDBER"), WOFLIDBERTable)
                    Dim TR As ModelRowCollection = T.IndexContainer.GetIndex(T.REFPKEYColumn).Rows(Me.PKEY)
                    Dim R As WOFLIDBERTable.WOFLIDBERRow = Nothing
                    If TR.Count <> 0 Then
                        R = CType(TR(0), WOFLIDBERTable.WOFLIDBERRow)
                    Else
                        R = CType(T.NewRow(), WOFLIDBERTable.WOFLIDBERRow)
                        R.PKEY = Guid.NewGuid.ToString("N")
                        R.REFPKEY = Me.PKEY
                        T.AddRow(R)
                    End If
                    Return R
                End Get
            End Property

            ''' <summary>
            ''' Same rule as BEZDAT: assigning a value that differs from VALUEDB writes it to both
            ''' VALUEDB and VALUE of the WOFLIDBER detail row.
            ''' </summary>
            Public Property WOFL As String
                Get
                    Return Me.WOFLIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.WOFLIDBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property WOFL_DESC As String
                Get
                    Return Me.WOFLIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Get-or-create for the T20IDBER detail row, following the same pattern as the getters
            ''' above, including the side effect of adding a row.
            ''' </summary>
            Public ReadOnly Property T20IDBER_Row As T20IDBERTable.T20IDBERRow
                Get
                    Dim T As T20IDBERTable = CType(Me.GetSafeChildTableProperties("T20IDBER"), T20IDBERTable)
                    Dim TR As ModelRowCollection = T.IndexContainer.GetIndex(T.REFPKEYColumn).Rows(Me.PKEY)
                    Dim R As T20IDBERTable.T20IDBERRow = Nothing
                    If TR.Count <> 0 Then
                        R = CType(TR(0), T20IDBERTable.T20IDBERRow)
                    Else
                        R = CType(T.NewRow(), T20IDBERTable.T20IDBERRow)
                        R.PKEY = Guid.NewGuid.ToString("N")
                        R.REFPKEY = Me.PKEY
                        T.AddRow(R)
                    End If
                    Return R
                End Get
            End Property

            ''' <summary>
            ''' Stores into VALUEDB and VALUE of the T20IDBER row only when the value changes; the
            ''' getter also creates the detail row if it does not exist.
            ''' </summary>
            Public Property T20 As String
                Get
                    Return Me.T20IDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.T20IDBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property T20_DESC As String
                Get
                    Return Me.T20IDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Get-or-create for the RATIOBER detail row, keyed by this row's PKEY like the others.
            ''' </summary>
            Public ReadOnly Property RATIOBER_Row As RATIOBERTable.RATIOBERRow
                Get
                    Dim T As RATIOBERTable = CType(Me.GetSafeChildTableProperties("RATIOBER"), RATIOBERTable)
                    Dim TR As ModelRowCollection = T.IndexContainer.GetIndex(T.REFPKEYColumn).Rows(Me.PKEY)
                    Dim R As RATIOBERTable.RATIOBERRow = Nothing
                    If TR.Count <> 0 Then
                        R = CType(TR(0), RATIOBERTable.RATIOBERRow)
                    Else
                        R = CType(T.NewRow(), RATIOBERTable.RATIOBERRow)
                        R.PKEY = Guid.NewGuid.ToString("N")
                        R.REFPKEY = Me.PKEY
                        T.AddRow(R)
                    End If
                    Return R
                End Get
            End Property

            ''' <summary>
            ''' RATIO is typed String and stored as given; the setter does no parsing or range check
            ''' before writing VALUEDB and VALUE.
            ''' </summary>
            Public Property RATIO As String
                Get
                    Return Me.RATIOBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.RATIOBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property RATIO_DESC As String
                Get
                    Return Me.RATIOBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Get-or-create for the POSBER detail row, the one detail table with the extra VALUE1
            ''' to VALUE5 columns.
            ''' </summary>
            Public ReadOnly Property POSBER_Row As POSBERTable.POSBERRow
                Get
                    Dim T As POSBERTable = CType(Me.GetSafeChildTableProperties("POSBER"), POSBERTable)
                    Dim TR As ModelRowCollection = T.IndexContainer.GetIndex(T.REFPKEYColumn).Rows(Me.PKEY)
                    Dim R As POSBERTable.POSBERRow = Nothing
                    If TR.Count <> 0 Then
                        R = CType(TR(0), POSBERTable.POSBERRow)
                    Else
                        R = CType(T.NewRow(), POSBERTable.POSBERRow)
                        R.PKEY = Guid.NewGuid.ToString("N")
                        R.REFPKEY = Me.PKEY
                        T.AddRow(R)
                    End If
                    Return R
                End Get
            End Property

            ''' <summary>
            ''' Works like the other value properties, except that a change also clears the five
            ''' extra POSBER columns.
            ''' </summary>
            Public Property POS As String
                Get
                    Return Me.POSBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.POSBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            ' On a changed value, VALUE1, VALUE2, VALUE3 and VALUE5 are reset to
                            ' Nothing and VALUE4 to 0, so nothing in those columns carries over
                            ' from the previous value. Example: with VALUEDB X and VALUE4 2.5,
                            ' assigning Y leaves VALUEDB and VALUE at Y, VALUE4 at 0 and the
                            ' string columns at Nothing. Assigning X while VALUEDB is already X
                            ' changes nothing.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                            ' VALUE4 is a Double, which is why it is reset to 0 rather than to
                            ' Nothing.
                            .VALUE4 = 0
                            .VALUE5 = Nothing
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the POSBER row. The extra VALUE1 to VALUE5 columns have no property
            ''' on this row class; they are reached through POSBER_Row.
            ''' </summary>
            Public ReadOnly Property POS_DESC As String
                Get
                    Return Me.POSBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Get-or-create for the PATTERNBER detail row, the last of the six.
            ''' </summary>
            Public ReadOnly Property PATTERNBER_Row As PATTERNBERTable.PATTERNBERRow
                Get
                    Dim T As PATTERNBERTable = CType(Me.GetSafeChildTableProperties("PATTERNBER"), PATTERNBERTable)
                    Dim TR As ModelRowCollection = T.IndexContainer.GetIndex(T.REFPKEYColumn).Rows(Me.PKEY)
                    Dim R As PATTERNBERTable.PATTERNBERRow = Nothing
                    If TR.Count <> 0 Then
                        R = CType(TR(0), PATTERNBERTable.PATTERNBERRow)
                    Else
                        R = CType(T.NewRow(), PATTERNBERTable.PATTERNBERRow)
                        R.PKEY = Guid.NewGuid.ToString("N")
                        R.REFPKEY = Me.PKEY
                        T.AddRow(R)
                    End If
                    Return R
                End Get
            End Property

            ''' <summary>
            ''' Stores into VALUEDB and VALUE of the PATTERNBER row, with the same
            ''' compare-before-write rule as BEZDAT.
            ''' </summary>
            Public Property PATTERN As String
                Get
                    Return Me.PATTERNBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.PATTERNBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reading this creates the PATTERNBER detail row if it is missing, through
            ''' PATTERNBER_Row.
            ''' </summary>
            Public ReadOnly Property PATTERN_DESC As String
                Get
                    Return Me.PATTERNBER_Row.VALUE
                End Get
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Detail table BEZDATBER, created by BV_BEZDATBERTable.CreateChildTables with that table as
    ''' its parent. Each row carries its own PKEY, the parent's PKEY in REFPKEY, an IDX and five
    ''' string value columns.
    ''' </summary>
    Public Class BEZDATBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The column fields are ReadOnly instances created with the table object. These same
        ''' objects are what AddColumns registers, what the row properties read and write, and what
        ''' the view's CreateColumns wraps.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        ''' <summary>
        ''' VALUE is what the parent row's BEZDAT_DESC returns and what the view labels
        ''' BEZDATBER_DESC; VALUEDB is what BEZDAT returns and what the view labels BEZDATBER.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Parameterless constructor, reached through Clone; it builds the columns but passes no
        ''' parent to the base class.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BEZDATBER")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Constructor used by CreateChildTables. The name BEZDATBER passed here must match the
        ''' name used in the parent's CreateRelation call and in the row's
        ''' GetSafeChildTableProperties lookup.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_BEZDATBERTable)
            MyBase.New("BEZDATBER", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Clones through a fresh parentless instance handed to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New BEZDATBERTable)
        End Function

        ''' <summary>
        ''' Registers all eight columns in declaration order. The view's CreateColumns reaches five
        ''' of them, VALUE through VALUEDB, by field and not by position.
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
        ''' Sets the primary key column to the row's RowIdentifier. Rows created by the parent's
        ''' BEZDATBER_Row getter then receive a GUID key through the PKEY setter instead.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a typed BEZDATBERRow and applies InitRow; the row is not added to the table
        ''' here.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New BEZDATBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BEZDATBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reported as NormalDetailTable, like the other five detail tables.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.NormalDetailTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties read and write the table's columns through Get(Of T) and
        ''' Set(Of T), casting _container to BEZDATBERTable with DirectCast.
        ''' </summary>
        Public Class BEZDATBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BEZDATBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BEZDATBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BEZDATBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BEZDATBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BEZDATBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, BEZDATBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, BEZDATBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BEZDATBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BEZDATBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BEZDATBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BEZDATBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BEZDATBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BEZDATBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BEZDATBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BEZDATBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent row's BEZDAT setter writes this column together with VALUE. Assigning
            ''' VALUEDB directly here skips that comparison and leaves VALUE as it was.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BEZDATBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BEZDATBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Detail table WOFLIDBER, with the same layout and behaviour as BEZDATBERTable: key, parent
    ''' reference, IDX and five string value columns.
    ''' </summary>
    Public Class WOFLIDBERTable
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
            MyBase.New("WOFLIDBER")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The name WOFLIDBER given to the base constructor must match the one the parent uses in
        ''' CreateRelation and in WOFLIDBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_BEZDATBERTable)
            MyBase.New("WOFLIDBER", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New WOFLIDBERTable)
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
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New WOFLIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(WOFLIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.NormalDetailTable
            End Get
        End Property

        ''' <summary>
        ''' Typed WOFLIDBER row; the parent row's WOFL and WOFL_DESC read its VALUEDB and VALUE.
        ''' </summary>
        Public Class WOFLIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As WOFLIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, WOFLIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, WOFLIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, WOFLIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, WOFLIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, WOFLIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, WOFLIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, WOFLIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, WOFLIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, WOFLIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, WOFLIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, WOFLIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, WOFLIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, WOFLIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, WOFLIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Assigning here bypasses the compare-and-copy step of the parent's WOFL setter, so
            ''' VALUE is not updated alongside it.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, WOFLIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, WOFLIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Detail table T20IDBER, with the same eight-column layout as the BEZDATBER detail table.
    ''' </summary>
    Public Class T20IDBERTable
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
            MyBase.New("T20IDBER")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The name T20IDBER must match the parent's CreateRelation call and the T20IDBER_Row
        ''' lookup.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_BEZDATBERTable)
            MyBase.New("T20IDBER", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New T20IDBERTable)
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
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New T20IDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(T20IDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.NormalDetailTable
            End Get
        End Property

        ''' <summary>
        ''' Typed T20IDBER row; T20 and T20_DESC on the parent row read its VALUEDB and VALUE.
        ''' </summary>
        Public Class T20IDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As T20IDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, T20IDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, T20IDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, T20IDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, T20IDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, T20IDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, T20IDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, T20IDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, T20IDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, T20IDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, T20IDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, T20IDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, T20IDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, T20IDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, T20IDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, T20IDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, T20IDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Detail table RATIOBER; as in the other detail tables, all its value columns, including
    ''' VALUEDB, are strings.
    ''' </summary>
    Public Class RATIOBERTable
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
            MyBase.New("RATIOBER")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The name RATIOBER must match the parent's CreateRelation call and the RATIOBER_Row
        ''' lookup.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_BEZDATBERTable)
            MyBase.New("RATIOBER", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New RATIOBERTable)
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
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New RATIOBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RATIOBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.NormalDetailTable
            End Get
        End Property

        ''' <summary>
        ''' Typed RATIOBER row; RATIO and RATIO_DESC on the parent row map to its VALUEDB and VALUE.
        ''' </summary>
        Public Class RATIOBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As RATIOBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RATIOBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, RATIOBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RATIOBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, RATIOBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, RATIOBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, RATIOBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RATIOBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, RATIOBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RATIOBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, RATIOBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RATIOBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, RATIOBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RATIOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, RATIOBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, RATIOBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, RATIOBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Detail table POSBER: the standard eight columns plus VALUE1 to VALUE5, which the parent
    ''' row's POS setter clears whenever the stored value changes.
    ''' </summary>
    Public Class POSBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
        ''' <summary>
        ''' VALUE1, VALUE2, VALUE3 and VALUE5 are strings and VALUE4 is a Double; the view columns
        ''' use these same types one to one.
        ''' </summary>
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
        Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")
        Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")
        Public ReadOnly VALUE4Column As New ModelColumn(Of Double)("VALUE4")
        Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5")

        Protected Sub New()
            MyBase.New("POSBER")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The name POSBER must match the parent's CreateRelation call and the POSBER_Row lookup.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_BEZDATBERTable)
            MyBase.New("POSBER", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New POSBERTable)
        End Function

        ''' <summary>
        ''' Registers the standard columns, then the five extra ones, tagging four of the extras in
        ''' ExtendedProperties under the key ColFunction. Each tag is set right after its column is
        ''' added.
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
            Me.Columns.Add(Me.VALUE1Column)
            ' ColFunction tags are attached only to POSBER columns. The tag names QMODE and
            ' INFOCONDPARAM also appear as suffixes of the VALUEQMODE and VALUEINFOCONDPARAM
            ' columns.
            Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Me.Columns.Add(Me.VALUE2Column)
            Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
            Me.Columns.Add(Me.VALUE3Column)
            Me.VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
            ' VALUE4 is added without a ColFunction tag, the only one of the five extra columns
            ' left untagged.
            Me.Columns.Add(Me.VALUE4Column)
            Me.Columns.Add(Me.VALUE5Column)
            ' VALUE5 receives the TOOLTIP tag, the last of the four tagged columns.
            Me.VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
        End Sub

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New POSBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(POSBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.NormalDetailTable
            End Get
        End Property

        ''' <summary>
        ''' Typed POSBER row with accessors for all thirteen columns; VALUE4 uses Get(Of Double) and
        ''' Set(Of Double).
        ''' </summary>
        Public Class POSBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As POSBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, POSBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, POSBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, POSBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, POSBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, POSBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, POSBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, POSBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, POSBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, POSBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, POSBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, POSBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, POSBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, POSBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, POSBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, POSBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, POSBERTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent row's POS setter resets VALUE1 to VALUE5 whenever POS changes, to Nothing
            ''' or to 0 for VALUE4. Values written here therefore last only until the next changing
            ''' POS assignment.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, POSBERTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, POSBERTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, POSBERTable).VALUE2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, POSBERTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3 As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, POSBERTable).VALUE3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, POSBERTable).VALUE3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Double-typed; the parent's POS setter resets it to 0 on a change.
            ''' </summary>
            Public Property VALUE4 As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, POSBERTable).VALUE4Column)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, POSBERTable).VALUE4Column, value)
                End Set
            End Property

            Public Property VALUE5 As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, POSBERTable).VALUE5Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, POSBERTable).VALUE5Column, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Detail table PATTERNBER with the standard layout; it is the last of the six children that
    ''' BV_BEZDATBERTable creates and relates.
    ''' </summary>
    Public Class PATTERNBERTable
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
            MyBase.New("PATTERNBER")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The name PATTERNBER must match the parent's CreateRelation call and the PATTERNBER_Row
        ''' lookup.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_BEZDATBERTable)
            MyBase.New("PATTERNBER", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New PATTERNBERTable)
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
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New PATTERNBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(PATTERNBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.NormalDetailTable
            End Get
        End Property

        ''' <summary>
        ''' Typed PATTERNBER row; PATTERN and PATTERN_DESC on the parent row map to its VALUEDB and
        ''' VALUE.
        ''' </summary>
        Public Class PATTERNBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As PATTERNBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, PATTERNBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, PATTERNBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, PATTERNBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, PATTERNBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, PATTERNBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, PATTERNBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, PATTERNBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, PATTERNBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, PATTERNBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, PATTERNBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, PATTERNBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, PATTERNBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, PATTERNBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, PATTERNBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, PATTERNBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, PATTERNBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

#End Region

    Partial Public Class BV_BEZDATBERRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Row view produced by the view's NewRow. Each property reads or writes one view column
        ''' through Get(Of T) and Set(Of T), taking the column from the protected field of the
        ''' owning BV_BEZDATBERView and casting it to the single-argument ModelColumn type. Display
        ''' names end in _DESC for VALUE columns and are the bare table name for VALUEDB columns,
        ''' matching the X_DESC and X properties of BV_BEZDATBERRow.
        ''' </summary>
        <DisplayName("BEZDATBER_DESC")> Public Property BEZDATBER_VALUE As String
            Get
                ' _container is cast to BV_BEZDATBERView with CType, so the row view must belong
                ' to such a view; reading before CreateColumns has run passes Nothing to Get.
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._BEZDATBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' A single Set on the view column: unlike the table row's BEZDAT property, nothing
                ' is compared first and VALUEDB is not touched.
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._BEZDATBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("BEZDATBER_VALUEFIC")> Public Property BEZDATBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._BEZDATBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._BEZDATBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("BEZDATBER_VALUEQMODE")> Public Property BEZDATBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._BEZDATBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._BEZDATBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("BEZDATBER_VALUEINFOCONDPARAM")> Public Property BEZDATBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._BEZDATBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._BEZDATBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled with the bare name BEZDATBER. Setting it is one Set on the VALUEDB view column
        ''' and does not also update BEZDATBER_VALUE, as the BEZDAT property of the table row would.
        ''' </summary>
        <DisplayName("BEZDATBER")> Public Property BEZDATBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._BEZDATBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._BEZDATBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The WOFLIDBER properties follow the BEZDATBER pattern: a _DESC label on VALUE and the
        ''' bare table name on VALUEDB.
        ''' </summary>
        <DisplayName("WOFLIDBER_DESC")> Public Property WOFLIDBER_VALUE As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._WOFLIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._WOFLIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WOFLIDBER_VALUEFIC")> Public Property WOFLIDBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._WOFLIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._WOFLIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WOFLIDBER_VALUEQMODE")> Public Property WOFLIDBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._WOFLIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._WOFLIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WOFLIDBER_VALUEINFOCONDPARAM")> Public Property WOFLIDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._WOFLIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._WOFLIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("WOFLIDBER")> Public Property WOFLIDBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._WOFLIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._WOFLIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The T20IDBER properties follow the same pattern, reading the fields that CreateColumns
        ''' filled from T20IDBERTable.
        ''' </summary>
        <DisplayName("T20IDBER_DESC")> Public Property T20IDBER_VALUE As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._T20IDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._T20IDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("T20IDBER_VALUEFIC")> Public Property T20IDBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._T20IDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._T20IDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("T20IDBER_VALUEQMODE")> Public Property T20IDBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._T20IDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._T20IDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("T20IDBER_VALUEINFOCONDPARAM")> Public Property T20IDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._T20IDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._T20IDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("T20IDBER")> Public Property T20IDBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._T20IDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._T20IDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The RATIOBER properties are plain string accessors; no conversion is applied to the
        ''' stored text.
        ''' </summary>
        <DisplayName("RATIOBER_DESC")> Public Property RATIOBER_VALUE As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._RATIOBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._RATIOBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RATIOBER_VALUEFIC")> Public Property RATIOBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._RATIOBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._RATIOBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RATIOBER_VALUEQMODE")> Public Property RATIOBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._RATIOBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._RATIOBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RATIOBER_VALUEINFOCONDPARAM")> Public Property RATIOBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._RATIOBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._RATIOBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("RATIOBER")> Public Property RATIOBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._RATIOBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._RATIOBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' POSBER group: the first five properties match the other groups, and five more expose
        ''' VALUE1 to VALUE5.
        ''' </summary>
        <DisplayName("POSBER_DESC")> Public Property POSBER_VALUE As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("POSBER_VALUEFIC")> Public Property POSBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("POSBER_VALUEQMODE")> Public Property POSBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("POSBER_VALUEINFOCONDPARAM")> Public Property POSBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Setting POSBER_VALUEDB here is one Set on that column alone, so VALUE1 to VALUE5 keep
        ''' their values, whereas assigning POS on BV_BEZDATBERRow clears them.
        ''' </summary>
        <DisplayName("POSBER")> Public Property POSBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The extra POSBER columns use their own names as display names instead of a _DESC or
        ''' bare-table label.
        ''' </summary>
        <DisplayName("POSBER_VALUE1")> Public Property POSBER_VALUE1 As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("POSBER_VALUE2")> Public Property POSBER_VALUE2 As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("POSBER_VALUE3")> Public Property POSBER_VALUE3 As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The only Double property of the row view: it casts the view column to ModelColumn(Of
        ''' Double) and uses Get(Of Double) and Set(Of Double).
        ''' </summary>
        <DisplayName("POSBER_VALUE4")> Public Property POSBER_VALUE4 As Double
            Get
                Return Me.Get(Of Double)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUE4Column, ModelColumn(Of Double)))
            End Get
            Set(value As Double)
                Me.Set(Of Double)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUE4Column, ModelColumn(Of Double)), value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE5 carries the TOOLTIP ColFunction tag on its POSBER source column; here it is a
        ''' plain string property.
        ''' </summary>
        <DisplayName("POSBER_VALUE5")> Public Property POSBER_VALUE5 As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUE5Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._POSBER_VALUE5Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The PATTERNBER group comes last in the row view, as it does in CreateColumns.
        ''' </summary>
        <DisplayName("PATTERNBER_DESC")> Public Property PATTERNBER_VALUE As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._PATTERNBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._PATTERNBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PATTERNBER_VALUEFIC")> Public Property PATTERNBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._PATTERNBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._PATTERNBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PATTERNBER_VALUEQMODE")> Public Property PATTERNBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._PATTERNBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._PATTERNBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PATTERNBER_VALUEINFOCONDPARAM")> Public Property PATTERNBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._PATTERNBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._PATTERNBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' PATTERNBER's VALUEDB, shown under the bare display name PATTERNBER and written by a
        ''' single Set.
        ''' </summary>
        <DisplayName("PATTERNBER")> Public Property PATTERNBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._PATTERNBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(CType(Me._container, BV_BEZDATBERView)._PATTERNBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

End Class

End Namespace
