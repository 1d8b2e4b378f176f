' Defines a subtable of dialog rows and a view over it that exposes only the TEXTID and TEXT
' columns. DIALOGST01ST01Table holds eight columns and creates typed rows, and InitRow copies each
' row's identifier into the primary key. When a view is requested, CreateView picks a view
' constructor by the runtime type of the parent row. DIALOGST01ST01View's CreateColumns then looks
' up the table under "DIALOGST01ST01" and wraps its two text columns under prefixed names. NewRow
' wraps each table row in a DIALOGST01ST01RowView, whose properties read and write through those
' wrapped columns.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Data.Validation
Imports ObroFen.Common
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic

Namespace BaseTypes.PS.DIALOG
''' <summary>
''' Every constructor passes the same name "DIALOGST01_DIALOGST01ST01" to the base. They differ only
''' in the source: the table itself, or a parent row together with the relation.
''' </summary>
Public Class DIALOGST01ST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Column Definitions"
    ''' <summary>
    ''' Assigned only in CreateColumns and Nothing before that, so the public property and the row
    ''' view accessors rely on that override having run.
    ''' </summary>
    Protected _DIALOGST01ST01_TEXTIDColumn As ModelColumn(Of String, String)
    Protected _DIALOGST01ST01_TEXTColumn As ModelColumn(Of String, String)
#End Region

#Region "Constructors and initialization"
    ''' <summary>
    ''' Root view over a whole table, chosen by the table's CreateView when no parent row is given.
    ''' </summary>
    Public Sub New(ByVal mt As DIALOGST01ST01Table)

        MyBase.New("DIALOGST01_DIALOGST01ST01", mt)

    End Sub

    ''' <summary>
    ''' Child view under a row view of the parent dialog view. The next overloads take the parent's
    ''' raw row, or a row view or row of this same subtable, so CreateView can forward whichever
    ''' parent row type it gets.
    ''' </summary>
    Public Sub New(ByVal parentRow As DIALOGST01View.DIALOGST01RowView, ByVal relation As ModelRelation)

        MyBase.New("DIALOGST01_DIALOGST01ST01", parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As DIALOGST01View.DIALOGST01Table.DIALOGST01Row, ByVal relation As ModelRelation)

        MyBase.New("DIALOGST01_DIALOGST01ST01", parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As DIALOGST01ST01RowView, ByVal relation As ModelRelation)

        MyBase.New("DIALOGST01_DIALOGST01ST01", parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As DIALOGST01ST01Table.DIALOGST01ST01Row, ByVal relation As ModelRelation)

        MyBase.New("DIALOGST01_DIALOGST01ST01", parentRow, relation)

    End Sub

    Protected Overrides Sub CreateColumns()
        ' The table comes from the inherited _tables under key "DIALOGST01ST01", and CType raises
        ' InvalidCastException if that entry holds another type.
        Dim m_DIALOGST01ST01Table As DIALOGST01ST01Table = CType(_tables.Value("DIALOGST01ST01"), DIALOGST01ST01Table)

        ' Each view column name is the table name plus the column, e.g. TEXTID becomes
        ' "DIALOGST01ST01_TEXTID", bound to the matching table column. PKEY, the reference keys
        ' and IDX are never wrapped, so this view does not expose them.
        _DIALOGST01ST01_TEXTIDColumn = New ModelColumn(Of String, String)("DIALOGST01ST01_TEXTID", m_DIALOGST01ST01Table.TEXTIDColumn)
        Columns.Add(_DIALOGST01ST01_TEXTIDColumn)

        _DIALOGST01ST01_TEXTColumn = New ModelColumn(Of String, String)("DIALOGST01ST01_TEXT", m_DIALOGST01ST01Table.TEXTColumn)
        Columns.Add(_DIALOGST01ST01_TEXTColumn)

    End Sub

#End Region

