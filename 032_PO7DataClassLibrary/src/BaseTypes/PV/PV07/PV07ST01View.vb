' Provides a view over the PV07ST01 table that exposes its VON, BIS and WERT double columns under
' prefixed names, each wrapping the matching table column. The nested table declares nine columns,
' keys each new row by its row identifier, and picks a view constructor from the parent row's
' type. The row and row-view classes read and write values by casting their container and calling
' typed Get/Set on its column fields. CreateColumns needs a PV07ST01Table registered under the key
' "PV07ST01" in _tables.
Imports ObroFen
Imports ObroFen.Data
Imports Generic = ObroFen.Data.Generic
Imports Specialized = ObroFen.Data.Specialized

Namespace BaseTypes.PV.PV07
Partial Public Class PV07ST01View
    Inherits Specialized.ModelView

    ''' <summary>
    ''' Only CreateColumns assigns these fields, so they and the properties that return them stay
    ''' Nothing until it has run.
    ''' </summary>
    Protected _PV07ST01_VONColumn As Generic.ModelColumn(Of Double, Double)
    Protected _PV07ST01_BISColumn As Generic.ModelColumn(Of Double, Double)
    Protected _PV07ST01_WERTColumn As Generic.ModelColumn(Of Double, Double)

    ''' <summary>
    ''' Builds an unfiltered view over a whole table; every constructor hands the base the same view
    ''' name, "PV07_PV07ST01".
    ''' </summary>
    Public Sub New(mt As PV07ST01Table)
        MyBase.New("PV07_PV07ST01", mt)
    End Sub

    ''' <summary>
    ''' This constructor and the three after it scope the view to one parent row through a relation.
    ''' They accept a row view or a raw row, of PV07 or of PV07ST01 itself, and CreateView picks
    ''' among them by the parent's runtime type.
    ''' </summary>
    Public Sub New(parentRow As PV07View.PV07RowView, relation As ModelRelation)
        MyBase.New("PV07_PV07ST01", parentRow, relation)
    End Sub
    Public Sub New(parentRow As PV07View.PV07Table.PV07Row, relation As ModelRelation)
        MyBase.New("PV07_PV07ST01", parentRow, relation)
    End Sub
    Public Sub New(parentRow As PV07ST01RowView, relation As ModelRelation)
        MyBase.New("PV07_PV07ST01", parentRow, relation)
    End Sub
    Public Sub New(parentRow As PV07ST01Table.PV07ST01Row, relation As ModelRelation)
        MyBase.New("PV07_PV07ST01", parentRow, relation)
    End Sub
    Protected Overrides Sub CreateColumns()
        ' DirectCast throws InvalidCastException if the entry stored under "PV07ST01" is some
        ' other table type.
        Dim t As PV07ST01Table = DirectCast(_tables.Value("PV07ST01"), PV07ST01Table)
        ' TryCast(Nothing, ...) gives a Nothing typed as the converter interface, so the call
        ' binds to the converter-taking constructor but no conversion is used. The view column is
        ' renamed "PV07ST01_VON" and reads through t.VONColumn.
        _PV07ST01_VONColumn = New Generic.ModelColumn(Of Double, Double)("PV07ST01_VON", t.VONColumn, TryCast(Nothing, Global.ObroFen.Interfaces.IValueConverter(Of Double, Double)), Nothing)
        ' The order of the Add calls sets the view's column order: VON, BIS, WERT.
        Columns.Add(_PV07ST01_VONColumn)
        _PV07ST01_BISColumn = New Generic.ModelColumn(Of Double, Double)("PV07ST01_BIS", t.BISColumn, TryCast(Nothing, Global.ObroFen.Interfaces.IValueConverter(Of Double, Double)), Nothing)
        Columns.Add(_PV07ST01_BISColumn)
        _PV07ST01_WERTColumn = New Generic.ModelColumn(Of Double, Double)("PV07ST01_WERT", t.WERTColumn, TryCast(Nothing, Global.ObroFen.Interfaces.IValueConverter(Of Double, Double)), Nothing)
        Columns.Add(_PV07ST01_WERTColumn)
    End Sub

    ''' <summary>
    ''' PV07ST01RowView reads these properties to reach the view columns for its typed accessors.
    ''' </summary>
    Public ReadOnly Property PV07ST01_VONColumn As Generic.ModelColumn(Of Double, Double)
        Get
            Return _PV07ST01_VONColumn
        End Get
    End Property
    Public ReadOnly Property PV07ST01_BISColumn As Generic.ModelColumn(Of Double, Double)
        Get
            Return _PV07ST01_BISColumn
        End Get
    End Property
    Public ReadOnly Property PV07ST01_WERTColumn As Generic.ModelColumn(Of Double, Double)
        Get
            Return _PV07ST01_WERTColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps each underlying row in a PV07ST01RowView. DirectCast fails if the container hands over
    ''' any row other than a PV07ST01Row.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New PV07ST01RowView(Me, DirectCast(innerRow, PV07ST01Table.PV07ST01Row))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(PV07ST01RowView)
        End Get
    End Property
    ''' <summary>
    ''' Holds the raw PV07ST01 rows. The constructor fills the column fields, and NewRow together
    ''' with InitRow creates keyed rows.
    ''' </summary>
    Public Class PV07ST01Table
        Inherits Specialized.ModelTable
        ''' <summary>
        ''' Read-only fields that only the constructor assigns; row properties and the view's
        ''' CreateColumns reach the columns through them.
        ''' </summary>
        Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As Generic.ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly VONColumn As Generic.ModelColumn(Of Double)
        Public ReadOnly BISColumn As Generic.ModelColumn(Of Double)
        Public ReadOnly WERTColumn As Generic.ModelColumn(Of Double)

        Public Sub New(parentTable As PV07View.PV07Table)
            MyBase.New("PV07ST01", parentTable)
            ' PKEY is the only column flagged as the key. The caller doesn't set it, because
            ' InitRow fills it.
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ' Defaults: IDX starts at 0, the three doubles at 0.0, and the string columns at
            ' Nothing.
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
            VONColumn = New Generic.ModelColumn(Of Double)("VON", 0.0)
            BISColumn = New Generic.ModelColumn(Of Double)("BIS", 0.0)
            WERTColumn = New Generic.ModelColumn(Of Double)("WERT", 0.0)
            ' The columns are added in declaration order, so Columns lists PKEY first and WERT
            ' last.
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VONColumn)
            Columns.Add(BISColumn)
            Columns.Add(WERTColumn)
            InitClass()
        End Sub

        ''' <summary>
        ''' The checks run in order and the first match wins. Nothing gives an unfiltered view over
        ''' this table. For example, a parent that is a PV07ST01Row gives a view nested under that
        ''' row, with parentRelation passed through. Any other parent type falls through to the base
        ''' implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New PV07ST01View(Me)
            ElseIf (TypeOf (parentRow) Is PV07View.PV07RowView) Then
                Return New PV07ST01View(DirectCast(parentRow, PV07View.PV07RowView), parentRelation)
            Else If (TypeOf (parentRow) Is PV07View.PV07Table.PV07Row) Then
                Return New PV07ST01View(DirectCast(parentRow, PV07View.PV07Table.PV07Row), parentRelation)
            ElseIf (TypeOf (parentRow) Is PV07ST01RowView) Then
                Return New PV07ST01View(DirectCast(parentRow, PV07ST01RowView), parentRelation)
            Else If (TypeOf (parentRow) Is PV07ST01Table.PV07ST01Row) Then
                Return New PV07ST01View(DirectCast(parentRow, PV07ST01Table.PV07ST01Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Copies the row's RowIdentifier into the base's primary key column, so every row from
            ' NewRow gets a key with no extra call.
            result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Every new row goes through InitRow before it is returned, so no caller receives an
            ' unkeyed row.
            Return InitRow(New PV07ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PV07ST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Classifies this table as entity-based for code that reads patconstants.enumTableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As patconstants.enumTableKind
            Get
                Return patconstants.enumTableKind.EntityBased
            End Get
        End Property

        ''' <summary>
        ''' Each property casts _container to PV07ST01Table to find its column. The cast throws if
        ''' the row's container is any other type.
        ''' </summary>
        Public Class PV07ST01Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As PV07ST01Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY holds the same value as RowIdentifier once InitRow has run. Setting it changes
            ''' that value.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PV07ST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, PV07ST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PV07ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, PV07ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PV07ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, PV07ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PV07ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, PV07ST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, PV07ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, PV07ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX reads 0 until it is set, which is the column default.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, PV07ST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, PV07ST01Table).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VON, BIS and WERT read 0.0 until they are set.
            ''' </summary>
            Public Property VON As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, PV07ST01Table).VONColumn)
                End Get
                Set(ByVal value As Double)
                    Me.Set(Of Double)(DirectCast(_container, PV07ST01Table).VONColumn, value)
                End Set
            End Property

            Public Property BIS As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, PV07ST01Table).BISColumn)
                End Get
                Set(ByVal value As Double)
                    Me.Set(Of Double)(DirectCast(_container, PV07ST01Table).BISColumn, value)
                End Set
            End Property

            Public Property WERT As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, PV07ST01Table).WERTColumn)
                End Get
                Set(ByVal value As Double)
                    Me.Set(Of Double)(DirectCast(_container, PV07ST01Table).WERTColumn, value)
                End Set
            End Property

        End Class
    End Class

    Partial Public Class PV07ST01RowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName shows the bare column name "VON" in place of the prefixed property name.
        ''' </summary>
        <System.ComponentModel.DisplayName("VON")>
        Public Property PV07ST01_VON As Double
            Get
                ' Reads through the view column, which wraps the table's VON column, so the value
                ' matches PV07ST01Row.VON for the same underlying row.
                Return Me.Get(Of Double)(DirectCast(_container, PV07ST01View).PV07ST01_VONColumn)
            End Get
            Set(ByVal value As Double)
                Me.Set(Of Double)(DirectCast(_container, PV07ST01View).PV07ST01_VONColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BIS")>
        Public Property PV07ST01_BIS As Double
            Get
                Return Me.Get(Of Double)(DirectCast(_container, PV07ST01View).PV07ST01_BISColumn)
            End Get
            Set(ByVal value As Double)
                Me.Set(Of Double)(DirectCast(_container, PV07ST01View).PV07ST01_BISColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("WERT")>
        Public Property PV07ST01_WERT As Double
            Get
                Return Me.Get(Of Double)(DirectCast(_container, PV07ST01View).PV07ST01_WERTColumn)
            End Get
            Set(ByVal value As Double)
                Me.Set(Of Double)(DirectCast(_container, PV07ST01View).PV07ST01_WERTColumn, value)
            End Set
        End Property
    End Class
End Class
End Namespace
