' Defines a typed model for the MUFUIDBER child table under ADRS, plus a view that exposes ten of
' its string columns under view-level names. MUFUIDBERTable registers thirteen typed columns and
' creates MUFUIDBERRow instances whose primary key is seeded from the row identifier. It also
' picks which MUFUIDBERView constructor to call from the runtime type of a parent row.
' MUFUIDBERView builds its own ModelColumn(Of String, String) wrappers over the table's columns in
' CreateColumns, and its NewRow wraps each table row in a MUFUIDBERRowView. Row and row-view
' properties reach their columns by casting _container, so a row only works inside the table or
' view type it was made for.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.ADRS
    Partial Public Class MUFUIDBERView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Table side of the model: it holds the column definitions as ReadOnly fields and is the
        ''' container every MUFUIDBERRow casts _container to. Its name "MUFUIDBER" is also the key
        ''' CreateColumns uses to fetch it from _tables, so the two strings have to stay equal.
        ''' </summary>
        Public Class MUFUIDBERTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Parameterless constructor kept protected; Clone uses it to get a blank table with no
            ''' parent table, which InitClone then fills. VB runs the column field initializers
            ''' right after MyBase.New returns, so AddColumns already sees every column field set,
            ''' and InitClass runs only after all columns are registered.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MUFUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The only column flagged IsPKey, and the one InitRow fills with each new row's
            ''' RowIdentifier. The second constructor argument is the default value, which is
            ''' Nothing for every string column in this table.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)

            ''' <summary>
            ''' The only non-string column; its default is 0 rather than Nothing, so a freshly
            ''' created row reads IDX as 0.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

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
            ''' Public constructor used when the table hangs off an ADRS table; it does the same
            ''' column setup as the protected one, with the parent table passed on to the base.
            ''' </summary>
            Public Sub New(parentTable As ADRSView.ADRSTable)
                MyBase.New("MUFUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a copy built on a fresh parent-less table from the protected constructor;
            ''' which state InitClone carries over from this instance is decided by the base class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MUFUIDBERTable())
            End Function

            ''' <summary>
            ''' Registration order fixes each column's position in Columns: PKEY first, REFPKEY
            ''' second, IDX third, and so on down to VALUEDB as the thirteenth. A column field left
            ''' out of this list still exists on the class but is not added to Columns by this code.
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
            ''' Chooses the view constructor from the parent row's runtime type. Every typed branch
            ''' passes the relation through unchanged, while the Nothing branch ignores it.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                ' No parent row gives a view over this whole table rather than one scoped to a
                ' parent.
                If parentRow Is Nothing Then
                    Return New MUFUIDBERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New MUFUIDBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New MUFUIDBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is MUFUIDBERRowView Then
                    Return New MUFUIDBERView(CType(parentRow, MUFUIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is MUFUIDBERTable.MUFUIDBERRow Then
                    Return New MUFUIDBERView(CType(parentRow, MUFUIDBERTable.MUFUIDBERRow), parentRelation)
                End If
                ' Any other parent type, such as a row from an unrelated table, falls through to
                ' the base class's CreateView.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Seeds the primary key column with the row's RowIdentifier, so a new row has a key
            ''' before any caller sets PKEY; whatever was already in that column is overwritten.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row created here passes through InitRow, so its key column already holds its
            ''' RowIdentifier when it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MUFUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports MUFUIDBERRow, the same type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MUFUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks the table as a child table, in line with the constructor that takes an ADRS
            ''' parent table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties each read or write one column through the base
            ''' [Get]/[Set], by casting _container to MUFUIDBERTable. Using such a row with a
            ''' container of another table type makes the cast throw InvalidCastException.
            ''' </summary>
            Public Class MUFUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As MUFUIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The same column InitRow fills with RowIdentifier; setting it replaces that
                ''' seeded key.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, MUFUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MUFUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, MUFUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MUFUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer column that reads 0 on a new row because of IDXColumn's default.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, MUFUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, MUFUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ID and VALUE each come with FIC, QMODE, INFOCONDPARAM and DB companions; the
                ''' view exposes all ten of these columns under MUFUIDBER_ names.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return [Get](Of String)(CType(_container, MUFUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MUFUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, MUFUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MUFUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, MUFUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MUFUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, MUFUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MUFUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(CType(_container, MUFUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MUFUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, MUFUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MUFUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, MUFUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MUFUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, MUFUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MUFUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, MUFUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MUFUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last column in the table's order; it maps to MUFUIDBER_VALUEDB in the view.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, MUFUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MUFUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class MUFUIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Row-view properties go through the view's wrapper columns, not the table's, by
            ''' casting _container to MUFUIDBERView. The DisplayName attribute gives the label that
            ''' component-model consumers show, which here is the bare table column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>
            Public Property MUFUIDBER_ID As String
                Get
                    Return [Get](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_IDColumn)
                End Get
                Set(value As String)
                    [Set](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDFIC")>
            Public Property MUFUIDBER_IDFIC As String
                Get
                    Return [Get](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_IDFICColumn)
                End Get
                Set(value As String)
                    [Set](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDQMODE")>
            Public Property MUFUIDBER_IDQMODE As String
                Get
                    Return [Get](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
            Public Property MUFUIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDDB")>
            Public Property MUFUIDBER_IDDB As String
                Get
                    Return [Get](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_IDDBColumn)
                End Get
                Set(value As String)
                    [Set](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled "MUFUIDBER_DESC" rather than with the column name, while the property still
            ''' reads and writes MUFUIDBER_VALUEColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("MUFUIDBER_DESC")>
            Public Property MUFUIDBER_VALUE As String
                Get
                    Return [Get](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property MUFUIDBER_VALUEFIC As String
                Get
                    Return [Get](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property MUFUIDBER_VALUEQMODE As String
                Get
                    Return [Get](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property MUFUIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled "MUFUIDBER" while bound to MUFUIDBER_VALUEDBColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("MUFUIDBER")>
            Public Property MUFUIDBER_VALUEDB As String
                Get
                    Return [Get](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of System.String)(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' The wrapper columns are assigned only in CreateColumns; until that runs, the Column
        ''' properties below return Nothing. The view has no wrappers for PKEY, REFPKEY or IDX, so
        ''' those values are reachable only through the table row.
        ''' </summary>
        Protected _MUFUIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' All five constructors pass the same view name "ADRS_MUFUIDBER" and differ only in what
        ''' the view is anchored to: the whole table here, or a parent row plus relation in the
        ''' others.
        ''' </summary>
        Public Sub New(mt As MUFUIDBERTable)
            MyBase.New("ADRS_MUFUIDBER", mt)
        End Sub

        ''' <summary>
        ''' Called by CreateView when the parent is an ADRS row view.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_MUFUIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Called by CreateView when the parent is a raw ADRS row.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_MUFUIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Called by CreateView when the parent is another MUFUIDBER row view.
        ''' </summary>
        Public Sub New(parentRow As MUFUIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_MUFUIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Called by CreateView when the parent is a raw MUFUIDBER row.
        ''' </summary>
        Public Sub New(parentRow As MUFUIDBERTable.MUFUIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_MUFUIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds one wrapper per exposed table column, each named MUFUIDBER_ plus the table column
        ''' name. They are added to the view's Columns in the table's AddColumns order, skipping its
        ''' first three columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Fetches the table by its name "MUFUIDBER" from _tables. An entry of another type
            ' makes CType throw InvalidCastException, and a Nothing entry makes the next line
            ' throw NullReferenceException.
            Dim t As MUFUIDBERTable = CType(_tables.Value("MUFUIDBER"), MUFUIDBERTable)
            ' The field is set before Columns.Add, so the public accessor and the Columns entry
            ' refer to the same wrapper object.
            _MUFUIDBER_IDColumn = New ModelColumn(Of String, String)("MUFUIDBER_ID", t.IDColumn)
            Columns.Add(_MUFUIDBER_IDColumn)
            _MUFUIDBER_IDFICColumn = New ModelColumn(Of String, String)("MUFUIDBER_IDFIC", t.IDFICColumn)
            Columns.Add(_MUFUIDBER_IDFICColumn)
            _MUFUIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("MUFUIDBER_IDQMODE", t.IDQMODEColumn)
            Columns.Add(_MUFUIDBER_IDQMODEColumn)
            _MUFUIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MUFUIDBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn)
            Columns.Add(_MUFUIDBER_IDINFOCONDPARAMColumn)
            _MUFUIDBER_IDDBColumn = New ModelColumn(Of String, String)("MUFUIDBER_IDDB", t.IDDBColumn)
            Columns.Add(_MUFUIDBER_IDDBColumn)
            _MUFUIDBER_VALUEColumn = New ModelColumn(Of String, String)("MUFUIDBER_VALUE", t.VALUEColumn)
            Columns.Add(_MUFUIDBER_VALUEColumn)
            _MUFUIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("MUFUIDBER_VALUEFIC", t.VALUEFICColumn)
            Columns.Add(_MUFUIDBER_VALUEFICColumn)
            _MUFUIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("MUFUIDBER_VALUEQMODE", t.VALUEQMODEColumn)
            Columns.Add(_MUFUIDBER_VALUEQMODEColumn)
            _MUFUIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MUFUIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
            Columns.Add(_MUFUIDBER_VALUEINFOCONDPARAMColumn)
            _MUFUIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("MUFUIDBER_VALUEDB", t.VALUEDBColumn)
            Columns.Add(_MUFUIDBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Read-only accessors used by MUFUIDBERRowView's properties; each returns the instance
        ''' created in CreateColumns.
        ''' </summary>
        Public ReadOnly Property MUFUIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property MUFUIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property MUFUIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property MUFUIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property MUFUIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property MUFUIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property MUFUIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property MUFUIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property MUFUIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property MUFUIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner table row in a MUFUIDBERRowView tied to this view. An innerRow that is
        ''' not a MUFUIDBERRow makes CType throw InvalidCastException, while Nothing passes through
        ''' as Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New MUFUIDBERRowView(Me, CType(innerRow, MUFUIDBERTable.MUFUIDBERRow))
        End Function

        ''' <summary>
        ''' Reports MUFUIDBERRowView, the type this view's NewRow produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(MUFUIDBERRowView)
            End Get
        End Property
    End Class
End Namespace
