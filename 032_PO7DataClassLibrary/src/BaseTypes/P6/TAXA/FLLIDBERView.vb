' Defines a typed in-memory table of string records and a view over it that exposes part of the
' table's columns under prefixed names. FLLIDBERTable owns thirteen columns: a primary key, a
' parent key, an integer IDX, and two groups of five string columns (ID… and VALUE…). Its rows are
' FLLIDBERRow objects, and each new row gets its key from its RowIdentifier. FLLIDBERView is built
' either over the table alone or over a parent row plus a relation, and the table's CreateView
' picks the constructor from the parent row's runtime type. The view wraps the ten ID/VALUE table
' columns and hands out FLLIDBERRowView objects that read and write through those wrapped columns.
Namespace BaseTypes.P6.TAXA
''' <summary>
''' Every constructor passes the same view name, "TAXA_FLLIDBER", to the base class, so views built
''' from a table and views built from a parent row share one name and differ only in how they are
''' rooted.
''' </summary>
Public Class FLLIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each field is Nothing until CreateColumns runs and assigns it; the matching public
    ''' properties return whatever the field holds at that moment.
    ''' </summary>
    Protected _FLLIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FLLIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FLLIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FLLIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FLLIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FLLIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FLLIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FLLIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FLLIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FLLIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Root constructor: the view covers the given table with no parent filter. The table's
    ''' CreateView uses it when no parent row is supplied.
    ''' </summary>
    Public Sub New(ByVal mt As FLLIDBERView.FLLIDBERTable)
        MyBase.New("TAXA_FLLIDBER", mt)
    End Sub

    ''' <summary>
    ''' A parent row from a TAXA view together with a relation roots this view under that row. The
    ''' base class is given both and applies the relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("TAXA_FLLIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous constructor, but it takes a raw TAXA table row instead of its view
    ''' wrapper.
    ''' </summary>
    Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("TAXA_FLLIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Roots the view under another FLLIDBER row view, so FLLIDBER rows can act as parents of
    ''' FLLIDBER rows through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As FLLIDBERView.FLLIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("TAXA_FLLIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw-row counterpart of the previous constructor, taking an FLLIDBERRow as the parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As FLLIDBERView.FLLIDBERTable.FLLIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("TAXA_FLLIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the ten view columns and registers them with the base Columns collection in a fixed
    ''' order. The order runs ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB, then the same five suffixes
    ''' for VALUE. PKEY, REFPKEY and IDX get no view column, so rows of this view cannot reach them
    ''' through view properties.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The table is looked up under the key "FLLIDBER". DirectCast throws InvalidCastException
        ' if that entry holds a different table type.
        Dim d As FLLIDBERView.FLLIDBERTable = DirectCast(_tables.Value("FLLIDBER"), FLLIDBERView.FLLIDBERTable)
        ' Each view column carries the "FLLIDBER_" prefix and is tied to the matching table
        ' column. For example, FLLIDBER_VALUEDB is built over d.VALUEDBColumn, so the view name
        ' and the table name differ only by that prefix.
        _FLLIDBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FLLIDBER_ID", d.IDColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FLLIDBER_IDColumn)
        _FLLIDBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FLLIDBER_IDFIC", d.IDFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FLLIDBER_IDFICColumn)
        _FLLIDBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FLLIDBER_IDQMODE", d.IDQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FLLIDBER_IDQMODEColumn)
        _FLLIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FLLIDBER_IDINFOCONDPARAM", d.IDINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FLLIDBER_IDINFOCONDPARAMColumn)
        _FLLIDBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FLLIDBER_IDDB", d.IDDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FLLIDBER_IDDBColumn)
        _FLLIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FLLIDBER_VALUE", d.VALUEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FLLIDBER_VALUEColumn)
        _FLLIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FLLIDBER_VALUEFIC", d.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FLLIDBER_VALUEFICColumn)
        _FLLIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FLLIDBER_VALUEQMODE", d.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FLLIDBER_VALUEQMODEColumn)
        _FLLIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FLLIDBER_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FLLIDBER_VALUEINFOCONDPARAMColumn)
        _FLLIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FLLIDBER_VALUEDB", d.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FLLIDBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Exposes the wrapped column that FLLIDBERRowView.FLLIDBER_ID casts its container to reach.
    ''' The nine properties that follow work the same way for the other columns.
    ''' </summary>
    Public ReadOnly Property FLLIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FLLIDBER_IDColumn
        End Get
    End Property
    Public ReadOnly Property FLLIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FLLIDBER_IDFICColumn
        End Get
    End Property
    Public ReadOnly Property FLLIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FLLIDBER_IDQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FLLIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FLLIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FLLIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FLLIDBER_IDDBColumn
        End Get
    End Property
    Public ReadOnly Property FLLIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FLLIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FLLIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FLLIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FLLIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FLLIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FLLIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FLLIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FLLIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FLLIDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps a row from the underlying table in a FLLIDBERRowView bound to this view. innerRow must
    ''' be an FLLIDBERRow, or the DirectCast throws.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New FLLIDBERView.FLLIDBERRowView(Me, DirectCast(innerRow, FLLIDBERView.FLLIDBERTable.FLLIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type that NewRow produces, so consumers of RowType and the rows actually
    ''' created agree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(FLLIDBERView.FLLIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Typed table holding the raw FLLIDBER records. The view above reads only its ID and VALUE
    ''' columns.
    ''' </summary>
    Public Class FLLIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
#Region "Columns"
        ''' <summary>
        ''' Only PKEY is marked as the primary key. InitRow fills the table's primary key column on
        ''' every new row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only non-string column, so its row property returns Integer rather than
        ''' String.
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
#End Region ' columns

#Region "methods"
        ''' <summary>
        ''' The parameterless constructor is protected and used by Clone. Columns are added before
        ''' InitClass runs, so InitClass sees all thirteen columns.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FLLIDBER")
            Me.AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the table as a child of a TAXA table. Column setup follows the same order as the
        ''' parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As TAXAView.TAXATable)
            MyBase.New("FLLIDBER", parentTable)
            Me.AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone starts as a fresh, parentless FLLIDBERTable that already has all thirteen
        ''' columns. The base InitClone then copies whatever it copies onto it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New FLLIDBERTable())
        End Function

        ''' <summary>
        ''' Registers the column objects held in the ReadOnly fields. Those same instances are what
        ''' the row properties and the view's column wrappers look up, so adding a column means
        ''' declaring a field, adding it here, and adding a row property.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(IDColumn)
            Me.Columns.Add(IDFICColumn)
            Me.Columns.Add(IDQMODEColumn)
            Me.Columns.Add(IDINFOCONDPARAMColumn)
            Me.Columns.Add(IDDBColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Chooses the view constructor from the parent row's runtime type, testing four known
        ''' types in turn. Any other type falls through to the base implementation. Example: a TAXA
        ''' row view passed with relation R yields New FLLIDBERView(rowView, R).
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row, the relation argument is ignored and the view is rooted on this
            ' table alone.
            If parentRow Is Nothing Then
                Return New FLLIDBERView(Me)
            End If
            ' Each TypeOf test is paired with a DirectCast to the same type, so the cast inside a
            ' branch cannot fail.
            If TypeOf parentRow Is TAXAView.TAXARowView Then
                Return New FLLIDBERView(DirectCast(parentRow, TAXAView.TAXARowView), parentRelation)
            End If
            If TypeOf parentRow Is TAXAView.TAXATable.TAXARow Then
                Return New FLLIDBERView(DirectCast(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
            End If
            ' A FLLIDBER row view or raw row as parent gives the self-referencing form of the
            ' view.
            If TypeOf parentRow Is FLLIDBERView.FLLIDBERRowView Then
                Return New FLLIDBERView(DirectCast(parentRow, FLLIDBERView.FLLIDBERRowView), parentRelation)
            End If
            If TypeOf parentRow Is FLLIDBERView.FLLIDBERTable.FLLIDBERRow Then
                Return New FLLIDBERView(DirectCast(parentRow, FLLIDBERView.FLLIDBERTable.FLLIDBERRow), parentRelation)
            End If
            ' Reached only when parentRow is non-null and matches none of the four types above.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Runs on every row that NewRow creates, before the row is returned to the caller.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The row's RowIdentifier becomes its primary key value, so a new row has a key even
            ' if the caller never sets PKEY.
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates the typed row and passes it through InitRow, so the returned row already has its
        ''' primary key set.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New FLLIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FLLIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as a data table for code that branches on PatConstants.enumTableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.data
            End Get
        End Property
#End Region ' methods

        ''' <summary>
        ''' Typed row whose properties read and write through the owning table's column fields.
        ''' </summary>
        Public Class FLLIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As FLLIDBERView.FLLIDBERTable)
                MyBase.New(table)
            End Sub

#Region "Properties"
            ''' <summary>
            ''' Every getter and setter casts the row's container to FLLIDBERTable on each call, so
            ''' a row held by any other container type throws InvalidCastException.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is accessed as Integer through Get(Of Integer) and Set(Of Integer), matching its
            ''' ModelColumn(Of Integer) declaration.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(MyBase._container, FLLIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(MyBase._container, FLLIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID As String
                Get
                    Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERTable).IDDBColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
#End Region ' Properties

        End Class
    End Class
    Partial Public Class FLLIDBERRowView
        Inherits ObroFen.Data.ModelRowView
#Region "Properties (*View)"
        ''' <summary>
        ''' Row wrapper handed out by FLLIDBERView.NewRow. Each property casts the container to
        ''' FLLIDBERView and goes through the view's wrapped column rather than the table column.
        ''' DisplayName sets the caption shown for each property; most captions drop the "FLLIDBER_"
        ''' prefix.
        ''' </summary>
        <System.ComponentModel.DisplayName("ID")>
        Public Property FLLIDBER_ID As String
            Get
                Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_IDColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_IDColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("IDFIC")>
        Public Property FLLIDBER_IDFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_IDFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_IDFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("IDQMODE")>
        Public Property FLLIDBER_IDQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_IDQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_IDQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
        Public Property FLLIDBER_IDINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("IDDB")>
        Public Property FLLIDBER_IDDB As String
            Get
                Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_IDDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_IDDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This property's caption is "FLLIDBER_DESC", not its own column name, so a bound grid
        ''' shows that header for the VALUE column.
        ''' </summary>
        <System.ComponentModel.DisplayName("FLLIDBER_DESC")>
        Public Property FLLIDBER_VALUE As String
            Get
                Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_VALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property FLLIDBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property FLLIDBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property FLLIDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEDB is captioned simply "FLLIDBER". Any code that matches columns by display name
        ''' must use that text rather than the property name.
        ''' </summary>
        <System.ComponentModel.DisplayName("FLLIDBER")>
        Public Property FLLIDBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(MyBase._container, FLLIDBERView).FLLIDBER_VALUEDBColumn, value)
            End Set
        End Property
#End Region ' properties (*View)
    End Class

End Class
End Namespace
