' Publishes a four-column decimal view (GEGWRT, AB, UB, VB) over an eight-column table that also
' holds key, reference and index columns. BRAGST01Table owns the raw columns and builds
' BRAGST01Row objects, seeding each new row's key column from its row identifier. CreateView on
' the table picks a BRAGST01View constructor by the runtime type of the parent row. CreateColumns
' on the view finds the table under the name "BRAGST01" and wraps each decimal table column in a
' view column held in a field. BRAGST01RowView reads and writes through those fields, which stay
' Nothing until CreateColumns has run.
Option Explicit On
Option Infer On
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.BRAG
''' <summary>
''' Only the four decimal columns appear in this view; PKEY, REFPKEY, REFPKEYMAIN and IDX are
''' reachable only through BRAGST01Table.BRAGST01Row.
''' </summary>
Public Class BRAGST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>The column accessor for member BRAGST01_GEGWRTColumn</summary>
    Protected _BRAGST01_GEGWRTColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>The column accessor for member BRAGST01_ABColumn</summary>
    Protected _BRAGST01_ABColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>The column accessor for member BRAGST01_UBColumn</summary>
    Protected _BRAGST01_UBColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>The column accessor for member BRAGST01_VBColumn</summary>
    Protected _BRAGST01_VBColumn As ModelColumn(Of Decimal, Decimal)

