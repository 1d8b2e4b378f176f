' Defines a view over the "K015ST01" table, along with that table, its raw row type and a row view
' that exposes three of the table's columns. A K015ST01Table is built with a K015Table as its
' parent and registers nine columns. Its CreateView picks the K015ST01View constructor that
' matches the runtime type of the parent row. The view's CreateColumns looks up that table under
' the key "K015ST01" and wraps three of its columns in view columns. The view's NewRow wraps each
' raw K015ST01Row in a K015ST01RowView, whose properties read and write through those view
' columns.
Namespace BaseTypes.P6.K015
''' <comment>
''' Dies SOLLTE eine generierte Klasse sein. Falls durch einen Fehler doch nicht generiert - wie folgt kennzeichnen:
''' <GENERATED>J</GENERATED>
''' </comment>
Partial Public Class K015ST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "class information, constructor"
#Region "more constructors, clone"
    ''' <summary>
    ''' Builds a top-level view over a table with no parent row. Every constructor passes the same
    ''' name "K015_K015ST01", so the view carries that name whichever way it was built.
    ''' </summary>
    Public Sub New(ByVal mt As K015ST01View.K015ST01Table)
        MyBase.New("K015_K015ST01", mt)
    End Sub
    ''' <summary>
    ''' Builds a view scoped to a parent row through a relation. The four parent-row overloads match
    ''' the four typed branches of K015ST01Table.CreateView one for one.
    ''' </summary>
    Public Sub New(ByVal parentRow As K015View.K015RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("K015_K015ST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As K015View.K015Table.K015Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("K015_K015ST01", parentRow, relation)
    End Sub
    ''' <summary>
    ''' These two overloads take a K015ST01 row or row view as parent, so a K015ST01 view can hang
    ''' below another row of the same table.
    ''' </summary>
    Public Sub New(ByVal parentRow As K015ST01View.K015ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("K015_K015ST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As K015ST01View.K015ST01Table.K015ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("K015_K015ST01", parentRow, relation)
    End Sub
#End Region

#End Region
#Region "columns"

    ''' <summary>
    ''' These fields stay Nothing until CreateColumns assigns them. The accessor properties, and
    ''' through them every K015ST01RowView property, depend on that having run.
    ''' </summary>
    Protected _K015ST01_MBARFNCOPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K015ST01_ISENABLEDColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _K015ST01_VISIBILITYColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

#End Region
#Region "CreateColumns (overrides ModelView)"

    ''' <summary>
    ''' The DirectCast throws InvalidCastException if the entry under "K015ST01" is not a
    ''' K015ST01Table. Only three of the table's nine columns are wrapped here, so PKEY, IDX,
    ''' REFPKEY, REFPKEYMAIN and the two USERDAT columns cannot be reached through this view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        Dim dataTable As K015ST01View.K015ST01Table
        dataTable = DirectCast(_tables("K015ST01"), K015ST01View.K015ST01Table)

        ' Each view column name prefixes the table column name with "K015ST01_", matching the row
        ' view property names. Unlike the two Integer columns below, this String column passes no
        ' further constructor arguments.
        _K015ST01_MBARFNCOPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K015ST01_MBARFNCOPKEY", dataTable.MBARFNCOPKEYColumn)
        ' The Add order sets the view's column order: MBARFNCOPKEY, then ISENABLED, then
        ' VISIBILITY.
        Me.Columns.Add(_K015ST01_MBARFNCOPKEYColumn)
        _K015ST01_ISENABLEDColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K015ST01_ISENABLED", dataTable.ISENABLEDColumn, Nothing, 0)
        Me.Columns.Add(_K015ST01_ISENABLEDColumn)
        _K015ST01_VISIBILITYColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K015ST01_VISIBILITY", dataTable.VISIBILITYColumn, Nothing, 0)
        Me.Columns.Add(_K015ST01_VISIBILITYColumn)

    End Sub

#End Region
#Region "accessor properties for columns"

    ''' <summary>
    ''' These getters return the fields set in CreateColumns, and they return Nothing if read before
    ''' it has run.
    ''' </summary>
    Public ReadOnly Property K015ST01_MBARFNCOPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._K015ST01_MBARFNCOPKEYColumn
        End Get
    End Property
    Public ReadOnly Property K015ST01_ISENABLEDColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return Me._K015ST01_ISENABLEDColumn
        End Get
    End Property
    Public ReadOnly Property K015ST01_VISIBILITYColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return Me._K015ST01_VISIBILITYColumn
        End Get
    End Property

#End Region

#Region "NewRow (overrides ModelView)"
    ''' <summary>
    ''' The cast assumes the inner row is a K015ST01Row, which is the type K015ST01Table.NewRow
    ''' creates; any other row type makes DirectCast throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New K015ST01View.K015ST01RowView(Me, DirectCast(innerRow, K015ST01View.K015ST01Table.K015ST01Row))
    End Function
#End Region
#Region "RowType (overrides ModelView)"
    ''' <summary>
    ''' This reports the row view type, while K015ST01Table.RowType reports the raw row type. Each
    ''' must stay consistent with the matching NewRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(K015ST01View.K015ST01RowView)
        End Get
    End Property
#End Region

#Region "class K015ST01Table"
    Partial Public Class K015ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "columns"
        ''' <summary>
        ''' These are per-instance ReadOnly fields, so each table (and each clone) gets its own
        ''' column objects. String columns pass Nothing as their second argument and Integer columns
        ''' pass 0. PKEY is the only column flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly MBARFNCOPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("MBARFNCOPKEY", Nothing)
        Public ReadOnly ISENABLEDColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("ISENABLED", 0)
        Public ReadOnly VISIBILITYColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("VISIBILITY", 0)
#End Region

#Region "class information, constructor"
        ''' <summary>
        ''' The parameterless constructor is used only by Clone. Both constructors register all
        ''' columns before InitClass runs, so InitClass already sees the full column set.
        ''' </summary>
        Protected Sub New()
            MyBase.New("K015ST01")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The name "K015ST01" passed here is the key that K015ST01View.CreateColumns uses to find
        ''' this table in _tables.
        ''' </summary>
        Public Sub New(ByVal parentTable As K015View.K015Table)
            MyBase.New("K015ST01", parentTable)
            AddColumns()
            InitClass()
        End Sub
#End Region
#Region "Clone"
        ''' <summary>
        ''' The clone starts from the parameterless constructor and therefore has no parent table.
        ''' InitClone receives that fresh instance, which already holds its own column fields.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K015ST01View.K015ST01Table)
        End Function
#End Region

        ''' <summary>
        ''' A column field takes part in the table only if it is added here, so a new column needs
        ''' both a field and an Add call. The Add order fixes the column order, from PKEY through
        ''' VISIBILITY.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(MBARFNCOPKEYColumn)
            Columns.Add(ISENABLEDColumn)
            Columns.Add(VISIBILITYColumn)
        End Sub
#Region "CreateView (overrides ModelTable)"
        ''' <summary>
        ''' The parent row's runtime type picks the constructor. For example, a K015View.K015RowView
        ''' parent takes the second branch and gets a view scoped by parentRelation, and Nothing
        ''' yields an unscoped view over this table. Any other parent type falls through to the base
        ''' implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New K015ST01View(Me)
            ElseIf TypeOf parentRow Is K015View.K015RowView Then
                Return New K015ST01View(DirectCast(parentRow, K015View.K015RowView), parentRelation)
            ElseIf TypeOf parentRow Is K015View.K015Table.K015Row Then
                Return New K015ST01View(DirectCast(parentRow, K015View.K015Table.K015Row), parentRelation)
            ElseIf TypeOf parentRow Is K015ST01View.K015ST01RowView Then
                Return New K015ST01View(DirectCast(parentRow, K015ST01View.K015ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is K015ST01View.K015ST01Table.K015ST01Row Then
                Return New K015ST01View(DirectCast(parentRow, K015ST01View.K015ST01Table.K015ST01Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
#End Region
#Region "NewRow (overrides ModelTable)"
        ''' <summary>
        ''' The row is bound to this table and then passed through InitRow, so every row created
        ''' here already has its primary key filled.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New K015ST01View.K015ST01Table.K015ST01Row(Me))
        End Function
        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary key column, so PKEY starts equal to
        ''' RowIdentifier until it is overwritten. No other column is set here; REFPKEY, IDX and the
        ''' rest keep whatever the row starts with.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
#End Region
#Region "RowType (overrides ModelTable)"
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K015ST01View.K015ST01Table.K015ST01Row)
            End Get
        End Property
#End Region
#Region "TableKind (overrides ModelTable)"
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.HeadSystem
            End Get
        End Property
#End Region

#Region "class row"
        ''' <summary>
        ''' Each property casts _container to K015ST01Table and goes through the matching column
        ''' field of that table. The cast throws if the row's container is any other type.
        ''' </summary>
        Public Class K015ST01Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As K015ST01View.K015ST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Set(value As String)
                    MyBase.Set(DirectCast(_container, K015ST01View.K015ST01Table).PKEYColumn, value)
                End Set
                Get
                    Return MyBase.Get(DirectCast(_container, K015ST01View.K015ST01Table).PKEYColumn)
                End Get
            End Property
            Public Property USERDATZUIDBER As String
                Set(value As String)
                    MyBase.Set(DirectCast(_container, K015ST01View.K015ST01Table).USERDATZUIDBERColumn, value)
                End Set
                Get
                    Return MyBase.Get(DirectCast(_container, K015ST01View.K015ST01Table).USERDATZUIDBERColumn)
                End Get
            End Property
            Public Property USERDATAENIDBER As String
                Set(value As String)
                    MyBase.Set(DirectCast(_container, K015ST01View.K015ST01Table).USERDATAENIDBERColumn, value)
                End Set
                Get
                    Return MyBase.Get(DirectCast(_container, K015ST01View.K015ST01Table).USERDATAENIDBERColumn)
                End Get
            End Property
            Public Property REFPKEY As String
                Set(value As String)
                    MyBase.Set(DirectCast(_container, K015ST01View.K015ST01Table).REFPKEYColumn, value)
                End Set
                Get
                    Return MyBase.Get(DirectCast(_container, K015ST01View.K015ST01Table).REFPKEYColumn)
                End Get
            End Property
            Public Property REFPKEYMAIN As String
                Set(value As String)
                    MyBase.Set(DirectCast(_container, K015ST01View.K015ST01Table).REFPKEYMAINColumn, value)
                End Set
                Get
                    Return MyBase.Get(DirectCast(_container, K015ST01View.K015ST01Table).REFPKEYMAINColumn)
                End Get
            End Property
            Public Property IDX As Integer
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, K015ST01View.K015ST01Table).IDXColumn, value)
                End Set
                Get
                    Return MyBase.Get(DirectCast(_container, K015ST01View.K015ST01Table).IDXColumn)
                End Get
            End Property
            Public Property MBARFNCOPKEY As String
                Set(value As String)
                    MyBase.Set(DirectCast(_container, K015ST01View.K015ST01Table).MBARFNCOPKEYColumn, value)
                End Set
                Get
                    Return MyBase.Get(DirectCast(_container, K015ST01View.K015ST01Table).MBARFNCOPKEYColumn)
                End Get
            End Property
            Public Property ISENABLED As Integer
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, K015ST01View.K015ST01Table).ISENABLEDColumn, value)
                End Set
                Get
                    Return MyBase.Get(DirectCast(_container, K015ST01View.K015ST01Table).ISENABLEDColumn)
                End Get
            End Property
            Public Property VISIBILITY As Integer
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, K015ST01View.K015ST01Table).VISIBILITYColumn, value)
                End Set
                Get
                    Return MyBase.Get(DirectCast(_container, K015ST01View.K015ST01Table).VISIBILITYColumn)
                End Get
            End Property

        End Class
#End Region
    End Class
#End Region

#Region "RowView class K015ST01RowView"
    Partial Public Class K015ST01RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' These properties reach the data through the view's column accessors, which wrap the
        ''' table columns chosen in CreateColumns. DisplayName shows the name without the
        ''' "K015ST01_" prefix.
        ''' </summary>
        <System.ComponentModel.DisplayName("MBARFNCOPKEY")>
        Public Property K015ST01_MBARFNCOPKEY() As String
            Get
                Return MyBase.Get(DirectCast(Me._container, K015ST01View).K015ST01_MBARFNCOPKEYColumn)
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(Me._container, K015ST01View).K015ST01_MBARFNCOPKEYColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' An Integer property backed by the ISENABLED view column, which CreateColumns builds with
        ''' the extra arguments Nothing and 0.
        ''' </summary>
        <System.ComponentModel.DisplayName("ISENABLED")>
        Public Property K015ST01_ISENABLED() As Integer
            Get
                Return MyBase.Get(DirectCast(Me._container, K015ST01View).K015ST01_ISENABLEDColumn)
            End Get
            Set(ByVal value As Integer)
                MyBase.Set(DirectCast(Me._container, K015ST01View).K015ST01_ISENABLEDColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' An Integer property backed by the VISIBILITY view column, which is built the same way as
        ''' the ISENABLED view column.
        ''' </summary>
        <System.ComponentModel.DisplayName("VISIBILITY")>
        Public Property K015ST01_VISIBILITY() As Integer
            Get
                Return MyBase.Get(DirectCast(Me._container, K015ST01View).K015ST01_VISIBILITYColumn)
            End Get
            Set(ByVal value As Integer)
                MyBase.Set(DirectCast(Me._container, K015ST01View).K015ST01_VISIBILITYColumn, value)
            End Set
        End Property

    End Class
#End Region

End Class

End Namespace
