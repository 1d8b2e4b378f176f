' Defines a typed model view over the LKOSST03 table, together with that table, its row class and
' the view's row class. The nested table declares seven columns and gives each new row a key from
' its row identifier. Its CreateView picks a view constructor by the kind of parent row passed in,
' so the view can stand alone or sit under an LKOS row or another LKOSST03 row. When CreateColumns
' runs, the view maps only three of those columns (CMERKID, CMERKVALUE, CMERKDT) into its own
' prefixed columns, and NewRow wraps each inner table row in an LKOSST03RowView. Typed properties
' on both row classes read and write values through the base Get and Set helpers, using column
' objects held by the row's container.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Exceptions
Imports ObroFen.Data.Generic
Imports ObroFen.Util
Imports System
Imports System.ComponentModel
Namespace BaseTypes.P6.LKOS
Public Class LKOSST03View
    Inherits ObroFen.Data.Specialized.ModelView
    'View columns
    Protected _LKOSST03_CMERKIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LKOSST03_CMERKVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LKOSST03_CMERKDTColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)

    ''' <summary>
    ''' Every constructor passes the view name LKOS_LKOSST03 to the base. They differ only in
    ''' whether the view stands alone over a table or is tied to a parent row through a relation.
    ''' </summary>
    Public Sub New(ByVal mt As LKOSST03Table)
        MyBase.New("LKOS_LKOSST03", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads accept LKOS view rows, LKOS table rows and, for a relation of
    ''' this table to itself, LKOSST03 view and table rows. LKOSST03Table.CreateView chooses among
    ''' them by runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As LKOSView.LKOSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("LKOS_LKOSST03", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LKOSView.LKOSTable.LKOSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("LKOS_LKOSST03", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LKOSST03View.LKOSST03RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("LKOS_LKOSST03", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LKOSST03View.LKOSST03Table.LKOSST03Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("LKOS_LKOSST03", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        'Create columns
        Dim t As LKOSST03Table = CType(_tables.Value("LKOSST03"), LKOSST03Table)
        _LKOSST03_CMERKIDColumn = New ModelColumn(Of String, String)("LKOSST03_CMERKID", t.CMERKIDColumn, Nothing, Nothing)
        Columns.Add(_LKOSST03_CMERKIDColumn)
        _LKOSST03_CMERKVALUEColumn = New ModelColumn(Of String, String)("LKOSST03_CMERKVALUE", t.CMERKVALUEColumn, Nothing, Nothing)
        Columns.Add(_LKOSST03_CMERKVALUEColumn)
        ' The date column passes DateTime.MinValue where the string columns pass Nothing, matching
        ' the default declared for CMERKDTColumn on the table.
        _LKOSST03_CMERKDTColumn = New ModelColumn(Of DateTime, DateTime)("LKOSST03_CMERKDT", t.CMERKDTColumn, Nothing, DateTime.MinValue)
        Columns.Add(_LKOSST03_CMERKDTColumn)
    End Sub

    Public ReadOnly Property LKOSST03_CMERKIDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LKOSST03_CMERKIDColumn
        End Get
    End Property

    Public ReadOnly Property LKOSST03_CMERKVALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LKOSST03_CMERKVALUEColumn
        End Get
    End Property

    Public ReadOnly Property LKOSST03_CMERKDTColumn() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _LKOSST03_CMERKDTColumn
        End Get
    End Property

    ''' <summary>
    ''' Expects rows of the backing table, because the cast to LKOSST03Row fails for any other row
    ''' type. The returned wrapper reads and writes through this view's columns.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New LKOSST03RowView(Me, CType(innerRow, LKOSST03Table.LKOSST03Row))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow creates, so the two members change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(LKOSST03RowView)
        End Get
    End Property

    Partial Public Class LKOSST03Table
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' PKEY is the only column flagged as primary key. REFPKEY, REFPKEYMAIN and IDX exist on
        ''' the table but have no counterpart among the view's columns.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly CMERKIDColumn As New ModelColumn(Of String)("CMERKID", Nothing)
        Public ReadOnly CMERKVALUEColumn As New ModelColumn(Of String)("CMERKVALUE", Nothing)
        Public ReadOnly CMERKDTColumn As New ModelColumn(Of DateTime)("CMERKDT", DateTime.MinValue)

        ''' <summary>
        ''' Clone is the only caller of this protected constructor. It uses it to get a blank table
        ''' with the same columns before InitClone runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LKOSST03")
            ' AddColumns runs before InitClass, so InitClass finds all seven columns already in
            ' Columns.
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As LKOSView.LKOSTable)
            MyBase.New("LKOSST03", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The new table is built without a parent table, whichever constructor created this
            ' one.
            Return InitClone(New LKOSST03Table())
        End Function

        ''' <summary>
        ''' Pflegt die Spalten
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(CMERKIDColumn)
            Columns.Add(CMERKVALUEColumn)
            Columns.Add(CMERKDTColumn)
        End Sub

        ''' <summary>
        ''' Nothing gives a standalone view over this table, each known row type selects the
        ''' matching typed constructor, and any other type falls back to the base. Example: an
        ''' LKOSView.LKOSRowView yields a child view under that row, linked by parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New LKOSST03View(Me)
            ElseIf TypeOf parentRow Is LKOSView.LKOSRowView Then
                Return New LKOSST03View(CType(parentRow, LKOSView.LKOSRowView), parentRelation)
            ElseIf TypeOf parentRow Is LKOSView.LKOSTable.LKOSRow Then
                Return New LKOSST03View(CType(parentRow, LKOSView.LKOSTable.LKOSRow), parentRelation)
            ElseIf TypeOf parentRow Is LKOSST03View.LKOSST03RowView Then
                Return New LKOSST03View(CType(parentRow, LKOSST03View.LKOSST03RowView), parentRelation)
            ElseIf TypeOf parentRow Is LKOSST03View.LKOSST03Table.LKOSST03Row Then
                Return New LKOSST03View(CType(parentRow, LKOSST03View.LKOSST03Table.LKOSST03Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Writes the row's RowIdentifier into the primary key column and returns the same row
            ' object, so every row from NewRow already carries a key value.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New LKOSST03Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LKOSST03Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.NormalTable
            End Get
        End Property

        Public Class LKOSST03Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As LKOSST03Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each accessor casts _container to LKOSST03Table to reach its column object, so the
            ''' row must belong to an LKOSST03Table or the cast fails.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LKOSST03Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, LKOSST03Table).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LKOSST03Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, LKOSST03Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LKOSST03Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, LKOSST03Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The IDX column was declared with 0 as its default value.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, LKOSST03Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, LKOSST03Table).IDXColumn, value)
                End Set
            End Property

            Public Property CMERKID() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LKOSST03Table).CMERKIDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, LKOSST03Table).CMERKIDColumn, value)
                End Set
            End Property

            Public Property CMERKVALUE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LKOSST03Table).CMERKVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, LKOSST03Table).CMERKVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The CMERKDT column was declared with DateTime.MinValue as its default, the same
            ''' value the view column uses.
            ''' </summary>
            Public Property CMERKDT() As DateTime
                Get
                    Return [Get](Of DateTime)(DirectCast(_container, LKOSST03Table).CMERKDTColumn)
                End Get
                Set(ByVal value As DateTime)
                    [Set](Of DateTime)(DirectCast(_container, LKOSST03Table).CMERKDTColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class LKOSST03RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' These properties go through the view's prefixed columns, not the table's. Each
        ''' ModelColumn(Of T, T) is cast to ModelColumn(Of T) for the base Get and Set. DisplayName
        ''' gives the bare column name to components that read System.ComponentModel attributes.
        ''' </summary>
        <DisplayName("CMERKID")> Public Property LKOSST03_CMERKID() As System.String
            Get
                ' The first CType requires _container to be an LKOSST03View, which holds when the
                ' row was made by that view's NewRow.
                Return [Get](Of String)(CType(CType(_container, LKOSST03View).LKOSST03_CMERKIDColumn, ModelColumn(Of String)))
            End Get
            Set(Value As System.String)
                [Set](Of String)(CType(CType(_container, LKOSST03View).LKOSST03_CMERKIDColumn, ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("CMERKVALUE")> Public Property LKOSST03_CMERKVALUE() As System.String
            Get
                Return [Get](Of String)(CType(CType(_container, LKOSST03View).LKOSST03_CMERKVALUEColumn, ModelColumn(Of String)))
            End Get
            Set(Value As System.String)
                [Set](Of String)(CType(CType(_container, LKOSST03View).LKOSST03_CMERKVALUEColumn, ModelColumn(Of String)), Value)
            End Set
        End Property

        <DisplayName("CMERKDT")> Public Property LKOSST03_CMERKDT() As DateTime
            Get
                ' For the date property, the same double cast targets ModelColumn(Of DateTime).
                Return [Get](Of DateTime)(CType(CType(_container, LKOSST03View).LKOSST03_CMERKDTColumn, ModelColumn(Of DateTime)))
            End Get
            Set(Value As DateTime)
                [Set](Of DateTime)(CType(CType(_container, LKOSST03View).LKOSST03_CMERKDTColumn, ModelColumn(Of DateTime)), Value)
            End Set
        End Property

    End Class

End Class
End Namespace
