Imports PatConstants
Imports ObroFen
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.S021
Public Class S021ST03View
    Inherits ObroFen.Data.Specialized.ModelView


#Region " Template Block Columns"
    ' Template Block Columns
    Protected _LNDCODE1_VALUEColumn As ModelColumn(Of String, String)
    Protected _LNDCODE1_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _LNDCODE1_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _LNDCODE1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _LNDCODE1_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

#Region " Automatic Block Constructors:"

    ' Begin Block Constructors()
    Public Sub New(ByVal mt As S021ST03Table)
        ' Every constructor passes the same view name, "S021_S021ST03". Only the source changes:
        ' the table itself, or a parent row with its relation.
        MyBase.New("S021_S021ST03", mt)
    End Sub
    ''' <summary>
    ''' This overload and the next three build the view as the child side of relation, limited to
    ''' parentRow.
    ''' </summary>
    Public Sub New(ByVal parentRow As S021View.S021RowView, ByVal relation As ModelRelation)
        MyBase.New("S021_S021ST03", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As S021View.S021Table.S021Row, ByVal relation As ModelRelation)
        MyBase.New("S021_S021ST03", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As S021ST03RowView, ByVal relation As ModelRelation)
        MyBase.New("S021_S021ST03", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As S021ST03Table.S021ST03Row, ByVal relation As ModelRelation)
        MyBase.New("S021_S021ST03", parentRow, relation)
    End Sub
    ' End Block Constructors()


#End Region

#Region " Automatic Block CreateColumns() - Function (Protected overrides sub CreateColumns)"
    ' Begin Block CreateColumns() - Function (Protected overrides sub CreateColumns)
    Protected Overrides Sub CreateColumns()

#Region " Template Block CreateColumns"
        ' Template Block CreateColumns
        Dim cTbl As LNDCODE1Table = CType(_tables.Value("LNDCODE1"), LNDCODE1Table)
        ' Each view column pairs a view name with the matching column of the LNDCODE1 table, so
        ' rows of this view read and write the linked row's values. The CType above fails with an
        ' exception if the "LNDCODE1" entry is not a LNDCODE1Table.
        _LNDCODE1_VALUEColumn = New ModelColumn(Of String, String)("LNDCODE1_VALUE", cTbl.VALUEColumn)
        ' The view columns are added in the same order as the fields are declared. The public
        ' properties return Nothing until CreateColumns has run.
        Columns.Add(_LNDCODE1_VALUEColumn)
        _LNDCODE1_VALUEFICColumn = New ModelColumn(Of String, String)("LNDCODE1_VALUEFIC", cTbl.VALUEFICColumn)
        Columns.Add(_LNDCODE1_VALUEFICColumn)
        _LNDCODE1_VALUEQMODEColumn = New ModelColumn(Of String, String)("LNDCODE1_VALUEQMODE", cTbl.VALUEQMODEColumn)
        Columns.Add(_LNDCODE1_VALUEQMODEColumn)
        _LNDCODE1_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LNDCODE1_VALUEINFOCONDPARAM", cTbl.VALUEINFOCONDPARAMColumn)
        Columns.Add(_LNDCODE1_VALUEINFOCONDPARAMColumn)
        ' VALUEDB holds the code that the LNDCODE1 row property reads and writes, while VALUE
        ' holds the description.
        _LNDCODE1_VALUEDBColumn = New ModelColumn(Of String, String)("LNDCODE1_VALUEDB", cTbl.VALUEDBColumn)
        Columns.Add(_LNDCODE1_VALUEDBColumn)

#End Region

    End Sub
    ' End Block CreateColumns()
#End Region

#Region " Automatic Block Default Columns"
    ' Begin Block Default Columns
#Region " Template Block Default Columns"
    ' Template Block Default Columns: Public readonly Members
    Public ReadOnly Property LNDCODE1_VALUEColumn() As ModelColumn(Of String, String)
        Get
            ' This field is Nothing until CreateColumns has run.
            Return _LNDCODE1_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property LNDCODE1_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _LNDCODE1_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property LNDCODE1_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _LNDCODE1_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property LNDCODE1_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _LNDCODE1_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property LNDCODE1_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _LNDCODE1_VALUEDBColumn
        End Get
    End Property

