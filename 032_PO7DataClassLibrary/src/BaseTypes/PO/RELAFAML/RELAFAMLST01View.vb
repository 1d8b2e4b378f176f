' Builds a data model in which each RELAFAMLST01 row is paired with a row in a RELAID child table,
' and shows the pair as one flat view. RELAFAMLST01Table defines the main columns. When it is
' built under a RELAFAML parent table, it also creates the RELAID child table and a relation from
' its PKEY to the child's REFPKEY. RELAFAMLST01Row reaches the child through RELAID_Row, which
' looks up the row by REFPKEY and inserts one with a fresh GUID key when none is found.
' RELAFAMLST01View joins the two integer main columns and thirteen RELAID string columns into one
' column list, which RELAFAMLST01RowView reads through typed properties. The table's CreateView
' picks the view constructor from the runtime type of the parent row.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen

Namespace BaseTypes.PO.RELAFAML
''' <summary>
''' The view takes its columns from two tables that CreateColumns fetches by name from _tables, the
''' main RELAFAMLST01 table and its RELAID child, so one view row carries main values and linked
''' values side by side.
''' </summary>
Public Class RELAFAMLST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Integer view columns fed from the main table's LEVELOFFSET and REVERSEDIRECTION columns.
    ''' Like all column fields here, they are assigned only in CreateColumns and stay Nothing until
    ''' the base view calls it.
    ''' </summary>
    Protected _RELAFAMLST01_LEVELOFFSETColumn As ModelColumn(Of Integer, Integer) ' as source as target
    Protected _RELAFAMLST01_REVERSEDIRECTIONColumn As ModelColumn(Of Integer, Integer) ' as source as target

    ''' <summary>
    ''' String view columns fed from thirteen of the RELAID table's columns. PKEY, REFPKEY and IDX
    ''' of that table are not projected, so the view carries no link keys of its own.
    ''' </summary>
    Protected _RELAID_VALUEColumn As ModelColumn(Of String, String) ' as source as target
    Protected _RELAID_VALUEFICColumn As ModelColumn(Of String, String) ' as source as target
    Protected _RELAID_VALUEQMODEColumn As ModelColumn(Of String, String) ' as source as target
    Protected _RELAID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String) ' as source as target
    Protected _RELAID_VALUEDBColumn As ModelColumn(Of String, String) ' as source as target
    Protected _RELAID_VALUE1Column As ModelColumn(Of String, String) ' as source as target
    Protected _RELAID_VALUE2Column As ModelColumn(Of String, String) ' as source as target
    Protected _RELAID_VALUE3Column As ModelColumn(Of String, String) ' as source as target
    Protected _RELAID_VALUE4Column As ModelColumn(Of String, String) ' as source as target
    Protected _RELAID_VALUE5Column As ModelColumn(Of String, String) ' as source as target
    Protected _RELAID_VALUE6Column As ModelColumn(Of String, String) ' as source as target
    Protected _RELAID_VALUE7Column As ModelColumn(Of String, String) ' as source as target
    Protected _RELAID_VALUE8Column As ModelColumn(Of String, String) ' as source as target