#Region "Public properties"

    Public ReadOnly Property DIALOGST01ST01_TEXTIDColumn() As ModelColumn(Of String, String)
        Get
            Return _DIALOGST01ST01_TEXTIDColumn
        End Get
    End Property

    Public ReadOnly Property DIALOGST01ST01_TEXTColumn() As ModelColumn(Of String, String)
        Get
            Return _DIALOGST01ST01_TEXTColumn
        End Get
    End Property

    ''' <summary>
    ''' The cast assumes each inner row was created by DIALOGST01ST01Table, so it can be bound to
    ''' this view as a DIALOGST01ST01RowView.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New DIALOGST01ST01RowView(Me, CType(innerRow, DIALOGST01ST01Table.DIALOGST01ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(DIALOGST01ST01RowView)
        End Get
    End Property
#End Region

#Region "Table"
    ''' <summary>
    ''' The column fields are read-only instance fields created with each table instance, and
    ''' AddColumns registers them in the order they are declared.
    ''' </summary>
    Public Class DIALOGST01ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Flagged as the primary key, and InitRow fills it with each new row's RowIdentifier.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly TEXTIDColumn As New ModelColumn(Of String)("TEXTID")
        Public ReadOnly TEXTColumn As New ModelColumn(Of String)("TEXT")

        ''' <summary>
        ''' Protected, so outside code cannot call it; Clone uses it to build a copy with no parent
        ''' table. AddColumns runs first, so the columns are registered by the time InitClass is
        ''' called.
        ''' </summary>
        Protected Sub New()
            MyBase.New("DIALOGST01ST01")
            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Used when the table sits under the parent dialog table, with the same order of column
        ''' registration and initialization as the protected constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As DIALOGST01View.DIALOGST01Table)
            MyBase.New("DIALOGST01ST01", parentTable)
            AddColumns()

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' A blank table from the protected constructor is handed to the base's InitClone,
            ' which returns the clone.
            Return InitClone(New DIALOGST01ST01Table())
        End Function
        ''' <summary>
        ''' The order here sets each column's position in Columns, from PKEY first to TEXT last.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(TEXTIDColumn)
            Columns.Add(TEXTColumn)
        End Sub

        ''' <summary>
        ''' The TypeOf checks run in order and the first match wins. Nothing gives a root view, and
        ''' the four known row and row view types each give a child view bound to parentRow and
        ''' parentRelation. Any other type falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New DIALOGST01ST01View(Me)
            ElseIf TypeOf parentRow Is DIALOGST01View.DIALOGST01RowView Then
                Return New DIALOGST01ST01View(CType(parentRow, DIALOGST01View.DIALOGST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is DIALOGST01View.DIALOGST01Table.DIALOGST01Row Then
                Return New DIALOGST01ST01View(CType(parentRow, DIALOGST01View.DIALOGST01Table.DIALOGST01Row), parentRelation)
            ElseIf TypeOf parentRow Is DIALOGST01ST01RowView Then
                Return New DIALOGST01ST01View(CType(parentRow, DIALOGST01ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is DIALOGST01ST01Table.DIALOGST01ST01Row Then
                Return New DIALOGST01ST01View(CType(parentRow, DIALOGST01ST01Table.DIALOGST01ST01Row), parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)

        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The new row's own RowIdentifier becomes its PKEY, so each row comes back with its
            ' key already set.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' A typed row bound to this table always passes through InitRow before the caller receives
        ''' it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New DIALOGST01ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(DIALOGST01ST01Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' Reported as a subtable table kind.
                Return enumTableKind.SubTable
            End Get
        End Property

#Region "Row"
        ''' <summary>
        ''' Each property casts _container to DIALOGST01ST01Table to reach that table's column
        ''' field, then uses the base's typed Get or Set.
        ''' </summary>
        Public Class DIALOGST01ST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As DIALOGST01ST01Table)
                MyBase.New(table)

            End Sub

            '------------------------- Properties for each column -------------------------

            Public Property PKEY() As String
                Get
                    ' If the row's container is not a DIALOGST01ST01Table, this cast throws
                    ' InvalidCastException, as do the same casts in the other properties.
                    Return Me.Get(Of String)(CType(_container, DIALOGST01ST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, DIALOGST01ST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As String
                Get
                    Return Me.Get(Of String)(CType(_container, DIALOGST01ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, DIALOGST01ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As String
                Get
                    Return Me.Get(Of String)(CType(_container, DIALOGST01ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, DIALOGST01ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, DIALOGST01ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, DIALOGST01ST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return Me.Get(Of String)(CType(_container, DIALOGST01ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, DIALOGST01ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, DIALOGST01ST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, DIALOGST01ST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property TEXTID() As String
                Get
                    Return Me.Get(Of String)(CType(_container, DIALOGST01ST01Table).TEXTIDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, DIALOGST01ST01Table).TEXTIDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The brackets escape the name, which VB also uses as a keyword in Option Compare
            ''' Text.
            ''' </summary>
            Public Property [TEXT]() As String
                Get
                    Return Me.Get(Of String)(CType(_container, DIALOGST01ST01Table).TEXTColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, DIALOGST01ST01Table).TEXTColumn, value)
                End Set
            End Property


        End Class
#End Region

    End Class

#End Region

#Region "RowView"
    Partial Public Class DIALOGST01ST01RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' DisplayName shows the bare column name "TEXTID" instead of the prefixed property name to
        ''' any component reading System.ComponentModel metadata.
        ''' </summary>
        <DisplayName("TEXTID")>
        Public Property DIALOGST01ST01_TEXTID() As String
            Get
                ' Reads through the view column bound in CreateColumns to the table's TEXTID
                ' column, so _container must be a DIALOGST01ST01View.
                Return [Get](Of String)(CType(_container, DIALOGST01ST01View).DIALOGST01ST01_TEXTIDColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, DIALOGST01ST01View).DIALOGST01ST01_TEXTIDColumn, value)
            End Set
        End Property

        <DisplayName("TEXT")>
        Public Property DIALOGST01ST01_TEXT() As String
            Get
                Return [Get](Of String)(CType(_container, DIALOGST01ST01View).DIALOGST01ST01_TEXTColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, DIALOGST01ST01View).DIALOGST01ST01_TEXTColumn, value)
            End Set
        End Property

    End Class
#End Region


End Class
End Namespace