#End Region

    ' End Block Default Columns
#End Region

#Region " Methods for Rows Base's"
    ' Begin Block Methods for Rows Base's
#Region " Template Block Methods for Rows Base's"

    ''' <summary>
    ''' innerRow must be a S021ST03Row, or the CType throws. RowType below must stay in step with
    ''' the type built here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New S021ST03RowView(Me, CType(innerRow, S021ST03Table.S021ST03Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            ' This must match the type that NewRow creates.
            Return GetType(S021ST03RowView)
        End Get
    End Property

#End Region

    ' End Block Methods for Rows Base's
#End Region

#Region " Class S021ST03Table Definition"
    ' Begin Class Definition S021ST03Table
    Public Class S021ST03Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region " Template Block Default Columns"
        ' Template Block Default Columns: Public readonly Members
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Both user columns are plain strings, with no checks applied at this level.
        ''' </summary>
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only column typed as Integer. All other columns of this table are strings.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
#End Region

#Region " Automatic Block default Constructors:"
        ' Begin Block default Constructors()
        ' assuming that Class is Table == "S021ST03"

        Protected Sub New()
            ' This constructor creates no child table and no relation. Clone uses it.
            MyBase.New("S021ST03")
#Region " Template Block Default Columns"
            ' Template Block Default Columns: New Code
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
#End Region


            ' Columns are added before InitClass, so it sees the full column set.
            AddColumns()

            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As S021View.S021Table)
            MyBase.New("S021ST03", parentTable)
#Region " Template Block Default Columns"
            ' Template Block Default Columns: New Code
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
#End Region


            AddColumns()

            ' The relation on the next line names the LNDCODE1 table, so the child table is
            ' created first. AddColumns must already have run, because the relation uses this
            ' table's PKEY column.
            CreateChildTables()

            ' Links PKEY of this table to REFPKEY of the LNDCODE1 child table. The LNDCODE1_Row
            ' lookup depends on the same pair of columns.
            CreateRelation("S021ST03_LNDCODE1", Columns.Column("PKEY"), Column("LNDCODE1", "REFPKEY"), True)

            ' InitClass runs last, after the columns, the child table and the relation are in
            ' place.
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The new table is built with the parameterless constructor, so it gets the six
            ' columns but no LNDCODE1 child table or relation of its own.
            Return InitClone(New S021ST03Table())
        End Function

        ' End Block default Constructors()
#End Region

#Region " Automatic Block AddColumns() - Function (Protected sub AddColumns)"
        ' Begin Block AddColumns() - Function (Protected sub AddColumns)
        Protected Sub AddColumns()

#Region " Template Block AddColumns"
            ' Template Block AddColumns
            Columns.Add(PKEYColumn)
            ' The order of Columns.Add sets the column order of the table. PKEY is always added
            ' first.
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
#End Region


        End Sub
        ' End Block AddColumns()
#End Region

#Region " Automatic Block CreateChildTables() - Function (Protected Overridable sub CreateChildTables)"
        ' Begin Block CreateChildTables() - Function (Protected Overridable sub CreateChildTables)
        Protected Overridable Sub CreateChildTables()

#Region " Template Block CreateChildTables"
            ' Template Block CreateChildTables
            Dim ChildTable_LNDCODE1Table As New LNDCODE1Table(Me)
#End Region

        End Sub
        ' End Block CreateChildTables()
#End Region

