' Defines a typed table, its typed row, a view over that table and the view's row wrapper, all for
' the data set named FREIDEFBER. FREIDEFBERTable holds thirteen columns and creates rows whose
' primary key is filled from the row identifier. Its CreateView picks a FREIDEFBERView constructor
' by the runtime type of the parent row. The view rebuilds ten of the table's string columns under
' "FREIDEFBER_"-prefixed names in CreateColumns, and NewRow wraps each table row in a
' FREIDEFBERRowView. Both row classes read and write through column objects held by their
' container, so each container must be the matching table or view type.
Imports PO7DataClassLibrary.BaseTypes.P6.K067.K067View
Imports ObroFen.Data
Imports PatConstants

Namespace BaseTypes.P6.K067

Partial Public Class FREIDEFBERView
    Inherits Specialized.ModelView

    ''' <summary>
    ''' View-side columns, each a ModelColumn(Of String, String) wrapping one string column of
    ''' FREIDEFBERTable. CreateColumns assigns them and the public ...Column properties return them.
    ''' FREIDEFBERRowView reaches its data only through these, so its properties depend on
    ''' CreateColumns having run on the owning view.
    ''' </summary>
    Protected _FREIDEFBER_IDColumn As Generic.ModelColumn(Of String, String)
    Protected _FREIDEFBER_IDFICColumn As Generic.ModelColumn(Of String, String)
    Protected _FREIDEFBER_IDQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _FREIDEFBER_IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _FREIDEFBER_IDDBColumn As Generic.ModelColumn(Of String, String)
    Protected _FREIDEFBER_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _FREIDEFBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _FREIDEFBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _FREIDEFBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _FREIDEFBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Every constructor passes the fixed view name "K067_FREIDEFBER" to the base. This overload
    ''' binds the view to a whole table; the other four bind it to the rows of one parent through a
    ''' relation.
    ''' </summary>
    Public Sub New(mt As FREIDEFBERTable)
        MyBase.New("K067_FREIDEFBER", mt)
    End Sub
    ''' <summary>
    ''' The four parent overloads accept a K067 row view, a K067 row, a FREIDEFBER row view or a
    ''' FREIDEFBER row. FREIDEFBERTable.CreateView chooses among them by the parent's runtime type,
    ''' so a new parent type needs both a constructor here and a branch there.
    ''' </summary>
    Public Sub New(parentRow As K067RowView, relation As ModelRelation)
        MyBase.New("K067_FREIDEFBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As K067Table.K067Row, relation As ModelRelation)
        MyBase.New("K067_FREIDEFBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As FREIDEFBERRowView, relation As ModelRelation)
        MyBase.New("K067_FREIDEFBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As FREIDEFBERTable.FREIDEFBERRow, relation As ModelRelation)
        MyBase.New("K067_FREIDEFBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches the backing table from the base's _tables under the key "FREIDEFBER" and casts it
    ''' with DirectCast, which throws InvalidCastException if that entry is some other table type.
    ''' Each view column takes the table column's name with "FREIDEFBER_" in front, e.g. IDQMODE
    ''' becomes FREIDEFBER_IDQMODE. The columns are added to Columns in the same order as the fields
    ''' are declared. PKEY, REFPKEY and IDX get no view column, so they cannot be reached through
    ''' this view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim t As FREIDEFBERTable = DirectCast(_tables("FREIDEFBER"), FREIDEFBERTable)

        _FREIDEFBER_IDColumn = New Generic.ModelColumn(Of String, String)("FREIDEFBER_ID", t.IDColumn)
        Columns.Add(_FREIDEFBER_IDColumn)

        _FREIDEFBER_IDFICColumn = New Generic.ModelColumn(Of String, String)("FREIDEFBER_IDFIC", t.IDFICColumn)
        Columns.Add(_FREIDEFBER_IDFICColumn)

        _FREIDEFBER_IDQMODEColumn = New Generic.ModelColumn(Of String, String)("FREIDEFBER_IDQMODE", t.IDQMODEColumn)
        Columns.Add(_FREIDEFBER_IDQMODEColumn)

        _FREIDEFBER_IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("FREIDEFBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn)
        Columns.Add(_FREIDEFBER_IDINFOCONDPARAMColumn)

        _FREIDEFBER_IDDBColumn = New Generic.ModelColumn(Of String, String)("FREIDEFBER_IDDB", t.IDDBColumn)
        Columns.Add(_FREIDEFBER_IDDBColumn)


        ' The VALUE group mirrors the ID group one for one: VALUE, VALUEFIC, VALUEQMODE,
        ' VALUEINFOCONDPARAM and VALUEDB, each wrapping the table column of the same name.
        _FREIDEFBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("FREIDEFBER_VALUE", t.VALUEColumn)
        Columns.Add(_FREIDEFBER_VALUEColumn)

        _FREIDEFBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("FREIDEFBER_VALUEFIC", t.VALUEFICColumn)
        Columns.Add(_FREIDEFBER_VALUEFICColumn)

        _FREIDEFBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("FREIDEFBER_VALUEQMODE", t.VALUEQMODEColumn)
        Columns.Add(_FREIDEFBER_VALUEQMODEColumn)

        _FREIDEFBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("FREIDEFBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
        Columns.Add(_FREIDEFBER_VALUEINFOCONDPARAMColumn)

        _FREIDEFBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("FREIDEFBER_VALUEDB", t.VALUEDBColumn)
        Columns.Add(_FREIDEFBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' These read-only accessors hand out the fields filled by CreateColumns. FREIDEFBERRowView
    ''' goes through them to find each column, so renaming one means renaming its use in the row
    ''' view too.
    ''' </summary>
    Public ReadOnly Property FREIDEFBER_IDColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FREIDEFBER_IDColumn
        End Get
    End Property
    Public ReadOnly Property FREIDEFBER_IDFICColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FREIDEFBER_IDFICColumn
        End Get
    End Property
    Public ReadOnly Property FREIDEFBER_IDQMODEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FREIDEFBER_IDQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FREIDEFBER_IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FREIDEFBER_IDINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FREIDEFBER_IDDBColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FREIDEFBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property FREIDEFBER_VALUEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FREIDEFBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FREIDEFBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FREIDEFBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FREIDEFBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FREIDEFBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property FREIDEFBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FREIDEFBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FREIDEFBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _FREIDEFBER_VALUEDBColumn
        End Get
    End Property


    ''' <summary>
    ''' Receives a row of the backing table. DirectCast requires it to be a
    ''' FREIDEFBERTable.FREIDEFBERRow and throws otherwise. The wrapper gets this view as its first
    ''' argument, and its typed properties cast their _container to FREIDEFBERView.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New FREIDEFBERRowView(Me, DirectCast(innerRow, FREIDEFBERTable.FREIDEFBERRow))
    End Function

    ''' <summary>
    ''' Reports the same wrapper type that NewRow builds, so the two members must change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(FREIDEFBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Stores the rows. PKEY is flagged as the primary key, IDX is the only Integer column, and the
    ''' other eleven columns hold strings.
    ''' </summary>
    Public Class FREIDEFBERTable
        Inherits Specialized.ModelTable

        ''' <summary>
        ''' The column objects are created once per table instance as ReadOnly fields. AddColumns
        ''' registers them in this declaration order, and the row properties find them through these
        ''' fields rather than by name lookup.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True},
                        REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY"),
                        IDXColumn As New Generic.ModelColumn(Of Integer)("IDX"),
                        IDColumn As New Generic.ModelColumn(Of String)("ID"),
                        IDFICColumn As New Generic.ModelColumn(Of String)("IDFIC"),
                        IDQMODEColumn As New Generic.ModelColumn(Of String)("IDQMODE"),
                        IDINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("IDINFOCONDPARAM"),
                        IDDBColumn As New Generic.ModelColumn(Of String)("IDDB"),
                        VALUEColumn As New Generic.ModelColumn(Of String)("VALUE"),
                        VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC"),
                        VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE"),
                        VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM"),
                        VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Protected and parameterless, so Clone can build an empty table without a parent. Both
        ''' constructors run AddColumns before InitClass, so the full column set is already
        ''' registered when InitClass runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FREIDEFBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Ties the table to a K067Table parent. It uses the name "FREIDEFBER", the same string
        ''' that FREIDEFBERView.CreateColumns uses as its _tables key.
        ''' </summary>
        Public Sub New(parentTable As K067Table)
            MyBase.New("FREIDEFBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Starts the clone from a fresh table that has its own column objects and no parent.
        ''' InitClone then fills it from this instance.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New FREIDEFBERTable())
        End Function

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
        ''' With no parent row, the view covers the whole table. Otherwise the first TypeOf test
        ''' that matches picks the constructor, and a parent of any other type falls through to the
        ''' base implementation. parentRelation is passed on unchanged and is ignored when parentRow
        ''' is Nothing.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New FREIDEFBERView(Me)

            ElseIf TypeOf parentRow Is K067RowView Then
                Return New FREIDEFBERView(CType(parentRow, K067RowView), parentRelation)

            ElseIf TypeOf parentRow Is K067Table.K067Row Then
                Return New FREIDEFBERView(CType(parentRow, K067Table.K067Row), parentRelation)

            ElseIf TypeOf parentRow Is FREIDEFBERRowView Then
                Return New FREIDEFBERView(CType(parentRow, FREIDEFBERRowView), parentRelation)

            ElseIf TypeOf parentRow Is FREIDEFBERTable.FREIDEFBERRow Then
                Return New FREIDEFBERView(CType(parentRow, FREIDEFBERTable.FREIDEFBERRow), parentRelation)

            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Copies each new row's RowIdentifier into the table's PrimaryKeyColumn, so a row returned
        ''' by NewRow already has its key without caller input. The row object itself is returned,
        ''' not a copy.
        ''' </summary>
        Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds the typed row with this table as its owner and routes it through InitRow before
        ''' handing it out.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FREIDEFBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(FREIDEFBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Always reports enumTableKind.clsBaseTypes for this table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.clsBaseTypes
            End Get
        End Property


        ''' <summary>
        ''' Each property casts _container to FREIDEFBERTable and reads or writes through that
        ''' table's column field. A row whose container is any other table type therefore throws
        ''' InvalidCastException on first access.
        ''' </summary>
        Public Class FREIDEFBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As FREIDEFBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' Unless it has been set since, this returns the RowIdentifier value that
                    ' InitRow stored when NewRow created the row.
                    Return [Get](DirectCast(_container, FREIDEFBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FREIDEFBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, FREIDEFBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FREIDEFBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only property backed by an Integer column; every other property on this
            ''' row is a String.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, FREIDEFBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, FREIDEFBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, FREIDEFBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FREIDEFBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, FREIDEFBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FREIDEFBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, FREIDEFBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FREIDEFBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, FREIDEFBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FREIDEFBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, FREIDEFBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FREIDEFBERTable).IDDBColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' In VB the setter's parameter name value is the same identifier as the property name
            ''' VALUE. Inside Set, value refers to the parameter, so the incoming string is what
            ''' gets stored.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, FREIDEFBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FREIDEFBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, FREIDEFBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FREIDEFBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, FREIDEFBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FREIDEFBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, FREIDEFBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FREIDEFBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, FREIDEFBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FREIDEFBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Public Partial Class FREIDEFBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' Each view-row property casts _container to FREIDEFBERView and uses that view's column
        ''' property, which maps onto the table column of the matching name. The DisplayName
        ''' attribute sets the caption that System.ComponentModel consumers, such as property grids
        ''' and data binding, show. Most captions are the table column name without the FREIDEFBER_
        ''' prefix.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("ID")> Public Property FREIDEFBER_ID As String
            Get
                Return [Get](DirectCast(_container, FREIDEFBERView).FREIDEFBER_IDColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, FREIDEFBERView).FREIDEFBER_IDColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("IDFIC")> Public Property FREIDEFBER_IDFIC As String
            Get
                Return [Get](DirectCast(_container, FREIDEFBERView).FREIDEFBER_IDFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, FREIDEFBERView).FREIDEFBER_IDFICColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("IDQMODE")> Public Property FREIDEFBER_IDQMODE As String
            Get
                Return [Get](DirectCast(_container, FREIDEFBERView).FREIDEFBER_IDQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, FREIDEFBERView).FREIDEFBER_IDQMODEColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("IDINFOCONDPARAM")> Public Property FREIDEFBER_IDINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, FREIDEFBERView).FREIDEFBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, FREIDEFBERView).FREIDEFBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("IDDB")> Public Property FREIDEFBER_IDDB As String
            Get
                Return [Get](DirectCast(_container, FREIDEFBERView).FREIDEFBER_IDDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, FREIDEFBERView).FREIDEFBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This property is captioned FREIDEFBER_DESC instead of VALUE, so bound displays show that
        ''' label. It still reads and writes the table's VALUE column through
        ''' FREIDEFBER_VALUEColumn.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("FREIDEFBER_DESC")> Public Property FREIDEFBER_VALUE As String
            Get
                Return [Get](DirectCast(_container, FREIDEFBERView).FREIDEFBER_VALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, FREIDEFBERView).FREIDEFBER_VALUEColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("VALUEFIC")> Public Property FREIDEFBER_VALUEFIC As String
            Get
                Return [Get](DirectCast(_container, FREIDEFBERView).FREIDEFBER_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, FREIDEFBERView).FREIDEFBER_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Captioned VALUEQMODE, matching its table column name. It goes through
        ''' FREIDEFBER_VALUEQMODEColumn, which CreateColumns built over the table's VALUEQMODE
        ''' column.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("VALUEQMODE")> Public Property FREIDEFBER_VALUEQMODE As String
            Get
                Return [Get](DirectCast(_container, FREIDEFBERView).FREIDEFBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, FREIDEFBERView).FREIDEFBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> Public Property FREIDEFBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, FREIDEFBERView).FREIDEFBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, FREIDEFBERView).FREIDEFBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Captioned FREIDEFBER rather than VALUEDB, so displays label it with the data set's name.
        ''' It reads and writes the table's VALUEDB column through FREIDEFBER_VALUEDBColumn.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("FREIDEFBER")> Public Property FREIDEFBER_VALUEDB As String
            Get
                Return [Get](DirectCast(_container, FREIDEFBERView).FREIDEFBER_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, FREIDEFBERView).FREIDEFBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class
End Class

End Namespace
