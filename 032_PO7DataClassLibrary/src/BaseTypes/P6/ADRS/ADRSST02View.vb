' Defines a child table of six columns (three string keys, an IDX integer and two text columns,
' ID_TEXTF and VALUE_TEXF) under a parent ADRSTable, plus a view that exposes only the two text
' columns under ADRSST02_-prefixed names. The table creates its rows through NewRow, stamps each
' new row's primary key from its row identifier, and in CreateView picks a view constructor from
' the runtime type of the parent row. The view builds its columns in CreateColumns by wrapping the
' table's text columns, and wraps each inner table row in an ADRSST02RowView whose properties read
' and write through those wrapped columns. The typed properties on rows and row views cast their
' container on every access, so a row works only inside the table or view type it was made for.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.ADRSTable
Imports PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView
Imports PatConstants

Namespace BaseTypes.P6.ADRS
Partial Public Class ADRSST02View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Konstrukteure"

    ''' <summary>
    ''' Builds a view directly over a table with no parent row; CreateView uses this overload when
    ''' its parent row is Nothing. Every constructor passes the same view name.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST02Table)
        MyBase.New("ADRS_ADRSST02", CType(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub
    ''' <summary>
    ''' The parent-row overloads differ only in the static type of the parent, so CreateView can
    ''' pass a row on without losing its type; each forwards the row and relation unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSRowView, ByVal relation As ModelRelation)
        MyBase.New("ADRS_ADRSST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ADRSRow, ByVal relation As ModelRelation)
        MyBase.New("ADRS_ADRSST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSST02RowView, ByVal relation As ModelRelation)
        MyBase.New("ADRS_ADRSST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ADRSST02Table.ADRSST02Row, ByVal relation As ModelRelation)
        MyBase.New("ADRS_ADRSST02", parentRow, relation)
    End Sub

#End Region

#Region "Columns"


#End Region

#Region "CreateColumns"
    ''' <summary>
    ''' Looks the table up by the name ADRSST02 and casts it. If the lookup yields Nothing, the
    ''' first column access throws NullReferenceException; a table of another type throws
    ''' InvalidCastException. Each view column wraps the matching table column, so a value set
    ''' through the view lands in that column. Only two of the six table columns are exposed; the
    ''' key columns and IDX stay out of the view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        Dim t As ADRSST02Table = CType(Tables("ADRSST02"), ADRSST02Table)

        Me._ADRSST02_ID_TEXTFColumn = New ModelColumn(Of String, String)("ADRSST02_ID_TEXTF", t.ID_TEXTFColumn, Nothing, Nothing)
        Me.Columns.Add(Me._ADRSST02_ID_TEXTFColumn)
        Me._ADRSST02_VALUE_TEXFColumn = New ModelColumn(Of String, String)("ADRSST02_VALUE_TEXF", t.VALUE_TEXFColumn, Nothing, Nothing)
        Me.Columns.Add(Me._ADRSST02_VALUE_TEXFColumn)
    End Sub
#End Region

#Region "InnerColumns"
    ''' <summary>
    ''' The backing fields stay Nothing until CreateColumns has run, so the public properties return
    ''' Nothing before that.
    ''' </summary>
    Protected _ADRSST02_ID_TEXTFColumn As ModelColumn(Of String, String)
    Public ReadOnly Property ADRSST02_ID_TEXTFColumn() As ModelColumn(Of String, String)
        Get
            Return Me._ADRSST02_ID_TEXTFColumn
        End Get
    End Property
    Protected _ADRSST02_VALUE_TEXFColumn As ModelColumn(Of String, String)
    Public ReadOnly Property ADRSST02_VALUE_TEXFColumn() As ModelColumn(Of String, String)
        Get
            Return Me._ADRSST02_VALUE_TEXFColumn
        End Get
    End Property
#End Region

    ''' <summary>
    ''' muss unbedingt überschrieben werden, weil der Access mal auf die View zugreift und mal auf die Table
    ''' wird z.B. im Report benötigt
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' The cast throws InvalidCastException unless the inner row is an ADRSST02Row, which is
        ' the type the table's NewRow creates.
        Return New ADRSST02RowView(Me, CType(innerRow, ADRSST02Table.ADRSST02Row))
    End Function

    ''' <summary>
    ''' Must stay in step with the row type that NewRow returns, ADRSST02RowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(ADRSST02RowView)
        End Get
    End Property


    Public Class ADRSST02Table
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Konstrukteure"

        ''' <summary>
        ''' Protected and parameterless so Clone can build an empty table without a parent; both
        ''' constructors add the columns before calling InitClass.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSST02")
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As ADRSTable)
            MyBase.New("ADRSST02", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
            AddColumns()
            InitClass()
        End Sub
#End Region

#Region "Clone"
        ''' <summary>
        ''' InitClone receives a fresh table without a parent that already holds its six columns.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New ADRSST02Table)
        End Function
#End Region

#Region "Columns"

        ''' <summary>
        ''' Field initializers run right after the base constructor call and before AddColumns in
        ''' the constructor body, so these ReadOnly columns are never Nothing when they are added.
        ''' PKEY is the only column flagged as primary key. All other columns default to Nothing,
        ''' except IDX, which defaults to 0.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {
.IsPKey = True
}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly ID_TEXTFColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID_TEXTF", Nothing)
        Public ReadOnly VALUE_TEXFColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE_TEXF", Nothing)
#End Region

#Region "Add columns"
        ''' <summary>
        ''' Adds the six columns in a fixed order: the three keys, then IDX, then the two text
        ''' columns.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.REFPKEYMAINColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.ID_TEXTFColumn)
            Me.Columns.Add(Me.VALUE_TEXFColumn)
        End Sub
#End Region

#Region "CreateView"
        ''' <summary>
        ''' The checks run in order and the first matching parent type wins. For example, an ADRSRow
        ''' parent goes to the ADRSRow overload together with parentRelation, while any other row
        ''' type falls through to the base implementation. A Nothing parent ignores parentRelation
        ''' and yields a view over the whole table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New ADRSST02View(Me)
            If TypeOf parentRow Is ADRSRowView Then Return New ADRSST02View(CType(parentRow, ADRSRowView), parentRelation)
            If TypeOf parentRow Is ADRSRow Then Return New ADRSST02View(CType(parentRow, ADRSRow), parentRelation)
            If TypeOf parentRow Is ADRSST02RowView Then Return New ADRSST02View(CType(parentRow, ADRSST02RowView), parentRelation)
            If TypeOf parentRow Is ADRSST02Row Then Return New ADRSST02View(CType(parentRow, ADRSST02Row), parentRelation)

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
#End Region

#Region "InitRow"
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Copies the row's identifier into the primary key column, so every row made by NewRow
            ' has a key before it is returned.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
#End Region

#Region "NewRow"
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSST02Row(Me))
        End Function
#End Region

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ADRSST02Row)
            End Get
        End Property

#Region "TableKind"
        ''' <summary>
        ''' Marks this table as a child table, which matches the constructor that takes a parent
        ''' ADRSTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.Child
            End Get
        End Property
#End Region


        Public Class ADRSST02Row
            Inherits ObroFen.Data.ModelRow

#Region "Konstrukteur"
            Public Sub New(ByVal table As ADRSST02Table)
                MyBase.New(table)
            End Sub
#End Region

#Region "Properties"
            ''' <summary>
            ''' Each typed property casts _container to ADRSST02Table on every access, so using the
            ''' row with any other container throws InvalidCastException.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, ADRSST02Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, ADRSST02Table).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, ADRSST02Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, ADRSST02Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, ADRSST02Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, ADRSST02Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(Me._container, ADRSST02Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(Me._container, ADRSST02Table).IDXColumn, value)
                End Set
            End Property
            Public Property ID_TEXTF() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, ADRSST02Table).ID_TEXTFColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, ADRSST02Table).ID_TEXTFColumn, value)
                End Set
            End Property
            Public Property VALUE_TEXF() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, ADRSST02Table).VALUE_TEXFColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, ADRSST02Table).VALUE_TEXFColumn, value)
                End Set
            End Property
#End Region

        End Class

    End Class

    Partial Public Class ADRSST02RowView
        Inherits ModelRowView


        ''' <summary>
        ''' DisplayName shows the short column name, without the ADRSST02_ prefix, in UI that reads
        ''' property descriptors. Reads and writes go through the view column, which wraps the
        ''' table's ID_TEXTF column, and the cast requires the row to belong to an ADRSST02View.
        ''' </summary>
        <System.ComponentModel.DisplayName("ID_TEXTF")> _
        Public Property ADRSST02_ID_TEXTF() As String
            Get
                Return Me.[Get](Of String)(CType(_container, ADRSST02View).ADRSST02_ID_TEXTFColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, ADRSST02View).ADRSST02_ID_TEXTFColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Same pattern as ADRSST02_ID_TEXTF, routed through the view column that wraps the table's
        ''' VALUE_TEXF column.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUE_TEXF")> _
        Public Property ADRSST02_VALUE_TEXF() As String
            Get
                Return Me.[Get](Of String)(CType(_container, ADRSST02View).ADRSST02_VALUE_TEXFColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, ADRSST02View).ADRSST02_VALUE_TEXFColumn, value)
            End Set
        End Property
    End Class


End Class
End Namespace