#Region "Construktor"
    ''' <summary>
    ''' Builds an unscoped view over the whole table. CreateView takes this path when it gets no
    ''' parent row. Every constructor passes the same view name, "RELAFAML_RELAFAMLST01", to the
    ''' base class.
    ''' </summary>
    Public Sub New(ByVal mt As RELAFAMLST01Table)
        MyBase.New("RELAFAML_RELAFAMLST01", mt)
    End Sub

    ''' <summary>
    ''' Builds a view scoped to a parent row through a relation. This overload and the three after
    ''' it differ only in the parent row type they accept, and each matches one branch of
    ''' RELAFAMLST01Table.CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As RELAFAMLView.RELAFAMLRowView, ByVal relation As ModelRelation)
        MyBase.New("RELAFAML_RELAFAMLST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same scoping as the row-view overload, but it takes the parent as a plain RELAFAML table row
    ''' instead of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As RELAFAMLView.RELAFAMLTable.RELAFAMLRow, ByVal relation As ModelRelation)
        MyBase.New("RELAFAML_RELAFAMLST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A RELAFAMLST01 row view can itself be the parent, so the view can be nested under rows of
    ''' its own type.
    ''' </summary>
    Public Sub New(ByVal parentRow As RELAFAMLST01RowView, ByVal relation As ModelRelation)
        MyBase.New("RELAFAML_RELAFAMLST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a raw RELAFAMLST01 table row as the parent, the fourth type that CreateView checks.
    ''' </summary>
    Public Sub New(ByVal parentRow As RELAFAMLST01Table.RELAFAMLST01Row, ByVal relation As ModelRelation)
        MyBase.New("RELAFAML_RELAFAMLST01", parentRow, relation)
    End Sub
#End Region

#Region "Spaltendefinitionen"
    ''' <summary>
    ''' Fills Columns when the base view asks for it. It needs _tables to already hold entries under
    ''' the keys "RELAFAMLST01" and "RELAID", and the DirectCasts need those entries to be of the
    ''' two table types defined below.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim mtRELAFAMLST01 As RELAFAMLST01Table = DirectCast(_tables.Value("RELAFAMLST01"), RELAFAMLST01Table)
        Dim mtRELAID As RELAIDTable = DirectCast(_tables.Value("RELAID"), RELAIDTable)

        ' Each view column pairs a prefixed view name with its source column on the main table.
        ' The order of the Columns.Add calls is the order the view exposes its columns in.
        _RELAFAMLST01_LEVELOFFSETColumn = New ModelColumn(Of Integer, Integer)("RELAFAMLST01_LEVELOFFSET", mtRELAFAMLST01.LEVELOFFSETColumn, Nothing, 0)
        Columns.Add(_RELAFAMLST01_LEVELOFFSETColumn)
        _RELAFAMLST01_REVERSEDIRECTIONColumn = New ModelColumn(Of Integer, Integer)("RELAFAMLST01_REVERSEDIRECTION", mtRELAFAMLST01.REVERSEDIRECTIONColumn, Nothing, 0)
        Columns.Add(_RELAFAMLST01_REVERSEDIRECTIONColumn)

        ' RELAID_VALUE is labelled "RELAID_DESC" in the row view and RELAID_VALUEDB is labelled
        ' "RELAID". This mirrors RELAFAMLST01Row, whose RELAID_DESC reads VALUE and whose RELAID
        ' reads VALUEDB.
        _RELAID_VALUEColumn = New ModelColumn(Of String, String)("RELAID_VALUE", mtRELAID.VALUEColumn, Nothing, Nothing)
        Columns.Add(_RELAID_VALUEColumn)
        _RELAID_VALUEFICColumn = New ModelColumn(Of String, String)("RELAID_VALUEFIC", mtRELAID.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_RELAID_VALUEFICColumn)
        _RELAID_VALUEQMODEColumn = New ModelColumn(Of String, String)("RELAID_VALUEQMODE", mtRELAID.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_RELAID_VALUEQMODEColumn)
        _RELAID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RELAID_VALUEINFOCONDPARAM", mtRELAID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_RELAID_VALUEINFOCONDPARAMColumn)
        _RELAID_VALUEDBColumn = New ModelColumn(Of String, String)("RELAID_VALUEDB", mtRELAID.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_RELAID_VALUEDBColumn)
        ' VALUE1 through VALUE8 are the RELAID columns that RELAIDTable.AddColumns tags with a
        ' "ColFunction" extended property, and the RELAID setter resets them when the link value
        ' changes.
        _RELAID_VALUE1Column = New ModelColumn(Of String, String)("RELAID_VALUE1", mtRELAID.VALUE1Column, Nothing, Nothing)
        Columns.Add(_RELAID_VALUE1Column)
        _RELAID_VALUE2Column = New ModelColumn(Of String, String)("RELAID_VALUE2", mtRELAID.VALUE2Column, Nothing, Nothing)
        Columns.Add(_RELAID_VALUE2Column)
        _RELAID_VALUE3Column = New ModelColumn(Of String, String)("RELAID_VALUE3", mtRELAID.VALUE3Column, Nothing, Nothing)
        Columns.Add(_RELAID_VALUE3Column)
        _RELAID_VALUE4Column = New ModelColumn(Of String, String)("RELAID_VALUE4", mtRELAID.VALUE4Column, Nothing, Nothing)
        Columns.Add(_RELAID_VALUE4Column)
        _RELAID_VALUE5Column = New ModelColumn(Of String, String)("RELAID_VALUE5", mtRELAID.VALUE5Column, Nothing, Nothing)
        Columns.Add(_RELAID_VALUE5Column)
        _RELAID_VALUE6Column = New ModelColumn(Of String, String)("RELAID_VALUE6", mtRELAID.VALUE6Column, Nothing, Nothing)
        Columns.Add(_RELAID_VALUE6Column)
        _RELAID_VALUE7Column = New ModelColumn(Of String, String)("RELAID_VALUE7", mtRELAID.VALUE7Column, Nothing, Nothing)
        Columns.Add(_RELAID_VALUE7Column)
        _RELAID_VALUE8Column = New ModelColumn(Of String, String)("RELAID_VALUE8", mtRELAID.VALUE8Column, Nothing, Nothing)
        Columns.Add(_RELAID_VALUE8Column)

    End Sub

    ''' <summary>
    ''' These read-only properties give RELAFAMLST01RowView its access to the column objects. Each
    ''' row-view accessor casts its container to this view and reads or writes through the matching
    ''' property.
    ''' </summary>
    Public ReadOnly Property RELAFAMLST01_LEVELOFFSETColumn() As ModelColumn(Of Integer, Integer)
        Get
            Return _RELAFAMLST01_LEVELOFFSETColumn
        End Get
    End Property
    Public ReadOnly Property RELAFAMLST01_REVERSEDIRECTIONColumn() As ModelColumn(Of Integer, Integer)
        Get
            Return _RELAFAMLST01_REVERSEDIRECTIONColumn
        End Get
    End Property

    Public ReadOnly Property RELAID_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _RELAID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property RELAID_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _RELAID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property RELAID_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _RELAID_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property RELAID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _RELAID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property RELAID_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _RELAID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property RELAID_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _RELAID_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property RELAID_VALUE2Column() As ModelColumn(Of String, String)
        Get
            Return _RELAID_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property RELAID_VALUE3Column() As ModelColumn(Of String, String)
        Get
            Return _RELAID_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property RELAID_VALUE4Column() As ModelColumn(Of String, String)
        Get
            Return _RELAID_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property RELAID_VALUE5Column() As ModelColumn(Of String, String)
        Get
            Return _RELAID_VALUE5Column
        End Get
    End Property

    Public ReadOnly Property RELAID_VALUE6Column() As ModelColumn(Of String, String)
        Get
            Return _RELAID_VALUE6Column
        End Get
    End Property

    Public ReadOnly Property RELAID_VALUE7Column() As ModelColumn(Of String, String)
        Get
            Return _RELAID_VALUE7Column
        End Get
    End Property

    Public ReadOnly Property RELAID_VALUE8Column() As ModelColumn(Of String, String)
        Get
            Return _RELAID_VALUE8Column
        End Get
    End Property

#End Region

#Region "NewRow"
    ''' <summary>
    ''' Wraps a table row in the typed row view. The DirectCast only succeeds when innerRow is a
    ''' RELAFAMLST01Row, which is the type the table's NewRow produces.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New RELAFAMLST01RowView(Me, DirectCast(innerRow, RELAFAMLST01Table.RELAFAMLST01Row))
    End Function

    ''' <summary>
    ''' Reports the row view class instead of the table row class, so callers that inspect RowType
    ''' see the flattened type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(RELAFAMLST01RowView)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Table of main rows with eight columns and PKEY as key. The parameterless constructor builds
    ''' only the columns and serves Clone. The constructor that takes a RELAFAML parent also creates
    ''' the RELAID child table and the relation to it.
    ''' </summary>
    Public Class RELAFAMLST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Column objects are ReadOnly fields, assigned once in each constructor before AddColumns
        ''' registers them. The row classes reach them by casting their container to this table
        ''' type.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly LEVELOFFSETColumn As ModelColumn(Of Integer)
        Public ReadOnly REVERSEDIRECTIONColumn As ModelColumn(Of Integer)

#Region "Constructor"
        ''' <summary>
        ''' Used by Clone through InitClone. It builds and registers the columns but creates no
        ''' RELAID child table and no relation of its own.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RELAFAMLST01")

            ' PKEY is flagged as the key column. InitRow fills the primary key column of each new
            ' row with its RowIdentifier.
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            LEVELOFFSETColumn = New ModelColumn(Of Integer)("LEVELOFFSET")
            REVERSEDIRECTIONColumn = New ModelColumn(Of Integer)("REVERSEDIRECTION")

            ' AddColumns has to run after every column field is assigned, because it adds the
            ' fields themselves to Columns. InitClass comes last, once the columns exist.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Constructor for a table placed under a RELAFAML parent. The steps run in a fixed order:
        ''' columns are assigned, AddColumns registers them, the child table is created, the
        ''' relation is created, and InitClass finishes the setup.
        ''' </summary>
        Public Sub New(ByVal parentTable As RELAFAMLView.RELAFAMLTable)
            MyBase.New("RELAFAMLST01", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            LEVELOFFSETColumn = New ModelColumn(Of Integer)("LEVELOFFSET")
            REVERSEDIRECTIONColumn = New ModelColumn(Of Integer)("REVERSEDIRECTION")

            Me.AddColumns()

            ' Has to come before CreateRelation. The relation looks up the child's REFPKEY column
            ' through Me.Column("RELAID", "REFPKEY"), which can resolve only once a child table
            ' named "RELAID" exists under this table.
            Me.CreateChildTables()

            ' Names the relation "RELAFAMLST01_RELAID" and pairs this table's PKEY with the
            ' child's REFPKEY. RELAID_Row uses the same pairing when it searches the child's
            ' REFPKEY index for Me.PKEY.
            Me.CreateRelation("RELAFAMLST01_RELAID", Columns.Column("PKEY"), Me.Column("RELAID", "REFPKEY"), True)

            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Creates the empty copy with the protected parameterless constructor and lets the base
        ''' InitClone fill it in.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RELAFAMLST01Table())
        End Function
#End Region

#Region "Spaltendefinitionen"
        ''' <summary>
        ''' Registration order sets the column order of the table, with PKEY first and the two
        ''' integer columns last.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(LEVELOFFSETColumn)
            Columns.Add(REVERSEDIRECTIONColumn)
        End Sub
#End Region
        ''' <summary>
        ''' Overridable so that a derived table can create other child tables. The new RELAIDTable
        ''' receives Me as its parent and is kept in no field, so later code reaches it only by the
        ''' name "RELAID".
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim rel_RELAFAMLST01_RELAID As RELAIDTable = New RELAIDTable(Me)
        End Sub
#Region "Views"
        ''' <summary>
        ''' Chooses the view constructor by checking the runtime type of parentRow in a fixed order.
        ''' For example, a RELAFAMLST01RowView parent fails the two RELAFAML checks and matches the
        ''' third, giving a view nested under a row of the same kind.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row the result is the unscoped table view, and parentRelation is not
            ' used.
            If parentRow Is Nothing Then
                Return New RELAFAMLST01View(Me)
            ElseIf TypeOf parentRow Is RELAFAMLView.RELAFAMLRowView Then
                Return New RELAFAMLST01View(DirectCast(parentRow, RELAFAMLView.RELAFAMLRowView), parentRelation)
            ElseIf TypeOf parentRow Is RELAFAMLView.RELAFAMLTable.RELAFAMLRow Then
                Return New RELAFAMLST01View(DirectCast(parentRow, RELAFAMLView.RELAFAMLTable.RELAFAMLRow), parentRelation)
            ElseIf TypeOf parentRow Is RELAFAMLST01RowView Then
                Return New RELAFAMLST01View(DirectCast(parentRow, RELAFAMLST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is RELAFAMLST01Table.RELAFAMLST01Row Then
                Return New RELAFAMLST01View(DirectCast(parentRow, RELAFAMLST01Table.RELAFAMLST01Row), parentRelation)
            End If
            ' Any parent row type not listed above is handed to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
#End Region

#Region "NewRow"
        ''' <summary>
        ''' Gives each new row its RowIdentifier as primary key value, so the row has a key as soon
        ''' as NewRow returns, before it is added to the table.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Runs each new typed row through InitRow, so a row from NewRow always arrives with its
        ''' key already set.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RELAFAMLST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(RELAFAMLST01Row)
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Marks this as a main table. RELAIDTable reports ChildLinkTable for the child side of the
        ''' same relation.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.MainTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row for the main table. Each accessor casts _container to RELAFAMLST01Table to
        ''' reach the column objects, so the row must belong to a table of that type.
        ''' </summary>
        Public Class RELAFAMLST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As RELAFAMLST01Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Holds the value InitRow copied from RowIdentifier. RELAID_Row matches child rows
            ''' against this value through REFPKEY.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, RELAFAMLST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAFAMLST01Table).PKEYColumn, value)
                End Set
            End Property
            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](DirectCast(_container, RELAFAMLST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAFAMLST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](DirectCast(_container, RELAFAMLST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAFAMLST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, RELAFAMLST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAFAMLST01Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](DirectCast(_container, RELAFAMLST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAFAMLST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, RELAFAMLST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, RELAFAMLST01Table).IDXColumn, value)
                End Set
            End Property
            Public Property LEVELOFFSET As Integer
                Get
                    Return [Get](DirectCast(_container, RELAFAMLST01Table).LEVELOFFSETColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, RELAFAMLST01Table).LEVELOFFSETColumn, value)
                End Set
            End Property
            Public Property REVERSEDIRECTION As Integer
                Get
                    Return [Get](DirectCast(_container, RELAFAMLST01Table).REVERSEDIRECTIONColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, RELAFAMLST01Table).REVERSEDIRECTIONColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Finds the RELAID row whose REFPKEY equals this row's PKEY through the child table's
            ''' index on REFPKEY, and takes the first match if there are several. When none is
            ''' found, reading this property adds a new link row, so RELAID and RELAID_DESC can also
            ''' change the child table just by being read. The lookup runs again on every call.
            ''' </summary>
            Public ReadOnly Property RELAID_Row As RELAIDTable.RELAIDRow
                Get
                    Dim thisRow As RELAIDTable.RELAIDRow
                    Dim childTable As RELAIDTable = DirectCast(GetSafeChildTableProperties("RELAID"), RELAIDTable)

                    ' GetSafeChildTableProperties finds the child table by its name. The index
                    ' lookup returns a collection, which is empty when no child row carries this
                    ' PKEY.
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        thisRow = DirectCast(rows(0), RELAIDTable.RELAIDRow)
                    Else
                        ' NewRow passes through RELAIDTable.InitRow, which sets the child's PKEY
                        ' to its RowIdentifier. The next line then overwrites that key.
                        thisRow = DirectCast(childTable.NewRow(), RELAIDTable.RELAIDRow)
                        ' The "N" format gives 32 hexadecimal digits without hyphens, so rows
                        ' created here get a GUID key instead of their row identifier.
                        thisRow.PKEY = System.Guid.NewGuid.ToString("N")
                        ' REFPKEY is set before AddRow, so the row already points at its owning
                        ' main row when it joins the child table.
                        thisRow.REFPKEY = Me.PKEY
                        childTable.AddRow(thisRow)
                    End If

                    Return thisRow
                End Get
            End Property

            ''' <summary>
            ''' Stores the link value in the child's VALUEDB. Both getter and setter go through
            ''' RELAID_Row, so they create the link row when it is missing.
            ''' </summary>
            Public Property RELAID As String
                Get
                    Return RELAID_Row.VALUEDB
                End Get
                Set(newValue As String)
                    Dim linkRow As RELAIDTable.RELAIDRow = RELAID_Row()
                    ' Compare.String decides whether the value really changed. For example, with
                    ' VALUEDB "A", assigning "B" sets VALUEDB and VALUE to "B" and clears VALUE1
                    ' to VALUE8, while assigning "A" again leaves all ten columns as they were.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(linkRow.VALUEDB, newValue) Then
                        linkRow.VALUEDB = newValue

                        ' VALUE is set to the same new value, so RELAID_DESC returns what RELAID
                        ' holds until other code writes VALUE separately.
                        linkRow.VALUE = newValue

                        ' Clearing the eight VALUEn columns on each real change keeps values from
                        ' the previous VALUEDB from staying on the link row next to the new one.
                        linkRow.VALUE1 = Nothing
                        linkRow.VALUE2 = Nothing
                        linkRow.VALUE3 = Nothing
                        linkRow.VALUE4 = Nothing
                        linkRow.VALUE5 = Nothing
                        linkRow.VALUE6 = Nothing
                        linkRow.VALUE7 = Nothing
                        linkRow.VALUE8 = Nothing

                    End If
                    linkRow = Nothing
                End Set
            End Property


            ''' <summary>
            ''' Reads VALUE from the link row. Like RELAID, it adds the link row if none exists yet.
            ''' </summary>
            Public ReadOnly Property RELAID_DESC As String
                Get
                    Return RELAID_Row.VALUE
                End Get
            End Property

        End Class
    End Class
    ''' <summary>
    ''' Child link table for RELAFAMLST01 rows, with each row pointing at its owner through REFPKEY.
    ''' It defines sixteen columns, creates no child tables or relations of its own, and is built
    ''' either under a RELAFAMLST01Table or without a parent for Clone.
    ''' </summary>
    Public Class RELAIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' ReadOnly column fields, assigned in each constructor. RELAIDRow reaches them by casting
        ''' its container to this table type.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ModelColumn(Of String)
        Public ReadOnly VALUE4Column As ModelColumn(Of String)
        Public ReadOnly VALUE5Column As ModelColumn(Of String)
        Public ReadOnly VALUE6Column As ModelColumn(Of String)
        Public ReadOnly VALUE7Column As ModelColumn(Of String)
        Public ReadOnly VALUE8Column As ModelColumn(Of String)

#Region "Constructor"
        ''' <summary>
        ''' Used only through Clone. It registers the columns without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RELAID")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            VALUE4Column = New ModelColumn(Of String)("VALUE4")
            VALUE5Column = New ModelColumn(Of String)("VALUE5")
            VALUE6Column = New ModelColumn(Of String)("VALUE6")
            VALUE7Column = New ModelColumn(Of String)("VALUE7")
            VALUE8Column = New ModelColumn(Of String)("VALUE8")

            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Constructor called from RELAFAMLST01Table.CreateChildTables. Passing the parent table to
        ''' the base constructor is what lets the parent later find this table under the name
        ''' "RELAID".
        ''' </summary>
        Public Sub New(ByVal parentTable As RELAFAMLST01Table)
            MyBase.New("RELAID", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            VALUE4Column = New ModelColumn(Of String)("VALUE4")
            VALUE5Column = New ModelColumn(Of String)("VALUE5")
            VALUE6Column = New ModelColumn(Of String)("VALUE6")
            VALUE7Column = New ModelColumn(Of String)("VALUE7")
            VALUE8Column = New ModelColumn(Of String)("VALUE8")

            Me.AddColumns()

            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Builds the empty copy with the parameterless constructor and passes it to InitClone, as
        ''' the parent table's Clone does.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RELAIDTable())
        End Function
#End Region

#Region "Spaltendefinitionen"
        ''' <summary>
        ''' Registers all sixteen columns in a fixed order. VALUE1 through VALUE8 are each tagged
        ''' right after being added, with a "ColFunction" entry in ExtendedProperties that other
        ''' code can read by that key.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            Columns.Add(VALUE1Column)
            VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
            Columns.Add(VALUE3Column)
            VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
            Columns.Add(VALUE4Column)
            VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
            Columns.Add(VALUE5Column)
            VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
            Columns.Add(VALUE6Column)
            VALUE6Column.ExtendedProperties("ColFunction") = "UP"
            Columns.Add(VALUE7Column)
            VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
            Columns.Add(VALUE8Column)
            VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"
        End Sub
#End Region

#Region "NewRow"
        ''' <summary>
        ''' Sets the key to the RowIdentifier, as in the parent table. Rows created by
        ''' RELAFAMLST01Row.RELAID_Row get that key replaced by a GUID string straight afterwards.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RELAIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(RELAIDRow)
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Marks this table as the link side of the relation that RELAFAMLST01Table creates.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.ChildLinkTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row for the link table. Each accessor casts _container to RELAIDTable, so the row
        ''' must belong to a table of that type.
        ''' </summary>
        Public Class RELAIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As RELAIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the PKEY of the owning RELAFAMLST01 row. The parent table's relation and the
            ''' REFPKEY index lookup in RELAID_Row both match on this column.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, RELAIDTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Written together with VALUEDB by the RELAID setter on the main row, and read back by
            ''' RELAID_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The value the main row's RELAID property returns and compares against when it is
            ''' assigned.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 through VALUE8 are reset to Nothing whenever the main row's RELAID is set to
            ''' a different value.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).VALUE1Column, value)
                End Set
            End Property
            Public Property VALUE2 As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).VALUE2Column, value)
                End Set
            End Property
            Public Property VALUE3 As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).VALUE3Column, value)
                End Set
            End Property
            Public Property VALUE4 As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).VALUE4Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).VALUE4Column, value)
                End Set
            End Property
            Public Property VALUE5 As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).VALUE5Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).VALUE5Column, value)
                End Set
            End Property
            Public Property VALUE6 As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).VALUE6Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).VALUE6Column, value)
                End Set
            End Property
            Public Property VALUE7 As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).VALUE7Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).VALUE7Column, value)
                End Set
            End Property
            Public Property VALUE8 As String
                Get
                    Return [Get](DirectCast(_container, RELAIDTable).VALUE8Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, RELAIDTable).VALUE8Column, value)
                End Set
            End Property

        End Class
    End Class

    ''' <summary>
    ''' Anzeigefenster-View zur Tabelle 'RELAFAMLST01'.
    ''' </summary>
    Partial Public Class RELAFAMLST01RowView
        Inherits ModelRowView

#Region "Properties"
        ''' <summary>
        ''' Each row-view property casts _container to RELAFAMLST01View and reads or writes through
        ''' that view's column property. The DisplayName attribute from System.ComponentModel
        ''' supplies the label shown for the property.
        ''' </summary>
        <DisplayName("LEVELOFFSET")>
        Public Property RELAFAMLST01_LEVELOFFSET As Integer
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAFAMLST01_LEVELOFFSETColumn)
            End Get
            Set(ByVal value As Integer)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAFAMLST01_LEVELOFFSETColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Reads the main table's REVERSEDIRECTION through the view column built in CreateColumns.
        ''' </summary>
        <DisplayName("REVERSEDIRECTION")>
        Public Property RELAFAMLST01_REVERSEDIRECTION As Integer
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAFAMLST01_REVERSEDIRECTIONColumn)
            End Get
            Set(ByVal value As Integer)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAFAMLST01_REVERSEDIRECTIONColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled "RELAID_DESC" although the property name ends in VALUE. This matches
        ''' RELAFAMLST01Row.RELAID_DESC, which also reads the child's VALUE column.
        ''' </summary>
        <DisplayName("RELAID_DESC")>
        Public Property RELAID_VALUE As String
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAID_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("RELAID_VALUEFIC")>
        Public Property RELAID_VALUEFIC As String
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAID_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("RELAID_VALUEQMODE")>
        Public Property RELAID_VALUEQMODE As String
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAID_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("RELAID_VALUEINFOCONDPARAM")>
        Public Property RELAID_VALUEINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled "RELAID" because VALUEDB is the column that RELAFAMLST01Row.RELAID reads and
        ''' writes.
        ''' </summary>
        <DisplayName("RELAID")>
        Public Property RELAID_VALUEDB As String
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAID_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE1 through VALUE8 keep their own names as labels. They map one to one onto the
        ''' tagged RELAID columns.
        ''' </summary>
        <DisplayName("RELAID_VALUE1")>
        Public Property RELAID_VALUE1 As String
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE1Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE1Column, value)
            End Set
        End Property

        <DisplayName("RELAID_VALUE2")>
        Public Property RELAID_VALUE2 As String
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE2Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE2Column, value)
            End Set
        End Property

        <DisplayName("RELAID_VALUE3")>
        Public Property RELAID_VALUE3 As String
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE3Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE3Column, value)
            End Set
        End Property

        <DisplayName("RELAID_VALUE4")>
        Public Property RELAID_VALUE4 As String
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE4Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE4Column, value)
            End Set
        End Property

        <DisplayName("RELAID_VALUE5")>
        Public Property RELAID_VALUE5 As String
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE5Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE5Column, value)
            End Set
        End Property

        <DisplayName("RELAID_VALUE6")>
        Public Property RELAID_VALUE6 As String
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE6Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE6Column, value)
            End Set
        End Property

        <DisplayName("RELAID_VALUE7")>
        Public Property RELAID_VALUE7 As String
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE7Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE7Column, value)
            End Set
        End Property

        <DisplayName("RELAID_VALUE8")>
        Public Property RELAID_VALUE8 As String
            Get
                Return [Get](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE8Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, RELAFAMLST01View).RELAID_VALUE8Column, value)
            End Set
        End Property

#End Region

    End Class

End Class
End Namespace
