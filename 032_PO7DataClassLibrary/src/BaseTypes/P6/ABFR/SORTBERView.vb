' Exposes the SORTBER child records of an ABFR record as a typed model view named ABFR_SORTBER,
' backed by a typed inner table. SORTBERTable holds thirteen columns: a primary key, a parent
' reference, an integer index and ten string fields. It creates SORTBERRow objects whose
' properties read and write those columns. SORTBERView wraps the ten string columns in view
' columns prefixed SORTBER_ and turns each inner row into a SORTBERRowView, whose properties go
' through the view's columns. The table picks which view constructor to use from the run-time type
' of the parent row, and each row made by the table's NewRow has its primary key set from its row
' identifier before it is returned.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.ABFR
''' <summary>
''' Every constructor passes the same view name, ABFR_SORTBER, to the base class, so views differ
''' only in where their rows come from: a whole SORTBERTable, or a parent row reached through a
''' relation.
''' </summary>
Public Class SORTBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These view columns are assigned only in CreateColumns, so until it runs they are Nothing,
    ''' and so are the matching read-only properties further down. Each one pairs a view-level name
    ''' with one column of SORTBERTable.
    ''' </summary>
    Protected _SORTBER_IDColumn As ModelColumn(Of String, String)
    Protected _SORTBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _SORTBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _SORTBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SORTBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _SORTBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _SORTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SORTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SORTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SORTBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Root view over a whole table; SORTBERTable.CreateView uses this overload when it is given no
    ''' parent row.
    ''' </summary>
    Public Sub New(mt As SORTBERTable)
        MyBase.New("ABFR_SORTBER", mt)
    End Sub
    ''' <summary>
    ''' The four parent-row overloads differ only in the declared type of the parent row and all
    ''' forward to the same base constructor, which lets CreateView pass each row type it recognises
    ''' after a DirectCast.
    ''' </summary>
    Public Sub New(parentRow As ABFRView.ABFRRowView, relation As ModelRelation)
        MyBase.New("ABFR_SORTBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As ABFRView.ABFRTable.ABFRRow, relation As ModelRelation)
        MyBase.New("ABFR_SORTBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As SORTBERRowView, relation As ModelRelation)
        MyBase.New("ABFR_SORTBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As SORTBERTable.SORTBERRow, relation As ModelRelation)
        MyBase.New("ABFR_SORTBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Looks up the inner table under the key SORTBER, the same name SORTBERTable passes to its
    ''' base constructor, and builds one view column per string data column. PKEY, REFPKEY and IDX
    ''' are not wrapped, so they cannot be reached through this view. For example, the view column
    ''' SORTBER_VALUE is bound to the table column VALUE. Columns are added in the same order they
    ''' have in the table, from ID to VALUEDB.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim t As SORTBERTable = _tables("SORTBER")

        _SORTBER_IDColumn =
            New ModelColumn(Of String, String)("SORTBER_ID",
                                       t.IDColumn)
        Columns.Add(_SORTBER_IDColumn)

        _SORTBER_IDFICColumn =
            New ModelColumn(Of String, String)("SORTBER_IDFIC",
                                       t.IDFICColumn)
        Columns.Add(_SORTBER_IDFICColumn)

        _SORTBER_IDQMODEColumn =
            New ModelColumn(Of String, String)("SORTBER_IDQMODE",
                                       t.IDQMODEColumn)
        Columns.Add(_SORTBER_IDQMODEColumn)

        _SORTBER_IDINFOCONDPARAMColumn =
            New ModelColumn(Of String, String)("SORTBER_IDINFOCONDPARAM",
                                       t.IDINFOCONDPARAMColumn)
        Columns.Add(_SORTBER_IDINFOCONDPARAMColumn)

        _SORTBER_IDDBColumn =
            New ModelColumn(Of String, String)("SORTBER_IDDB",
                                       t.IDDBColumn)
        Columns.Add(_SORTBER_IDDBColumn)

        _SORTBER_VALUEColumn =
            New ModelColumn(Of String, String)("SORTBER_VALUE",
                                       t.VALUEColumn)
        Columns.Add(_SORTBER_VALUEColumn)

        _SORTBER_VALUEFICColumn =
            New ModelColumn(Of String, String)("SORTBER_VALUEFIC",
                                       t.VALUEFICColumn)
        Columns.Add(_SORTBER_VALUEFICColumn)

        _SORTBER_VALUEQMODEColumn =
            New ModelColumn(Of String, String)("SORTBER_VALUEQMODE",
                                       t.VALUEQMODEColumn)
        Columns.Add(_SORTBER_VALUEQMODEColumn)

        _SORTBER_VALUEINFOCONDPARAMColumn =
            New ModelColumn(Of String, String)("SORTBER_VALUEINFOCONDPARAM",
                                       t.VALUEINFOCONDPARAMColumn)
        Columns.Add(_SORTBER_VALUEINFOCONDPARAMColumn)

        _SORTBER_VALUEDBColumn =
            New ModelColumn(Of String, String)("SORTBER_VALUEDB",
                                       t.VALUEDBColumn)
        Columns.Add(_SORTBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' SORTBERRowView uses these read-only accessors to find the column to read or write, so each
    ''' returns Nothing if it is read before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property SORTBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _SORTBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property SORTBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _SORTBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property SORTBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _SORTBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property SORTBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _SORTBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property SORTBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _SORTBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property SORTBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _SORTBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property SORTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _SORTBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property SORTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _SORTBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property SORTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _SORTBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property SORTBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _SORTBER_VALUEDBColumn
        End Get
    End Property


    ''' <summary>
    ''' Wraps an inner table row in the typed row view for this view. DirectCast throws
    ''' InvalidCastException when the inner row is not a SORTBERRow, so this view can only wrap rows
    ''' that come from a SORTBERTable.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New SORTBERRowView(Me, DirectCast(innerRow, SORTBERTable.SORTBERRow))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow builds, so the two must be changed together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(SORTBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Typed inner table named SORTBER that stores the data behind the view. Its column fields are
    ''' created for each table instance and registered with the table by AddColumns.
    ''' </summary>
    Public Class SORTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column flagged as primary key. REFPKEY and IDX are stored in the table
        ''' but are not exposed through SORTBERView.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the one Integer column; every other column holds strings.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
        Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Clone uses this parameterless constructor, which gives a table without a parent table.
        ''' Columns are registered before InitClass, so InitClass runs against the full column set.
        ''' </summary>
        Protected Sub New()
            MyBase.New("SORTBER")
            Me.AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Used for a table nested under an ABFR table. The column setup and the call order are the
        ''' same as in the parameterless constructor.
        ''' </summary>
        Public Sub New(parentTable As ABFRView.ABFRTable)
            MyBase.New("SORTBER",
                       parentTable)
            Me.AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the copy through the protected constructor, so the copy gets its own column
        ''' objects and no parent table. The fresh instance is then handed to InitClone, and
        ''' InitClone's result is returned.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New SORTBERTable)
        End Function

        ''' <summary>
        ''' Registers the thirteen column fields in a fixed order with PKEY first. Both constructors
        ''' call this before InitClass.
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
        ''' Chooses a view constructor by the run-time type of the parent row. Nothing gives a view
        ''' over the whole table. An ABFR row view, an ABFR table row, a SORTBER row view or a
        ''' SORTBER table row gives a view bound to that row through parentRelation. The checks run
        ''' in order, the first match wins, and any other row type goes to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New SORTBERView(Me)
            End If
            If TypeOf parentRow Is ABFRView.ABFRRowView Then
                Return New SORTBERView(DirectCast(parentRow, ABFRView.ABFRRowView), parentRelation)
            End If
            If TypeOf parentRow Is ABFRView.ABFRTable.ABFRRow Then
                Return New SORTBERView(DirectCast(parentRow, ABFRView.ABFRTable.ABFRRow), parentRelation)
            End If
            If TypeOf parentRow Is SORTBERRowView Then
                Return New SORTBERView(DirectCast(parentRow, SORTBERRowView), parentRelation)
            End If
            If TypeOf parentRow Is SORTBERTable.SORTBERRow Then
                Return New SORTBERView(DirectCast(parentRow, SORTBERTable.SORTBERRow), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Writes the row's RowIdentifier into PrimaryKeyColumn and returns the same row object, so
        ''' a caller can create and initialise a row in a single expression, as NewRow does.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            'make sure Pkey is not empty
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' A row created through this method goes through InitRow, so it already has a key when the
        ''' caller receives it. A row built directly with New SORTBERRow skips that step.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New SORTBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(SORTBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Always reports Inner, whichever constructor built the table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Inner
            End Get
        End Property

        ''' <summary>
        ''' Typed row of SORTBERTable. Each property casts _container to SORTBERTable to find its
        ''' column, so any property access throws InvalidCastException when the row's container is a
        ''' different table type.
        ''' </summary>
        Public Class SORTBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As SORTBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' When the row comes from SORTBERTable.NewRow, InitRow has already filled PKEY;
            ''' setting it afterwards replaces that value.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return MyBase.Get(DirectCast(_container, SORTBERTable).PKEYColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SORTBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return MyBase.Get(DirectCast(_container, SORTBERTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SORTBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX reads and writes through the Integer column; all the other properties here use
            ''' String columns.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, SORTBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, SORTBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return MyBase.Get(DirectCast(_container, SORTBERTable).IDColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SORTBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return MyBase.Get(DirectCast(_container, SORTBERTable).IDFICColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SORTBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return MyBase.Get(DirectCast(_container, SORTBERTable).IDQMODEColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SORTBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(DirectCast(_container, SORTBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SORTBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return MyBase.Get(DirectCast(_container, SORTBERTable).IDDBColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SORTBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return MyBase.Get(DirectCast(_container, SORTBERTable).VALUEColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SORTBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return MyBase.Get(DirectCast(_container, SORTBERTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SORTBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return MyBase.Get(DirectCast(_container, SORTBERTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SORTBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(DirectCast(_container, SORTBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SORTBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return MyBase.Get(DirectCast(_container, SORTBERTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SORTBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class ' SORTBERRow

    End Class 'SORTBERTable 
    Partial Public Class SORTBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' Row view properties read and write through the columns of the owning SORTBERView rather
        ''' than through the table's columns, casting _container to SORTBERView on every access.
        ''' DisplayName sets the label shown by data-binding and property-grid tools, and for most
        ''' properties the label is the bare table column name.
        ''' </summary>
        <System.ComponentModel.DisplayName("ID")>
        Public Property SORTBER_ID() As String
            Get
                Return [Get](Of String)(DirectCast(_container, SORTBERView).SORTBER_IDColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, SORTBERView).SORTBER_IDColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("IDFIC")>
        Public Property SORTBER_IDFIC() As String
            Get
                Return [Get](Of String)(DirectCast(_container, SORTBERView).SORTBER_IDFICColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, SORTBERView).SORTBER_IDFICColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("IDQMODE")>
        Public Property SORTBER_IDQMODE() As String
            Get
                Return [Get](Of String)(DirectCast(_container, SORTBERView).SORTBER_IDQMODEColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, SORTBERView).SORTBER_IDQMODEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
        Public Property SORTBER_IDINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(DirectCast(_container, SORTBERView).SORTBER_IDINFOCONDPARAMColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, SORTBERView).SORTBER_IDINFOCONDPARAMColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("IDDB")>
        Public Property SORTBER_IDDB() As String
            Get
                Return [Get](Of String)(DirectCast(_container, SORTBERView).SORTBER_IDDBColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, SORTBERView).SORTBER_IDDBColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' The label for this property is SORTBER_DESC, not the table column name VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("SORTBER_DESC")>
        Public Property SORTBER_VALUE() As String
            Get
                Return [Get](Of String)(DirectCast(_container, SORTBERView).SORTBER_VALUEColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, SORTBERView).SORTBER_VALUEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property SORTBER_VALUEFIC() As String
            Get
                Return [Get](Of String)(DirectCast(_container, SORTBERView).SORTBER_VALUEFICColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, SORTBERView).SORTBER_VALUEFICColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property SORTBER_VALUEQMODE() As String
            Get
                Return [Get](Of String)(DirectCast(_container, SORTBERView).SORTBER_VALUEQMODEColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, SORTBERView).SORTBER_VALUEQMODEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property SORTBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(DirectCast(_container, SORTBERView).SORTBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, SORTBERView).SORTBER_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' The label for this property is SORTBER, not the table column name VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("SORTBER")>
        Public Property SORTBER_VALUEDB() As String
            Get
                Return [Get](Of String)(DirectCast(_container, SORTBERView).SORTBER_VALUEDBColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, SORTBERView).SORTBER_VALUEDBColumn, Value)
            End Set
        End Property

    End Class
End Class 'SORTBERView
End Namespace