#Region "Constructors"
    ''' <summary>
    ''' Constructs a view for the given table
    ''' </summary>
    ''' <param name="mt">The corresponding table</param>
    Public Sub New(ByVal mt As BRAGST01Table)
        ' Root view over the whole table with no parent row; every constructor passes the same
        ' view name "BRAG_BRAGST01" to the base.
        MyBase.New("BRAG_BRAGST01", mt)
    End Sub

    ''' <summary>
    ''' Constructs a view for a given relationship to a parent row
    ''' </summary>
    ''' <param name="parentRow">The parent from which this view is derived</param>
    ''' <param name="relation">The relationship defining the parent/child relationship</param>
    Public Sub New(ByVal parentRow As BRAGView.BRAGRowView, ByVal relation As ModelRelation)
        ' Child view of a BRAG row view, linked through the given relation.
        MyBase.New("BRAG_BRAGST01", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Constructs a view for a given relationship to a parent row
    ''' </summary>
    ''' <param name="parentRow">The parent from which this view is derived</param>
    ''' <param name="relation">The relationship defining the parent/child relationship</param>
    Public Sub New(ByVal parentRow As BRAGView.BRAGTable.BRAGRow, ByVal relation As ModelRelation)
        ' Same as the BRAGRowView overload, but the parent is the raw BRAG table row instead of
        ' its view wrapper.
        MyBase.New("BRAG_BRAGST01", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Constructs a view for a given relationship to a parent row
    ''' </summary>
    ''' <param name="parentRow">The parent from which this view is derived</param>
    ''' <param name="relation">The relationship defining the parent/child relationship</param>
    Public Sub New(ByVal parentRow As BRAGST01RowView, ByVal relation As ModelRelation)
        ' Taking a BRAGST01RowView as parent lets a BRAGST01 view be nested beneath a row of its
        ' own kind through the relation.
        MyBase.New("BRAG_BRAGST01", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Constructs a view for a given relationship to a parent row
    ''' </summary>
    ''' <param name="parentRow">The parent from which this view is derived</param>
    ''' <param name="relation">The relationship defining the parent/child relationship</param>
    Public Sub New(ByVal parentRow As BRAGST01Table.BRAGST01Row, ByVal relation As ModelRelation)
        ' Raw-row counterpart of the previous overload, used when CreateView receives a
        ' BRAGST01Row rather than its view.
        MyBase.New("BRAG_BRAGST01", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' The key "BRAGST01" matches the name the table passes to its base constructor; DirectCast
        ' throws InvalidCastException if the entry is some other table type.
        Dim mt As BRAGST01Table = DirectCast(_tables.Value("BRAGST01"), BRAGST01Table)
        ' Each view column gets a "BRAGST01_"-prefixed name and is bound to the matching table
        ' column, so reads and writes on the view reach the table data.
        _BRAGST01_GEGWRTColumn = New ModelColumn(Of Decimal, Decimal)("BRAGST01_GEGWRT", mt.GEGWRTColumn)
        ' The order of these Add calls fixes the order of columns in the view's collection:
        ' GEGWRT, AB, UB, VB.
        Columns.Add(_BRAGST01_GEGWRTColumn)
        _BRAGST01_ABColumn = New ModelColumn(Of Decimal, Decimal)("BRAGST01_AB", mt.ABColumn)
        Columns.Add(_BRAGST01_ABColumn)
        _BRAGST01_UBColumn = New ModelColumn(Of Decimal, Decimal)("BRAGST01_UB", mt.UBColumn)
        Columns.Add(_BRAGST01_UBColumn)
        _BRAGST01_VBColumn = New ModelColumn(Of Decimal, Decimal)("BRAGST01_VB", mt.VBColumn)
        Columns.Add(_BRAGST01_VBColumn)
    End Sub

#End Region

    Public ReadOnly Property BRAGST01_GEGWRTColumn() As ModelColumn(Of Decimal, Decimal)
        Get
            Return _BRAGST01_GEGWRTColumn
        End Get
    End Property

    Public ReadOnly Property BRAGST01_ABColumn() As ModelColumn(Of Decimal, Decimal)
        Get
            Return _BRAGST01_ABColumn
        End Get
    End Property

    Public ReadOnly Property BRAGST01_UBColumn() As ModelColumn(Of Decimal, Decimal)
        Get
            Return _BRAGST01_UBColumn
        End Get
    End Property

    Public ReadOnly Property BRAGST01_VBColumn() As ModelColumn(Of Decimal, Decimal)
        Get
            Return _BRAGST01_VBColumn
        End Get
    End Property

    ''' <summary>
    ''' The DirectCast requires the inner row to be a BRAGST01Row, which is what the table's NewRow
    ''' always produces; any other row type throws.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BRAGST01RowView(Me, DirectCast(innerRow, BRAGST01Table.BRAGST01Row))
    End Function

    ''' <summary>
    ''' The view reports its wrapper row type, while the table reports BRAGST01Row.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BRAGST01RowView)
        End Get
    End Property

    ''' <summary>
    ''' A class holding the tabular data for table BRAGST01
    ''' </summary>
    Public Class BRAGST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' IsPKey flags PKEY as the key column; string columns default to Nothing, while numeric
        ''' columns below default to zero.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        ''' <summary>
        ''' A row that never sets IDX reads back 0, and the decimal columns read back 0D.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly GEGWRTColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("GEGWRT", 0D)
        Public ReadOnly ABColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("AB", 0D)
        Public ReadOnly UBColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("UB", 0D)
        Public ReadOnly VBColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("VB", 0D)

#Region "Constructors"
        ''' <summary>
        ''' Constructs a new table with the default name 'BRAGST01'
        ''' </summary>
        Protected Sub New()
            ' Columns are added before InitClass is called, so all eight are already in Columns
            ' when it runs.
            MyBase.New("BRAGST01")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Creates a new instance of the BRAGST01 table as a child of the given
        ''' parent table BRAGTable
        ''' </summary>
        ''' <param name="parentTable">The parent table</param>
        Public Sub New(ByVal parentTable As BRAGView.BRAGTable)
            ' Same setup as the protected constructor, but the table is registered under the given
            ' BRAG parent table.
            MyBase.New("BRAGST01", parentTable)
            AddColumns()
            InitClass()
        End Sub
#End Region

        ''' <summary>
        ''' Creates a clone of this table
        ''' </summary>
        ''' <returns>The cloned table</returns>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone starts from the protected parameterless constructor, so it has no parent
            ' table; InitClone then fills it from this instance.
            Return InitClone(New BRAGST01Table)
        End Function

        ''' <summary>
        ''' A helper function, which adds the columns to thie table
        ''' </summary>
        Protected Sub AddColumns()
            ' PKEY is added first, then the references, IDX and the four decimal columns, matching
            ' the field order.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(GEGWRTColumn)
            Columns.Add(ABColumn)
            Columns.Add(UBColumn)
            Columns.Add(VBColumn)
        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' A Nothing parent yields a root view; otherwise each known parent type is tested in
            ' turn, and any unmatched type falls through to the base CreateView.
            If parentRow Is Nothing Then
                Return New BRAGST01View(Me)
            ElseIf TypeOf parentRow Is BRAGView.BRAGRowView Then
                Return New BRAGST01View(DirectCast(parentRow, BRAGView.BRAGRowView), parentRelation)
            ElseIf TypeOf parentRow Is BRAGView.BRAGTable.BRAGRow Then
                Return New BRAGST01View(DirectCast(parentRow, BRAGView.BRAGTable.BRAGRow), parentRelation)
            ElseIf TypeOf parentRow Is BRAGST01RowView Then
                Return New BRAGST01View(DirectCast(parentRow, BRAGST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is BRAGST01Table.BRAGST01Row Then
                Return New BRAGST01View(DirectCast(parentRow, BRAGST01Table.BRAGST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function
        ''' <summary>
        ''' Initializes primary key value for the given row
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Every new row gets its row identifier as its primary key before the caller sets
            ' anything, so even an untouched row has a non-empty key.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BRAGST01Row)
            End Get
        End Property
        ''' <summary>
        ''' Construction and key seeding always run together, so rows made here never skip InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BRAGST01Row(Me))
        End Function

        ''' <summary>
        ''' Each table object may have a corresponding server side table type
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Every BRAGST01 table reports the same kind, PatConstants.enumTableKind.Rage.
                Return PatConstants.enumTableKind.Rage
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties go through the base Get and Set helpers, keyed by the owning
        ''' table's column fields.
        ''' </summary>
        Public Class BRAGST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BRAGST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' Each accessor casts _container to BRAGST01Table to reach its column field; a
                    ' row held by another table type throws InvalidCastException.
                    Return [Get](Of String)(DirectCast(_container, BRAGST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, BRAGST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BRAGST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, BRAGST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, BRAGST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, BRAGST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, BRAGST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, BRAGST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property GEGWRT() As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, BRAGST01Table).GEGWRTColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, BRAGST01Table).GEGWRTColumn, value)
                End Set
            End Property

            Public Property AB() As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, BRAGST01Table).ABColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, BRAGST01Table).ABColumn, value)
                End Set
            End Property

            Public Property UB() As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, BRAGST01Table).UBColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, BRAGST01Table).UBColumn, value)
                End Set
            End Property

            Public Property VB() As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(_container, BRAGST01Table).VBColumn)
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(_container, BRAGST01Table).VBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class BRAGST01RowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName shows the short name, without the "BRAGST01_" prefix, wherever this
        ''' property's display name is read.
        ''' </summary>
        <System.ComponentModel.DisplayName("GEGWRT")>
        Public Property BRAGST01_GEGWRT() As Decimal
            Get
                ' The container must be a BRAGST01View; the column field is read here, so it must
                ' already be set by CreateColumns.
                Return [Get](Of Decimal)(DirectCast(_container, BRAGST01View).BRAGST01_GEGWRTColumn)
            End Get
            Set(ByVal value As Decimal)
                ' Writes go through the view column, which is bound to the table's GEGWRT column,
                ' so the stored table value changes.
                [Set](Of Decimal)(DirectCast(_container, BRAGST01View).BRAGST01_GEGWRTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Display name is the short "AB".
        ''' </summary>
        <System.ComponentModel.DisplayName("AB")>
        Public Property BRAGST01_AB() As Decimal
            Get
                Return [Get](Of Decimal)(DirectCast(_container, BRAGST01View).BRAGST01_ABColumn)
            End Get
            Set(ByVal value As Decimal)
                [Set](Of Decimal)(DirectCast(_container, BRAGST01View).BRAGST01_ABColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Display name is the short "UB".
        ''' </summary>
        <System.ComponentModel.DisplayName("UB")>
        Public Property BRAGST01_UB() As Decimal
            Get
                Return [Get](Of Decimal)(DirectCast(_container, BRAGST01View).BRAGST01_UBColumn)
            End Get
            Set(ByVal value As Decimal)
                [Set](Of Decimal)(DirectCast(_container, BRAGST01View).BRAGST01_UBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Display name is the short "VB".
        ''' </summary>
        <System.ComponentModel.DisplayName("VB")>
        Public Property BRAGST01_VB() As Decimal
            Get
                Return [Get](Of Decimal)(DirectCast(_container, BRAGST01View).BRAGST01_VBColumn)
            End Get
            Set(ByVal value As Decimal)
                [Set](Of Decimal)(DirectCast(_container, BRAGST01View).BRAGST01_VBColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
