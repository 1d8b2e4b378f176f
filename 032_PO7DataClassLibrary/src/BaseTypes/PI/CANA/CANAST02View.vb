' Defines a parent table CANAST02Table, its child table TXTIDTable and a flattened CANAST02View
' over both. The child is linked by TXTID.REFPKEY pointing at the parent's PKEY. A table built
' with a parent table adds its columns, creates its child table, registers the "CANAST02_TXTID"
' relation and then calls InitClass. CreateView chooses a view constructor by the runtime type of
' the parent row. CreateColumns maps the parent's TXTVALUE and five TXTID columns into view
' columns, which CANAST02RowView then reads and writes. On the table side, CANAST02Row reaches its
' single TXTID child through TXTID_Row, which creates that child when it is missing.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions
Imports System.Linq
Namespace BaseTypes.PI.CANA
Partial Public Class CANAST02View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-side columns, assigned only in CreateColumns; until that runs each is Nothing, and so
    ''' are the matching public properties that CANAST02RowView reads through.
    ''' </summary>
    Protected _TXTVALUEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Every constructor passes the same view name "CANA_CANAST02". This overload builds a view
    ''' over a table directly with no parent row, which is what CreateView uses when parentRow is
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As CANAST02View.CANAST02Table)
        MyBase.New("CANA_CANAST02", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the parent's type, so CreateView can pass a
    ''' CANA row or a CANAST02 row, either as a row view or as a table row, without converting it
    ''' first.
    ''' </summary>
    Public Sub New(ByVal parentRow As CANAView.CANARowView, ByVal relation As ModelRelation)
        MyBase.New("CANA_CANAST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CANAView.CANATable.CANARow, ByVal relation As ModelRelation)
        MyBase.New("CANA_CANAST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CANAST02View.CANAST02RowView, ByVal relation As ModelRelation)
        MyBase.New("CANA_CANAST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CANAST02View.CANAST02Table.CANAST02Row, ByVal relation As ModelRelation)
        MyBase.New("CANA_CANAST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Both tables are fetched from _tables by name, so the keys "CANAST02" and "TXTID" must equal
    ''' the names given to the table constructors or the lookup fails. Each TXTID column gets a
    ''' "TXTID_" prefix in the view, so TXTID.VALUE appears as TXTID_VALUE and cannot clash with a
    ''' parent column.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim mtCANAST02 As CANAST02Table = CType(_tables.Value("CANAST02"), CANAST02Table)
        Dim mtTXTID As TXTIDTable = CType(_tables.Value("TXTID"), TXTIDTable)

        _TXTVALUEColumn = New ModelColumn(Of String, String)("TXTVALUE", mtCANAST02.TXTVALUEColumn, Nothing, Nothing)
        Columns.Add(_TXTVALUEColumn)
        _TXTID_VALUEColumn = New ModelColumn(Of String, String)("TXTID_VALUE", mtTXTID.VALUEColumn, Nothing, Nothing)
        Columns.Add(_TXTID_VALUEColumn)
        _TXTID_VALUEFICColumn = New ModelColumn(Of String, String)("TXTID_VALUEFIC", mtTXTID.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_TXTID_VALUEFICColumn)
        _TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTID_VALUEQMODE", mtTXTID.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_TXTID_VALUEQMODEColumn)
        _TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", mtTXTID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)
        _TXTID_VALUEDBColumn = New ModelColumn(Of String, String)("TXTID_VALUEDB", mtTXTID.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_TXTID_VALUEDBColumn)
    End Sub

    Public ReadOnly Property TXTVALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _TXTVALUEColumn
        End Get
    End Property

    Public ReadOnly Property TXTID_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _TXTID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property TXTID_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _TXTID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property TXTID_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _TXTID_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _TXTID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property TXTID_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _TXTID_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner table row in the typed row view; the CType throws InvalidCastException if
    ''' innerRow is not a CANAST02Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New CANAST02RowView(Me, CType(innerRow, CANAST02View.CANAST02Table.CANAST02Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(CANAST02RowView)
        End Get
    End Property

    ''' <summary>
    ''' Parent table: its rows carry PKEY, the owner references REFPKEY and REFPKEYMAIN, the
    ''' ordering value IDX and the text TXTVALUE.
    ''' </summary>
    Public Class CANAST02Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' These column objects are field initializers, which VB runs right after MyBase.New, so
        ''' they already exist when the constructors call AddColumns. PKEY is the only key column
        ''' here; IDX defaults to 0 and the string columns default to Nothing.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly TXTVALUEColumn As New ModelColumn(Of String)("TXTVALUE", Nothing)

        ''' <summary>
        ''' Parameterless constructor used only by Clone; unlike the public one it creates no child
        ''' table and registers no relation.
        ''' </summary>
        Protected Sub New()
            MyBase.new("CANAST02")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The order is required: CreateRelation looks up "PKEY" in Columns, so AddColumns must
        ''' come first, and it resolves Me.Column("TXTID", "REFPKEY"), so the child table must
        ''' already exist. InitClass runs last, once the structure is complete.
        ''' </summary>
        Public Sub New(ByVal parentTable As CANAView.CANATable)
            MyBase.New("CANAST02", parentTable)
            AddColumns()
            CreateChildTables()
            CreateRelation("CANAST02_TXTID", Columns.Column("PKEY"), Me.Column("TXTID", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy starts from the protected constructor, so it has columns but no TXTID child or
        ''' relation from this code; anything further comes from InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New CANAST02Table())
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(TXTVALUEColumn)
        End Sub

        ''' <summary>
        ''' The new TXTIDTable is handed this table as its parent and the local is not used again;
        ''' the child is found later by the name "TXTID" through Column and
        ''' GetSafeChildTableProperties. Being Overridable, a subclass can change which child tables
        ''' are built.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim tTXTID As New TXTIDTable(CType(ME, CANAST02Table))
        End Sub

        ''' <summary>
        ''' With no parent row the view covers this whole table. Otherwise the branches test the
        ''' four known parent row types in turn, and any other type goes to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New CANAST02View(Me)
            ElseIf TypeOf parentRow Is CANAView.CANARowView Then
                Return New CANAST02View(CType(parentRow, CANAView.CANARowView), parentRelation)
            ElseIf TypeOf parentRow Is CANAView.CANATable.CANARow Then
                Return New CANAST02View(CType(parentRow, CANAView.CANATable.CANARow), parentRelation)
            ElseIf TypeOf parentRow Is CANAST02View.CANAST02RowView Then
                Return New CANAST02View(CType(parentRow, CANAST02View.CANAST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is CANAST02Table.CANAST02Row Then
                Return New CANAST02View(CType(parentRow, CANAST02View.CANAST02Table.CANAST02Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Every new row gets its primary key from its RowIdentifier before base initialisation, so
        ''' PKEY is never left Nothing on a row created through NewRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return MyBase.InitRow(result)
        End Function

        ''' <summary>
        ''' Creating rows through this method, rather than constructing CANAST02Row directly, is
        ''' what applies the InitRow key assignment.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New CANAST02Row(CType(ME, CANAST02View.CANAST02Table)))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CANAST02Row)
            End Get
        End Property

        ''' <summary>
        ''' The literal 1 is converted to enumTableKind; TXTIDTable returns 2 for the child level.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return 1
            End Get
        End Property

        ''' <summary>
        ''' Each property casts _container to CANAST02Table and reads or writes through that table's
        ''' column field, so a row whose container is another table type throws on access.
        ''' </summary>
        Public Class CANAST02Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As CANAST02Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, CANAST02Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, CANAST02Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As String
                Get
                    Return [Get](Of String)(CType(_container, CANAST02Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, CANAST02Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As String
                Get
                    Return [Get](Of String)(CType(_container, CANAST02Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, CANAST02Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, CANAST02Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, CANAST02Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](Of String)(CType(_container, CANAST02Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, CANAST02Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, CANAST02Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, CANAST02Table).IDXColumn, value)
                End Set
            End Property

            Public Property TXTVALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, CANAST02Table).TXTVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, CANAST02Table).TXTVALUEColumn, value)
                End Set
            End Property

        #Region "Child fields and properties"
            ''' <summary>
            ''' Finds the TXTID child through the index on REFPKEY, using this row's PKEY as the
            ''' key. A nonzero Count is True in VB, and then the first match is returned and any
            ''' further matches are ignored. With no match the getter creates a child: NewRow first
            ''' sets PKEY from RowIdentifier, then it is overwritten with a GUID in "N" form (32 hex
            ''' digits, no hyphens), REFPKEY is set to this PKEY, and the row is added. As a result,
            ''' merely reading this property can add a row.
            ''' </summary>
            Public ReadOnly Property TXTID_Row() As TXTIDTable.TXTIDRow
                Get
                    Dim mtTXTID As TXTIDTable = CType(GetSafeChildTableProperties("TXTID"), TXTIDTable)

                    Dim ttRows As ObroFen.Data.Collections.ModelRowCollection = mtTXTID.IndexContainer.GetIndex(mtTXTID.REFPKEYColumn).Rows(PKEY)

                    Dim trRow As TXTIDTable.TXTIDRow

                    If ttRows.Count Then
                        trRow = CType(ttRows.Item(0), TXTIDTable.TXTIDRow)
                    Else
                        trRow = mtTXTID.NewRow()
                        trRow.PKEY = System.Guid.NewGuid().ToString("N")

                        trRow.REFPKEY = PKEY
                        mtTXTID.AddRow(trRow)
                    End If

                    Return trRow
                End Get
            End Property

            ''' <summary>
            ''' Holds the stored value in the child's VALUEDB column. The setter goes through
            ''' TXTID_Row, so it may create the child, and it writes only when Compare.String
            ''' reports a difference. Then it copies the same value into VALUE as well. Example:
            ''' VALUEDB is "A" and VALUE is "Alpha"; setting "A" changes nothing, while setting "B"
            ''' makes both columns "B".
            ''' </summary>
            Public Property TXTID() As String
                Get
                    Return TXTID_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim row As TXTIDTable.TXTIDRow = TXTID_Row

                    If Not Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns the child's VALUE column, shown under the name TXTID_DESC. Like TXTID, it
            ''' goes through TXTID_Row and so can create the child row on first read.
            ''' </summary>
            Public ReadOnly Property TXTID_DESC() As String
                Get
                    Return TXTID_Row.VALUE
                End Get
            End Property
        #End Region
        End Class
    End Class

    ''' <summary>
    ''' Child table: one row per parent, found by REFPKEY, holding VALUE, VALUEDB and three further
    ''' text columns.
    ''' </summary>
    Public Class TXTIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parameterless constructor used only by Clone, building a table with no parent.
        ''' </summary>
        Protected Sub New()
            MyBase.new("TXTID")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Only a CANAST02Table can be the parent. No child tables are created below this level.
        ''' </summary>
        Public Sub New(ByVal parentTable As CANAST02Table)
            MyBase.New("TXTID", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New TXTIDTable())
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Same rule as the parent table: the key starts as RowIdentifier. TXTID_Row later
        ''' overwrites it with a GUID when it creates a child.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return MyBase.InitRow(result)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New TXTIDRow(CType(ME, CANAST02View.TXTIDTable)))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(TXTIDRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return 2
            End Get
        End Property

        ''' <summary>
        ''' Each property casts _container to TXTIDTable and reads or writes the matching column
        ''' field.
        ''' </summary>
        Public Class TXTIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As TXTIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, TXTIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, TXTIDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, TXTIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, TXTIDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, TXTIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, TXTIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, TXTIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, TXTIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, TXTIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, TXTIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, TXTIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, TXTIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, TXTIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, TXTIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, TXTIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, TXTIDTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class CANAST02RowView
        Inherits ModelRowView

        ''' <summary>
        ''' Row-view properties cast _container to CANAST02View and go through the view columns set
        ''' up in CreateColumns, not through the table rows directly.
        ''' </summary>
        <System.ComponentModel.DisplayName("TXTVALUE")> Public Property TXTVALUE() As String
            Get
                Return [Get](Of String)(CType(_container, CANAST02View).TXTVALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, CANAST02View).TXTVALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as "TXTID_DESC", the same name as the table row property that also returns the
        ''' child's VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("TXTID_DESC")> Public Property TXTID_VALUE() As String
            Get
                Return [Get](Of String)(CType(_container, CANAST02View).TXTID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, CANAST02View).TXTID_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("TXTID_VALUEFIC")> Public Property TXTID_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(_container, CANAST02View).TXTID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, CANAST02View).TXTID_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("TXTID_VALUEQMODE")> Public Property TXTID_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(_container, CANAST02View).TXTID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, CANAST02View).TXTID_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("TXTID_VALUEINFOCONDPARAM")> Public Property TXTID_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(_container, CANAST02View).TXTID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, CANAST02View).TXTID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as "TXTID", matching CANAST02Row.TXTID, which also reads VALUEDB. Unlike that
        ''' setter, this one writes only the VALUEDB view column and leaves VALUE unchanged.
        ''' </summary>
        <System.ComponentModel.DisplayName("TXTID")> Public Property TXTID_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(_container, CANAST02View).TXTID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, CANAST02View).TXTID_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
