' Defines a typed view and its nested table for the AKTEST13 record set on top of the ObroFen
' model-data layer. The view exposes read-only column handles and wraps each inner table row in an
' AKTEST13RowView. The nested AKTEST13Table declares eleven columns. When it is built under an
' AKTE parent table, it also creates eleven child tables and links each child's REFPKEY to this
' table's PKEY. New table rows get their primary key from their RowIdentifier in InitRow, and
' CreateView picks a view constructor from the runtime type of the parent row. The nested row
' class reads and writes its string columns through the owning table's column fields.
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.AKTE

Partial Public Class AKTEST13View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Read-only handle onto one of the view's decimal columns. The getter only returns the backing
    ''' field, so nothing is created or computed on access and callers cannot replace the column.
    ''' The name is the table's BETEIL column with an AKTEST13_ prefix, and the four properties
    ''' after it follow the same pattern for ANTFAK1, ANTFAK2, ANTFAK3 and ANTEIL.
    ''' </summary>
    Public ReadOnly Property AKTEST13_BETEILColumn() As ModelColumn(Of Decimal, Decimal)
        Get
            Return _AKTEST13_BETEILColumn
        End Get
    End Property
    Public ReadOnly Property AKTEST13_ANTFAK1Column() As ModelColumn(Of Decimal, Decimal)
        Get
            Return _AKTEST13_ANTFAK1Column
        End Get
    End Property
    Public ReadOnly Property AKTEST13_ANTFAK2Column() As ModelColumn(Of Decimal, Decimal)
        Get
            Return _AKTEST13_ANTFAK2Column
        End Get
    End Property
    Public ReadOnly Property AKTEST13_ANTFAK3Column() As ModelColumn(Of Decimal, Decimal)
        Get
            Return _AKTEST13_ANTFAK3Column
        End Get
    End Property
    Public ReadOnly Property AKTEST13_ANTEILColumn() As ModelColumn(Of Decimal, Decimal)
        Get
            Return _AKTEST13_ANTEILColumn
        End Get
    End Property
    ''' <summary>
    ''' From here on, the string columns are grouped by a prefix that matches the name of a child
    ''' table created in AKTEST13Table.CreateChildTables. Each group has VALUE, VALUEFIC,
    ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB variants, and each getter hands back its field
    ''' like the decimal ones do.
    ''' </summary>
    Public ReadOnly Property ERFID_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ERFID_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ERFID_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFID_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ERFID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ERFID_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFID_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Five ERFVIELZW groups follow, numbered 1 to 5, and each has the same five string-column
    ''' variants as the ERFID group.
    ''' </summary>
    Public ReadOnly Property ERFVIELZW1_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW3_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW3_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW3_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW3_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW3_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW4_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW4_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW4_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW4_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW4_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW4_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW4_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW4_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW4_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW4_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW5_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW5_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW5_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW5_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW5_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW5_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW5_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW5_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW5_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW5_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' The INFCPAR groups carry three more columns, VALUE1 to VALUE3, on top of the five shared
    ''' variants, so each of these five groups has eight properties.
    ''' </summary>
    Public ReadOnly Property ERFVIELZW1INFCPAR_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1INFCPAR_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1INFCPAR_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1INFCPAR_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1INFCPAR_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1INFCPAR_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1INFCPAR_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1INFCPAR_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1INFCPAR_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1INFCPAR_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1INFCPAR_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1INFCPAR_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1INFCPAR_VALUE2Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1INFCPAR_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1INFCPAR_VALUE3Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1INFCPAR_VALUE3Column
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2INFCPAR_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2INFCPAR_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2INFCPAR_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2INFCPAR_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2INFCPAR_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2INFCPAR_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2INFCPAR_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2INFCPAR_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2INFCPAR_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2INFCPAR_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2INFCPAR_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2INFCPAR_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2INFCPAR_VALUE2Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2INFCPAR_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2INFCPAR_VALUE3Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2INFCPAR_VALUE3Column
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW3INFCPAR_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3INFCPAR_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW3INFCPAR_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3INFCPAR_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW3INFCPAR_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3INFCPAR_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW3INFCPAR_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3INFCPAR_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW3INFCPAR_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3INFCPAR_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW3INFCPAR_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3INFCPAR_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW3INFCPAR_VALUE2Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3INFCPAR_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW3INFCPAR_VALUE3Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3INFCPAR_VALUE3Column
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW4INFCPAR_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW4INFCPAR_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW4INFCPAR_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW4INFCPAR_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW4INFCPAR_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW4INFCPAR_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW4INFCPAR_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW4INFCPAR_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW4INFCPAR_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW4INFCPAR_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW4INFCPAR_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW4INFCPAR_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW4INFCPAR_VALUE2Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW4INFCPAR_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW4INFCPAR_VALUE3Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW4INFCPAR_VALUE3Column
        End Get
    End Property
    ''' <summary>
    ''' The last INFCPAR group matches the ERFVIELZW5INFCPAR child table, which is the final table
    ''' created and related in the table constructor.
    ''' </summary>
    Public ReadOnly Property ERFVIELZW5INFCPAR_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW5INFCPAR_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW5INFCPAR_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW5INFCPAR_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW5INFCPAR_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW5INFCPAR_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW5INFCPAR_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW5INFCPAR_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW5INFCPAR_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW5INFCPAR_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW5INFCPAR_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW5INFCPAR_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW5INFCPAR_VALUE2Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW5INFCPAR_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW5INFCPAR_VALUE3Column() As ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW5INFCPAR_VALUE3Column
        End Get
    End Property

    ''' <summary>
    ''' Turns a row of the underlying table into the row object this view hands out. The CType cast
    ''' requires innerRow to be an AKTEST13Row. A row of any other type makes it throw
    ''' InvalidCastException instead of returning Nothing. The object built here must have the type
    ''' that RowType reports below.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST13RowView(Me, CType(innerRow, AKTEST13Table.AKTEST13Row))
    End Function

    ''' <summary>
    ''' Reports AKTEST13RowView as this view's row type, which matches what NewRow creates. If one
    ''' of the two is changed without the other, they no longer agree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(AKTEST13RowView)
        End Get
    End Property

    Partial Public Class AKTEST13Table
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' VB runs these field initializers after MyBase.New and before the rest of the constructor
        ''' body, so AddColumns always finds every field set. PKEY is the only column marked IsPKey.
        ''' The name strings are what lookups such as Columns.Column("PKEY") in the child-table
        ''' constructor match on, so renaming a string breaks those lookups.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
        ''' <summary>
        ''' IDX is the only integer column. The decimal columns from BETEIL onward mirror the
        ''' AKTEST13_ decimal handles exposed by the view.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX")
        Public ReadOnly BETEILColumn As New ModelColumn(Of Decimal)("BETEIL")
        Public ReadOnly ANTFAK1Column As New ModelColumn(Of Decimal)("ANTFAK1")
        Public ReadOnly ANTFAK2Column As New ModelColumn(Of Decimal)("ANTFAK2")
        Public ReadOnly ANTFAK3Column As New ModelColumn(Of Decimal)("ANTFAK3")
        Public ReadOnly ANTEILColumn As New ModelColumn(Of Decimal)("ANTEIL")


        ' ContextTable constructor
        Protected Sub New()
            ' Builds a table with no parent. It adds the columns but creates no child tables and
            ' no relations, and Clone uses this constructor for its copy.
            MyBase.New("AKTEST13")
            AddColumns()
            InitClass()
        End Sub

        ' Child-Table constructor
        Public Sub New(parentTable As AKTEView.AKTETable)
            ' The order matters here. AddColumns must run before Columns.Column("PKEY") is looked
            ' up. CreateChildTables must run before the relation calls, because each relation
            ' finds its child's REFPKEY column through the child table's name.
            MyBase.New("AKTEST13", parentTable)
            AddColumns()
            CreateChildTables()
            ' Each relation joins this table's PKEY to the REFPKEY column of one child table, and
            ' all eleven calls pass the same final True argument. For example, a row whose PKEY
            ' was set from its RowIdentifier in InitRow pairs with every ERFID row whose REFPKEY
            ' holds that same string.
            CreateRelation("AKTEST13_ERFID", Columns.Column("PKEY"), Column("ERFID", "REFPKEY"), True)
            CreateRelation("AKTEST13_ERFVIELZW1", Columns.Column("PKEY"), Column("ERFVIELZW1", "REFPKEY"), True)
            CreateRelation("AKTEST13_ERFVIELZW2", Columns.Column("PKEY"), Column("ERFVIELZW2", "REFPKEY"), True)
            CreateRelation("AKTEST13_ERFVIELZW3", Columns.Column("PKEY"), Column("ERFVIELZW3", "REFPKEY"), True)
            CreateRelation("AKTEST13_ERFVIELZW4", Columns.Column("PKEY"), Column("ERFVIELZW4", "REFPKEY"), True)
            CreateRelation("AKTEST13_ERFVIELZW5", Columns.Column("PKEY"), Column("ERFVIELZW5", "REFPKEY"), True)
            CreateRelation("AKTEST13_ERFVIELZW1INFCPAR", Columns.Column("PKEY"), Column("ERFVIELZW1INFCPAR", "REFPKEY"), True)
            CreateRelation("AKTEST13_ERFVIELZW2INFCPAR", Columns.Column("PKEY"), Column("ERFVIELZW2INFCPAR", "REFPKEY"), True)
            CreateRelation("AKTEST13_ERFVIELZW3INFCPAR", Columns.Column("PKEY"), Column("ERFVIELZW3INFCPAR", "REFPKEY"), True)
            CreateRelation("AKTEST13_ERFVIELZW4INFCPAR", Columns.Column("PKEY"), Column("ERFVIELZW4INFCPAR", "REFPKEY"), True)
            CreateRelation("AKTEST13_ERFVIELZW5INFCPAR", Columns.Column("PKEY"), Column("ERFVIELZW5INFCPAR", "REFPKEY"), True)

            ' InitClass runs last in both constructors, after the columns are in place and, in
            ' this constructor, after the relations as well.
            InitClass()
        End Sub

        ' table cloning
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The new instance comes from the parameterless constructor, so when it reaches
            ' InitClone it holds columns only. Any child tables or relations the clone ends up
            ' with have to come from InitClone.
            Return MyBase.InitClone(New AKTEST13Table())
        End Function

        ''' <summary>
        ''' Registers the eleven column fields in declaration order. Each constructor calls it once,
        ''' before anything looks up a column by name.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(BETEILColumn)
            Columns.Add(ANTFAK1Column)
            Columns.Add(ANTFAK2Column)
            Columns.Add(ANTFAK3Column)
            Columns.Add(ANTEILColumn)
        End Sub

        ''' <summary>
        ''' Creates one instance of each of the eleven child tables and passes this table as the
        ''' parent. The locals are never read again, so later code can reach each child only through
        ''' this parent and the child's table name. An override must still create tables with the
        ''' names the constructor's relation calls expect, because the constructor looks them up
        ''' right after this method returns.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim childERFID As New ERFIDTable(Me)
            Dim childERFVIELZW1 As New ERFVIELZW1Table(Me)
            Dim childERFVIELZW2 As New ERFVIELZW2Table(Me)
            Dim childERFVIELZW3 As New ERFVIELZW3Table(Me)
            Dim childERFVIELZW4 As New ERFVIELZW4Table(Me)
            Dim childERFVIELZW5 As New ERFVIELZW5Table(Me)
            Dim childERFVIELZW1INFCPAR As New ERFVIELZW1INFCPARTable(Me)
            Dim childERFVIELZW2INFCPAR As New ERFVIELZW2INFCPARTable(Me)
            Dim childERFVIELZW3INFCPAR As New ERFVIELZW3INFCPARTable(Me)
            Dim childERFVIELZW4INFCPAR As New ERFVIELZW4INFCPARTable(Me)
            Dim childERFVIELZW5INFCPAR As New ERFVIELZW5INFCPARTable(Me)

        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow. With no parent row, the
        ''' view covers this table alone. An AKTE row view or row, or an AKTEST13 row view or row,
        ''' gives a view tied to that row through parentRelation. The TypeOf tests run in order and
        ''' the first match wins, so each row-view check comes before the matching plain-row check.
        ''' Any other type falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKTEST13View(Me)
            ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New AKTEST13View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST13View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST13RowView Then
                Return New AKTEST13View(CType(parentRow, AKTEST13RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST13Table.AKTEST13Row Then
                Return New AKTEST13View(CType(parentRow, AKTEST13Table.AKTEST13Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Writes the row's RowIdentifier into PrimaryKeyColumn and returns the same row object. As
        ''' a result, every row built by NewRow starts with a key value that child rows can refer to
        ''' through their REFPKEY.
        ''' </summary>
        Protected Overrides Function InitRow(Result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            Result(PrimaryKeyColumn) = Result.RowIdentifier
            Return Result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Rows are created only through InitRow here, so a row returned by NewRow never lacks
            ' its key.
            Return InitRow(New AKTEST13Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' This must name the same row class that NewRow constructs.
                Return GetType(AKTEST13Row)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports the table kind as SingleRecordTable from PatConstants.enumTableKind.
                ' Nothing in this class checks or limits the number of rows itself.
                Return PatConstants.enumTableKind.SingleRecordTable
            End Get
        End Property

        ' Row specific class
        Public Partial Class AKTEST13Row
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' A row is bound to its AKTEST13Table at construction. The accessors below depend on
            ''' this, because they cast _container back to AKTEST13Table to reach the column fields.
            ''' </summary>
            Public Sub New(table As AKTEST13Table)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' Reads and writes PKEY through the base [Get] and [Set], using the table's column
            ''' field rather than a lookup by name. If _container were not an AKTEST13Table, the
            ''' CType cast would throw InvalidCastException.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](CType(Me._container, AKTEST13Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, AKTEST13Table).PKEYColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The two USERDAT columns use the same [Get]/[Set] pattern as PKEY.
            ''' </summary>
            Public Property USERDATZUIDBER() As String
                Get
                    Return [Get](CType(Me._container, AKTEST13Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, AKTEST13Table).USERDATZUIDBERColumn, value)
                End Set
            End Property


            Public Property USERDATAENIDBER() As String
                Get
                    Return [Get](CType(Me._container, AKTEST13Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, AKTEST13Table).USERDATAENIDBERColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' On this row, REFPKEY and REFPKEYMAIN are plain string columns. The relations built
            ''' in the table constructor use PKEY on this side and the REFPKEY columns of the child
            ''' tables, not this one.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(Me._container, AKTEST13Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, AKTEST13Table).REFPKEYColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Follows the same cast-then-[Get]/[Set] pattern as the accessors above, so it depends
            ''' on the same binding to an AKTEST13Table.
            ''' </summary>
            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](CType(Me._container, AKTEST13Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, AKTEST13Table).REFPKEYMAINColumn, value)
                End Set
            End Property


        End Class ' Row specific class


    End Class 'Table-class


End Class ' View-class

End Namespace