#Region " Automatic Block CreateView() - Function (Public overloads overrides function)"
        ' Begin Block CreateView() - Function (Public overloads overrides function)
        Public Overloads Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row, the view is built on this table directly. Otherwise the parent
            ' row's type picks the matching constructor.
            If parentRow Is Nothing Then
                Return New S021ST03View(Me)
            ElseIf TypeOf (parentRow) Is S021View.S021RowView Then
                Return New S021ST03View(CType(parentRow, S021View.S021RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is S021View.S021Table.S021Row Then
                Return New S021ST03View(CType(parentRow, S021View.S021Table.S021Row), parentRelation)
            ElseIf TypeOf (parentRow) Is S021ST03View.S021ST03RowView Then
                Return New S021ST03View(CType(parentRow, S021ST03View.S021ST03RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is S021ST03View.S021ST03Table.S021ST03Row Then
                Return New S021ST03View(CType(parentRow, S021ST03View.S021ST03Table.S021ST03Row), parentRelation)
            Else
                ' Any other parent row type is passed to the base class unchanged.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ' End Block CreateView() - Function (Public overloads overrides function)

#End Region

#Region " Automatic Block InitRow() - Function (Protected Overrides sub InitRow(RowBase))"
        ' Begin Block InitRow() - Function (Protected Overrides sub InitRow(RowBase))
        ' assuming that Class is Table == "S021ST03"
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
#Region " Template Block InitRow"
            ' Template Block InitRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

#End Region
            ' The primary key column has been filled from RowIdentifier. The caller may still
            ' overwrite it, as LNDCODE1_Row does with a new GUID.
            Return result
        End Function
        ' End Block InitRow() - Function (Protected Overrides sub InitRow(RowBase))
#End Region

#Region " Automatic Block NewRow() - Function (Public Overrides Function NewRow)"
        ' Begin Block NewRow() - Function (Public Overrides Function NewRow)
        ' assuming that Class is Table == "S021ST03"
        Public Overrides Function NewRow() As ModelRowBase
            ' Every new row goes through InitRow, so it starts with PKEY set to its RowIdentifier.
            Return InitRow(New S021ST03Row(Me))
        End Function
        ' End Block NewRow() - Function (Public Overrides Function NewRow)
#End Region

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' This must match the type that NewRow creates.
                Return GetType(S021ST03Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' S021ST03 is the sub-table under S021. Its own child table, LNDCODE1, is a code
                ' table.
                Return enumTableKind.SubTable
            End Get
        End Property

#Region " Memory Class Row for S021ST03"
#Region " Class Definition for Row S021ST03"
        ' Begin Class Definition for Row S021ST03
        Public Class S021ST03Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As S021ST03Table)
                MyBase.New(table)
            End Sub

#Region " Template Block Default Columns for Memory Class S021ST03Table"
            ' Template Block Default Row Properties PKEY string
            ''' <summary>Read/write access to semantic column PKEY type
            ''' string</summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, S021ST03Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' A new PKEY does not move existing LNDCODE1 rows, which stay linked to the
                    ' old value through REFPKEY.
                    [Set](CType(_container, S021ST03Table).PKEYColumn, value)
                End Set
            End Property

            ' Template Block Default Row Properties USERDATZUIDBER string
            ''' <summary>Read/write access to semantic column USERDATZUIDBER type
            ''' string</summary>
            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](CType(_container, S021ST03Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, S021ST03Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            ' Template Block Default Row Properties USERDATAENIDBER string
            ''' <summary>Read/write access to semantic column USERDATAENIDBER type
            ''' string</summary>
            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](CType(_container, S021ST03Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, S021ST03Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            ' Template Block Default Row Properties REFPKEY string
            ''' <summary>Read/write access to semantic column REFPKEY type
            ''' string</summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, S021ST03Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, S021ST03Table).REFPKEYColumn, value)
                End Set
            End Property

            ' Template Block Default Row Properties REFPKEYMAIN string
            ''' <summary>Read/write access to semantic column REFPKEYMAIN type
            ''' string</summary>
            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](CType(_container, S021ST03Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, S021ST03Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ' Template Block Default Row Properties IDX Integer
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, S021ST03Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, S021ST03Table).IDXColumn, value)
                End Set
            End Property

#End Region

#Region " Automatic Block Default Relational Properties"
            ' Begin Block Default Relational Properties
            '' Begin Block Default Relational Property S021ST03_LNDCODE1 from S021ST03 to LNDCODE1
            Public ReadOnly Property LNDCODE1_Row() As LNDCODE1Table.LNDCODE1Row
                Get
                    ' Looks up the LNDCODE1 rows whose REFPKEY equals this row's PKEY through the
                    ' child table's REFPKEY index. Reading this property can add a row, so even a
                    ' read-only caller changes the child table.
                    Dim ChT As LNDCODE1Table = CType(GetSafeChildTableProperties("LNDCODE1"), LNDCODE1Table)
                    ' An empty result is the normal case for a row whose code has never been read
                    ' or set. It is handled below by creating the child row, not by returning
                    ' Nothing.
                    Dim cwhereRowsHs As ModelRowCollection = ChT.IndexContainer _
                     .GetIndex(New ModelColumn() {ChT.REFPKEYColumn}).Rows(PKEY)

                    'Return the First found row
                    '---------------------------
                    If cwhereRowsHs.Count <> 0 Then
                        ' If several child rows share this REFPKEY, only the first one in the
                        ' index is used. The others are never read or written through this row.
                        Return CType(cwhereRowsHs(0), LNDCODE1Table.LNDCODE1Row)
                    End If
                    ' create a new row in ChildTable when nothing was found.
                    '-------------------------------------------------------
                    Dim nrow As LNDCODE1Table.LNDCODE1Row = CType(ChT.NewRow(), LNDCODE1Table.LNDCODE1Row)
                    ' fill columns of the actual Parent relation defined in S021ST03_LNDCODE1
                    '-----------------------------------------------------------------------
                    nrow.PKEY = Guid.NewGuid().ToString("N")
                    ' The lookup above matches on REFPKEY, so this link must equal the parent's
                    ' PKEY. If the parent's PKEY changes later, this child is no longer found, and
                    ' the next read creates a second one.
                    nrow.REFPKEY = PKEY
                    ' Adding the row to the child table is what lets the next read find it.
                    ' Without this step, every read would build a fresh row that is not attached,
                    ' and a value set through LNDCODE1 would be lost on the next access.
                    ChT.AddRow(nrow)
                    ' The new row has only PKEY and REFPKEY filled. VALUE and VALUEDB keep
                    ' whatever NewRow and InitRow leave in them until LNDCODE1 is set.
                    Return nrow
                End Get
            End Property

            Public Property LNDCODE1 As String
                Get
                    ' The code itself lives in VALUEDB of the linked row. Reading it when no
                    ' linked row exists creates an empty one first.
                    Return LNDCODE1_Row.VALUEDB
                End Get
                Set(value As String)
                    ' The linked row is fetched once, so both columns below are written on the
                    ' same row, even if it was created by this call.
                    Dim row As LNDCODE1Table.LNDCODE1Row = LNDCODE1_Row
                    ' Nothing is written when Compare.String reports the values as equal. This
                    ' keeps an unchanged set from touching the row.
                    If Not Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        ' VALUE is overwritten with the code as well. Right after a set,
                        ' LNDCODE1_DESC returns the code, not a description, until VALUE is filled
                        ' by other code.
                        row.VALUE = value
                    End If
                End Set
            End Property

            Public ReadOnly Property LNDCODE1_DESC() As String
                Get
                    ' The description is the VALUE column of the same linked row. Like LNDCODE1,
                    ' reading it creates the linked row if none exists.
                    Return LNDCODE1_Row.VALUE
                End Get
            End Property
            '' End Block Default Relational Property S021ST03_LNDCODE1 from S021ST03 to LNDCODE1

            ' End Block Default Relational Properties
#End Region
        End Class  ' End Definition Row S021ST03Row
        ' End Class Definition for Row S021ST03
#End Region
#End Region
    End Class ' End Definition Table S021ST03Table
    ' End Class Definition S021ST03Table
#End Region

#Region " Automatic Block ChildTable of S021ST03Table as class LNDCODE1Table"
    ' Begin Block ChildTable of S021ST03Table as class LNDCODE1Table
    Public Class LNDCODE1Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region " Generating Default Columns for class LNDCODE1Table"
        ' Begin Block Generating Default Columns for class LNDCODE1Table
#Region " Template Block Default Columns"
        ' Template Block Default Columns: Public readonly Members
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region
        ' End Block Generating Default Columns for class LNDCODE1Table
#End Region

#Region " Generating Default Constructors for Memory "
        ' Begin Block Default Constructors for Memory
        ' assuming that Class is Table == "LNDCODE1"

        Protected Sub New()
            MyBase.New("LNDCODE1")
#Region " Template Block Default Columns"
            ' Template Block Default Columns: New Code
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
#End Region


            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' This table has no child tables of its own, so this constructor creates no child table or
        ''' relation. It only adds its eight columns and calls InitClass.
        ''' </summary>
        Public Sub New(ByVal parentTable As S021ST03Table)
            MyBase.New("LNDCODE1", parentTable)
#Region " Template Block Default Columns"
            ' Template Block Default Columns: New Code
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
#End Region


            AddColumns()

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Like the parameterless constructor it calls, the clone is not tied to a parent
            ' S021ST03Table.
            Return InitClone(New LNDCODE1Table())
        End Function

        ' End Block Default Constructors for Memory
#End Region

#Region " Automatic Block AddColumns() - Function (Protected sub AddColumns)"
        ' Begin Block AddColumns() - Function (Protected sub AddColumns)
        Protected Sub AddColumns()

#Region " Template Block AddColumns"
            ' Template Block AddColumns
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
#End Region


        End Sub
        ' End Block AddColumns()
#End Region


#Region " Automatic Block InitRow() - Function (Protected Overrides sub InitRow(RowBase))"
        ' Begin Block InitRow() - Function (Protected Overrides sub InitRow(RowBase))
        ' assuming that Class is Table == "LNDCODE1"
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
#Region " Template Block InitRow"
            ' Template Block InitRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

#End Region
            Return result
        End Function
        ' End Block InitRow() - Function (Protected Overrides sub InitRow(RowBase))
#End Region

#Region " Automatic Block NewRow() - Function (Public Overrides Function NewRow)"
        ' Begin Block NewRow() - Function (Public Overrides Function NewRow)
        ' assuming that Class is Table == "LNDCODE1"
        Public Overrides Function NewRow() As ModelRowBase
            ' The row gets its RowIdentifier as PKEY here. When LNDCODE1_Row creates a row, it
            ' then replaces PKEY with Guid.NewGuid().ToString("N"), a 32-character hex string
            ' without hyphens.
            Return InitRow(New LNDCODE1Row(Me))
        End Function
        ' End Block NewRow() - Function (Public Overrides Function NewRow)
#End Region

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' This must match the type that NewRow creates.
                Return GetType(LNDCODE1Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' The LNDCODE1 table is marked as a code table. Its parent S021ST03 table is a
                ' sub-table.
                Return enumTableKind.CodeTable
            End Get
        End Property

#Region " Memory Class Row for LNDCODE1"
#Region " Class Definition for Row LNDCODE1"
        ' Begin Class Definition for Row LNDCODE1
        Public Class LNDCODE1Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As LNDCODE1Table)
                MyBase.New(table)
            End Sub

#Region " Template Block Default Columns for Memory Class LNDCODE1Table"
            ' Template Block Default Row Properties PKEY string
            ''' <summary>Read/write access to semantic column PKEY type
            ''' string</summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, LNDCODE1Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, LNDCODE1Table).PKEYColumn, value)
                End Set
            End Property

            ' Template Block Default Row Properties REFPKEY string
            ''' <summary>Read/write access to semantic column REFPKEY type
            ''' string</summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, LNDCODE1Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, LNDCODE1Table).REFPKEYColumn, value)
                End Set
            End Property

            ' Template Block Default Row Properties IDX Integer
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, LNDCODE1Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, LNDCODE1Table).IDXColumn, value)
                End Set
            End Property

            ' Template Block Default Row Properties VALUE string
            ''' <summary>Read/write access to semantic column VALUE type
            ''' string</summary>
            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, LNDCODE1Table).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, LNDCODE1Table).VALUEColumn, value)
                End Set
            End Property

            ' Template Block Default Row Properties VALUEFIC string
            ''' <summary>Read/write access to semantic column VALUEFIC type
            ''' string</summary>
            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, LNDCODE1Table).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, LNDCODE1Table).VALUEFICColumn, value)
                End Set
            End Property

            ' Template Block Default Row Properties VALUEQMODE string
            ''' <summary>Read/write access to semantic column VALUEQMODE type
            ''' string</summary>
            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, LNDCODE1Table).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, LNDCODE1Table).VALUEQMODEColumn, value)
                End Set
            End Property

            ' Template Block Default Row Properties VALUEINFOCONDPARAM string
            ''' <summary>Read/write access to semantic column VALUEINFOCONDPARAM type
            ''' string</summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, LNDCODE1Table).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, LNDCODE1Table).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ' Template Block Default Row Properties VALUEDB string
            ''' <summary>Read/write access to semantic column VALUEDB type
            ''' string</summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, LNDCODE1Table).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, LNDCODE1Table).VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class  ' End Definition Row LNDCODE1Row
        ' End Class Definition for Row LNDCODE1
