' Gives a flattened, typed view over a parent table, K046ST01Table, and its child table,
' BEAROLLENIDTable, which are linked by the relation K046ST01_BEAROLLENID from the parent's PKEY
' to the child's REFPKEY. CreateColumns pulls the parent's SOURCE column and six string columns of
' the child into one view row shape, which K046ST01RowView reads and writes through typed
' properties. K046ST01Table.CreateView picks one of the view's constructors from the runtime type
' of the parent row. On the table-row side, K046ST01Row.BEAROLLENID_Row gets or creates the single
' child row for a parent, so even a read can add a BEAROLLENID row.
Imports System.ComponentModel
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K046
    Partial Public Class K046ST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Root view bound directly to a table. The four constructors below differ only in the type
        ''' of parentRow, and each passes the same view name; CreateView picks among them by the
        ''' parent row's runtime type.
        ''' </summary>
        Public Sub New(mt As K046ST01Table)
            MyBase.New("K046_K046ST01", mt)
        End Sub
        Public Sub New(parentRow As K046View.K046RowView, relation As ModelRelation)
            MyBase.New("K046_K046ST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As K046View.K046Table.K046Row, relation As ModelRelation)
            MyBase.New("K046_K046ST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As K046ST01RowView, relation As ModelRelation)
            MyBase.New("K046_K046ST01", parentRow, relation)
        End Sub
        Public Sub New(parentRow As K046ST01Table.K046ST01Row, relation As ModelRelation)
            MyBase.New("K046_K046ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Both tables are fetched from _tables by name, so they must be registered under the keys
        ''' "K046ST01" and "BEAROLLENID" before this runs. If a lookup yields Nothing, the member
        ''' access on the lines that follow throws.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim tK046ST01 As K046ST01Table = CType(_tables("K046ST01"), K046ST01Table)
            Dim tBEAROLLENID As BEAROLLENIDTable = CType(_tables("BEAROLLENID"), BEAROLLENIDTable)
            ' Each view column wraps a column of one of the source tables. The string columns pass
            ' an extra Nothing argument that the integer SOURCE column does not. Columns are added
            ' in the order they are built here.
            _K046ST01_SOURCEColumn = New ModelColumn(Of Integer, Integer)("K046ST01_SOURCE", tK046ST01.SOURCEColumn)
            Columns.Add(_K046ST01_SOURCEColumn)
            _BEAROLLENID_VALUEColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUE", tBEAROLLENID.VALUEColumn, Nothing)
            Columns.Add(_BEAROLLENID_VALUEColumn)
            _BEAROLLENID_VALUEFICColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUEFIC", tBEAROLLENID.VALUEFICColumn, Nothing)
            Columns.Add(_BEAROLLENID_VALUEFICColumn)
            _BEAROLLENID_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUEQMODE", tBEAROLLENID.VALUEQMODEColumn, Nothing)
            Columns.Add(_BEAROLLENID_VALUEQMODEColumn)
            _BEAROLLENID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUEINFOCONDPARAM", tBEAROLLENID.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_BEAROLLENID_VALUEINFOCONDPARAMColumn)
            _BEAROLLENID_VALUEDBColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUEDB", tBEAROLLENID.VALUEDBColumn, Nothing)
            Columns.Add(_BEAROLLENID_VALUEDBColumn)
            _BEAROLLENID_VALUE1Column = New ModelColumn(Of String, String)("BEAROLLENID_VALUE1", tBEAROLLENID.VALUE1Column, Nothing)
            Columns.Add(_BEAROLLENID_VALUE1Column)
        End Sub

        ''' <summary>
        ''' The backing fields are assigned only in CreateColumns, so these properties return
        ''' Nothing until that override has run.
        ''' </summary>
        Protected _K046ST01_SOURCEColumn As ModelColumn(Of Integer, Integer)
        Public ReadOnly Property K046ST01_SOURCEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _K046ST01_SOURCEColumn
            End Get
        End Property
        Protected _BEAROLLENID_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BEAROLLENID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BEAROLLENID_VALUEColumn
            End Get
        End Property
        Protected _BEAROLLENID_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BEAROLLENID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BEAROLLENID_VALUEFICColumn
            End Get
        End Property
        Protected _BEAROLLENID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BEAROLLENID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BEAROLLENID_VALUEQMODEColumn
            End Get
        End Property
        Protected _BEAROLLENID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BEAROLLENID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BEAROLLENID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _BEAROLLENID_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BEAROLLENID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BEAROLLENID_VALUEDBColumn
            End Get
        End Property
        Protected _BEAROLLENID_VALUE1Column As ModelColumn(Of String, String)
        Public ReadOnly Property BEAROLLENID_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _BEAROLLENID_VALUE1Column
            End Get
        End Property


        ''' <summary>
        ''' Wraps each underlying table row in a K046ST01RowView. The CType throws
        ''' InvalidCastException if innerRow is any other row type, such as a BEAROLLENIDRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New K046ST01RowView(Me, CType(innerRow, K046ST01Table.K046ST01Row))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K046ST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the parent rows. Its child-table constructor also builds BEAROLLENIDTable and the
        ''' relation to it.
        ''' </summary>
        Public Class K046ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' Used by Clone. It adds only this table's own columns and creates no child table or
            ''' relation itself; anything else the clone gets comes from InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K046ST01")
                AddColumns()
                InitClass()
            End Sub

            ' childTable
            Public Sub New(parentTable As K046View.K046Table)
                ' The order matters here. Columns come first because the relation refers to PKEY.
                ' Child tables come next because Column("BEAROLLENID", "REFPKEY") looks up the
                ' child table just created. InitClass runs last, once columns, children and
                ' relation exist.
                MyBase.New("K046ST01", parentTable)
                AddColumns()
                CreateChildTables()

                CreateRelation("K046ST01_BEAROLLENID", Columns.Column("PKEY"), Column("BEAROLLENID", "REFPKEY"), True)
                InitClass()
            End Sub


            ''' <summary>
            ''' Starts from the protected parameterless constructor and lets InitClone fill in the
            ''' rest.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New K046ST01Table())
            End Function

            ''' <summary>
            ''' The field initializers run right after MyBase.New and before the constructor body
            ''' continues, so these columns exist when AddColumns adds them. PKEY is the column
            ''' flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly SOURCEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("SOURCE", Nothing)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)


            ''' <summary>
            ''' Shared by both constructors. Declaring a new column field has no effect until it is
            ''' added here.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(SOURCEColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
            End Sub


            ''' <summary>
            ''' The local variable is never read. The child table is kept only through what its
            ''' constructor does with Me as its parent table. The method is Overridable, so a
            ''' subclass can build more or different children.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim t_BEAROLLENID = New BEAROLLENIDTable(Me)
            End Sub

            ''' <summary>
            ''' A parentRow of Nothing gives a root view. Otherwise the first TypeOf test that
            ''' matches picks the constructor, and any other row type falls through to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    ' RootView
                    Return New K046ST01View(Me)
                Else
                    If TypeOf parentRow Is K046View.K046RowView Then
                        Return New K046ST01View(CType(parentRow, K046View.K046RowView), parentRelation)
                    ElseIf TypeOf parentRow Is K046View.K046Table.K046Row Then
                        Return New K046ST01View(CType(parentRow, K046View.K046Table.K046Row), parentRelation)
                    ElseIf TypeOf parentRow Is K046ST01RowView Then
                        Return New K046ST01View(CType(parentRow, K046ST01RowView), parentRelation)
                    ElseIf TypeOf parentRow Is K046ST01Row Then
                        Return New K046ST01View(CType(parentRow, K046ST01Row), parentRelation)
                    End If
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function


            ''' <summary>
            ''' Gives each new row a primary key from its RowIdentifier before any caller sees it.
            ''' For rows made by BEAROLLENID_Row, the child's PKEY is then overwritten with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds the row without adding it; callers add it to the table themselves, as
            ''' BEAROLLENID_Row does for the child.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K046ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K046ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' The parent table reports tkMD, while BEAROLLENIDTable reports tkCSV.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.tkMD
                End Get
            End Property

            ''' <summary>
            ''' Typed row of K046ST01Table. Each property casts _container to K046ST01Table, so a
            ''' row held by another table type throws on access.
            ''' </summary>
            Public Class K046ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As K046ST01Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, K046ST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, K046ST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property SOURCE As Integer
                    Get
                        Return [Get](CType(_container, K046ST01Table).SOURCEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, K046ST01Table).SOURCEColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, K046ST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, K046ST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](CType(_container, K046ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, K046ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, K046ST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, K046ST01Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A get-or-create lookup. It finds the child table, then uses the index on REFPKEY
                ''' to collect the child rows whose REFPKEY equals this row's PKEY. If there are
                ''' several, the first one in the index's collection is returned. If there are none,
                ''' it creates one, links it by REFPKEY and adds it to the child table. As a result,
                ''' reading this property, or BEAROLLENID or BEAROLLENID_DESC, can change the data.
                ''' </summary>
                Public ReadOnly Property BEAROLLENID_Row As BEAROLLENIDTable.BEAROLLENIDRow
                    Get
                        ' The child table is fetched by its name, BEAROLLENID, which its
                        ' constructor passes to the base.
                        Dim _t As BEAROLLENIDTable = CType(GetSafeChildTableProperties("BEAROLLENID"), BEAROLLENIDTable)
                        Dim _rows As ModelRowCollection = _t.IndexContainer.GetIndex(New ModelColumn() {_t.REFPKEYColumn}).Rows(PKEY)
                        Dim _result As BEAROLLENIDTable.BEAROLLENIDRow = If(_rows.Count <> 0, CType(_rows(0), BEAROLLENIDTable.BEAROLLENIDRow), Nothing)

                        If _result Is Nothing Then
                            _result = CType(_t.NewRow, BEAROLLENIDTable.BEAROLLENIDRow)
                            ' Guid.ToString("N") gives 32 hex digits with no hyphens. This
                            ' replaces the RowIdentifier key that InitRow assigned.
                            _result.PKEY = Guid.NewGuid.ToString("N")
                            ' Setting REFPKEY is what links the new row to this parent, so the
                            ' next read finds it through the index instead of creating another
                            ' row.
                            _result.REFPKEY = PKEY
                            _t.AddRow(_result)
                            Return _result
                        Else
                            Return _result
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' The stored value lives in the child row's VALUEDB column.
                ''' </summary>
                Public Property BEAROLLENID As String
                    Get
                        Return BEAROLLENID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim rowT As BEAROLLENIDTable.BEAROLLENIDRow = BEAROLLENID_Row
                        ' Writes happen only when the new value differs from VALUEDB, as
                        ' Compare.String decides. Example: with VALUEDB "A", setting "B" writes
                        ' VALUEDB "B" and VALUE "B" and clears VALUE1. Setting "B" again changes
                        ' nothing, and VALUE1 keeps whatever it then holds.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(rowT.VALUEDB, value) Then
                            rowT.VALUEDB = value
                            rowT.VALUE = value
                            rowT.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE. The BEAROLLENID setter keeps VALUE equal to VALUEDB
                ''' until other code writes VALUE directly.
                ''' </summary>
                Public ReadOnly Property BEAROLLENID_DESC As String
                    Get
                        Return BEAROLLENID_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table whose rows point to a K046ST01 parent through REFPKEY. In use,
        ''' BEAROLLENID_Row keeps one row per parent PKEY.
        ''' </summary>
        Public Class BEAROLLENIDTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' Used only by Clone. Like the child-table constructor below, it creates no further
            ''' child tables.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BEAROLLENID")
                AddColumns()
                InitClass()
            End Sub

            ' childTable
            Public Sub New(parentTable As K046ST01Table)
                ' Passing the parent table to the base is what ties this table to K046ST01Table.
                ' K046ST01Table.CreateChildTables depends on it, since it keeps no reference of
                ' its own.
                MyBase.New("BEAROLLENID", parentTable)
                AddColumns()
                InitClass()
            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BEAROLLENIDTable())
            End Function

            ''' <summary>
            ''' The column fields are initialized before the constructor body runs, so AddColumns
            ''' can add them. REFPKEY holds the parent's PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)


            ''' <summary>
            ''' Adds every column field. CreateColumns in the view reads six of them by field:
            ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB and VALUE1.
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
            End Sub


            ''' <summary>
            ''' Sets the primary key to RowIdentifier, the same way the parent table does.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BEAROLLENIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BEAROLLENIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports tkCSV, unlike the parent's tkMD.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.tkCSV
                End Get
            End Property

            ''' <summary>
            ''' Typed row of BEAROLLENIDTable. Each accessor casts _container to BEAROLLENIDTable
            ''' before reading or writing the column.
            ''' </summary>
            Public Class BEAROLLENIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As BEAROLLENIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, BEAROLLENIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEAROLLENIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, BEAROLLENIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEAROLLENIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, BEAROLLENIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, BEAROLLENIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is the column read as BEAROLLENID_DESC. The parent's BEAROLLENID setter
                ''' writes it together with VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, BEAROLLENIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEAROLLENIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, BEAROLLENIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEAROLLENIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, BEAROLLENIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEAROLLENIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, BEAROLLENIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEAROLLENIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the column the parent's BEAROLLENID property reads, and its setter
                ''' compares against it.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, BEAROLLENIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEAROLLENIDTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 is cleared to Nothing whenever the parent's BEAROLLENID setter changes
                ''' VALUEDB.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](CType(_container, BEAROLLENIDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEAROLLENIDTable).VALUE1Column, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class K046ST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each property reads or writes a view column by casting _container to K046ST01View.
            ''' The column fields behind them are set only once CreateColumns has run.
            ''' </summary>
            <DisplayName("SOURCE")>
            Public Property K046ST01_SOURCE As Integer
                Get
                    Return [Get](CType(_container, K046ST01View).K046ST01_SOURCEColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, K046ST01View).K046ST01_SOURCEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name matches the row's BEAROLLENID_DESC property, which also reads the
            ''' child's VALUE column.
            ''' </summary>
            <DisplayName("BEAROLLENID_DESC")>
            Public Property BEAROLLENID_VALUE As String
                Get
                    Return [Get](CType(_container, K046ST01View).BEAROLLENID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, K046ST01View).BEAROLLENID_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("BEAROLLENID_VALUEFIC")>
            Public Property BEAROLLENID_VALUEFIC As String
                Get
                    Return [Get](CType(_container, K046ST01View).BEAROLLENID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, K046ST01View).BEAROLLENID_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("BEAROLLENID_VALUEQMODE")>
            Public Property BEAROLLENID_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, K046ST01View).BEAROLLENID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, K046ST01View).BEAROLLENID_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("BEAROLLENID_VALUEINFOCONDPARAM")>
            Public Property BEAROLLENID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, K046ST01View).BEAROLLENID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, K046ST01View).BEAROLLENID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name matches the row's BEAROLLENID property, which also reads the
            ''' child's VALUEDB column. Writes through this view column bypass that property's
            ''' compare-and-clear logic.
            ''' </summary>
            <DisplayName("BEAROLLENID")>
            Public Property BEAROLLENID_VALUEDB As String
                Get
                    Return [Get](CType(_container, K046ST01View).BEAROLLENID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, K046ST01View).BEAROLLENID_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the child's VALUE1, which the row's BEAROLLENID setter clears whenever VALUEDB
            ''' changes.
            ''' </summary>
            <DisplayName("BEAROLLENID_VALUE1")>
            Public Property BEAROLLENID_VALUE1 As String
                Get
                    Return [Get](CType(_container, K046ST01View).BEAROLLENID_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, K046ST01View).BEAROLLENID_VALUE1Column, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