#End Region
#End Region
    End Class ' End Definition Table LNDCODE1Table
    ' End Child Table for LNDCODE1Table of Parent S021ST03Table
#End Region


#Region " Row Views for S021ST03"
    Partial Public Class S021ST03RowView
        Inherits ModelRowView

#Region " Template Block Default RowView Columns"
        ' Template Block Default RowView Columns
        ''' <summary>Read/write access to Column LNDCODE1_VALUE
        ''' </summary>
        <System.ComponentModel.DisplayName("LNDCODE1_DESC")>
        Public Property LNDCODE1_VALUE As String
            Get
                ' The column is shown as "LNDCODE1_DESC" because it carries VALUE, the same value
                ' that the LNDCODE1_DESC row property returns.
                Return [Get](CType(_container, S021ST03View).LNDCODE1_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, S021ST03View).LNDCODE1_VALUEColumn, value)
            End Set
        End Property

        ' Template Block Default RowView Columns
        ''' <summary>Read/write access to Column LNDCODE1_VALUEFIC
        ''' </summary>
        <System.ComponentModel.DisplayName("LNDCODE1_VALUEFIC")>
        Public Property LNDCODE1_VALUEFIC As String
            Get
                Return [Get](CType(_container, S021ST03View).LNDCODE1_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, S021ST03View).LNDCODE1_VALUEFICColumn, value)
            End Set
        End Property

        ' Template Block Default RowView Columns
        ''' <summary>Read/write access to Column LNDCODE1_VALUEQMODE
        ''' </summary>
        <System.ComponentModel.DisplayName("LNDCODE1_VALUEQMODE")>
        Public Property LNDCODE1_VALUEQMODE As String
            Get
                Return [Get](CType(_container, S021ST03View).LNDCODE1_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, S021ST03View).LNDCODE1_VALUEQMODEColumn, value)
            End Set
        End Property

        ' Template Block Default RowView Columns
        ''' <summary>Read/write access to Column LNDCODE1_VALUEINFOCONDPARAM
        ''' </summary>
        <System.ComponentModel.DisplayName("LNDCODE1_VALUEINFOCONDPARAM")>
        Public Property LNDCODE1_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, S021ST03View).LNDCODE1_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, S021ST03View).LNDCODE1_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ' Template Block Default RowView Columns
        ''' <summary>Read/write access to Column LNDCODE1_VALUEDB
        ''' </summary>
        <System.ComponentModel.DisplayName("LNDCODE1")>
        Public Property LNDCODE1_VALUEDB As String
            Get
                ' The column is shown as "LNDCODE1" because it carries VALUEDB, the same value
                ' that the LNDCODE1 row property reads and writes.
                Return [Get](CType(_container, S021ST03View).LNDCODE1_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This writes VALUEDB alone. Unlike the LNDCODE1 row property, it does not copy
                ' the code into VALUE.
                [Set](CType(_container, S021ST03View).LNDCODE1_VALUEDBColumn, value)
            End Set
        End Property

        ' End Block Default RowView Column
#End Region

    End Class  ' End Definition Row S021ST03RowView
#End Region

End Class ' End Definition View of Table S021ST03Table

End Namespace
