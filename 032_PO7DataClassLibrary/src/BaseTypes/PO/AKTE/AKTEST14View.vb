' Presents rows of the AKTEST14 sub-table through a view that also shows text-id values held in a
' separate C01TXTID child table. AKTEST14Table stores the row's own columns. When it is built
' under an AKTE parent table, it also creates the C01TXTID table and a relation from its PKEY to
' that table's REFPKEY. CreateColumns maps six view columns onto one sub-table column and five
' child-table columns, and NewRow wraps each inner AKTEST14Row in an AKTEST14RowView. On the row,
' C01TXTID_Row finds the matching child row through a REFPKEY index and creates and adds one if
' none exists, so reading C01TXTID or C01TXTID_DESC can change the child table.
Imports System.ComponentModel

Imports ObroFen.Collections.Generic
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.AKTE

    ''' <summary>
    ''' View named "AKTE_AKTEST14" in every constructor; it combines AKTEST14 rows with their
    ''' C01TXTID child values.
    ''' </summary>
    Public Class AKTEST14View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Builds a view over the table itself with no parent row; CreateView uses this overload
        ''' when parentRow is Nothing.
        ''' </summary>
        Sub New(ByVal mt As AKTEST14Table)
            MyBase.New("AKTE_AKTEST14", mt)
        End Sub
        ''' <summary>
        ''' This and the next three constructors differ only in the static type of the parent row;
        ''' each casts it to ModelRowBase and passes the relation to the base view, and CreateView
        ''' chooses one by the parent's runtime type.
        ''' </summary>
        Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST14", CType(parentRow, ModelRowBase), relation)
        End Sub
        Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST14", CType(parentRow, ModelRowBase), relation)
        End Sub
        ''' <summary>
        ''' Overload for a parent that is itself an AKTEST14 row view, so a view of this type can
        ''' hang under a row of the same type.
        ''' </summary>
        Sub New(ByVal parentRow As AKTEST14RowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST14", CType(parentRow, ModelRowBase), relation)
        End Sub
        Sub New(ByVal parentRow As AKTEST14Table.AKTEST14Row, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST14", CType(parentRow, ModelRowBase), relation)
        End Sub

        ''' <summary>
        ''' Looks up both source tables by name in _tables, so entries under "AKTEST14" and
        ''' "C01TXTID" must exist before this runs; each ModelColumn pairs a view column name with
        ''' the source column it reads, and the order of Columns.Add gives the view's column order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim t_AKTEST14 As AKTEST14Table = _tables.Value("AKTEST14")
            Dim t_C01TXTID As C01TXTIDTable = _tables.Value("C01TXTID")

            ' Only TXTVALUE comes from the sub-table (its C01TXTVALUE column); the five columns
            ' that follow come from the child table and carry the TXTID_ prefix.
            _TXTVALUEColumn = New ModelColumn(Of String, String)("TXTVALUE", t_AKTEST14.C01TXTVALUEColumn)
            Columns.Add(_TXTVALUEColumn)

            ' TXTID_VALUE reads the child's VALUE column, the same value AKTEST14Row exposes as
            ' C01TXTID_DESC.
            _TXTID_VALUEColumn = New ModelColumn(Of String, String)("TXTID_VALUE", t_C01TXTID.VALUEColumn)
            Columns.Add(_TXTID_VALUEColumn)

            _TXTID_VALUEFICColumn = New ModelColumn(Of String, String)("TXTID_VALUEFIC", t_C01TXTID.VALUEFICColumn)
            Columns.Add(_TXTID_VALUEFICColumn)

            _TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTID_VALUEQMODE", t_C01TXTID.VALUEQMODEColumn)
            Columns.Add(_TXTID_VALUEQMODEColumn)

            _TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", t_C01TXTID.VALUEINFOCONDPARAMColumn)
            Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)

            ' TXTID_VALUEDB reads VALUEDB, the value AKTEST14Row exposes as C01TXTID.
            _TXTID_VALUEDBColumn = New ModelColumn(Of String, String)("TXTID_VALUEDB", t_C01TXTID.VALUEDBColumn)
            Columns.Add(_TXTID_VALUEDBColumn)
        End Sub


#Region "Columns"
        ''' <summary>
        ''' These backing fields are assigned only in CreateColumns, so each property below returns
        ''' Nothing until that override has run.
        ''' </summary>
        Protected _TXTVALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TXTVALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTVALUEColumn
            End Get
        End Property

        Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TXTID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEColumn
            End Get
        End Property

        Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TXTID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEFICColumn
            End Get
        End Property

        Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TXTID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEQMODEColumn
            End Get
        End Property

        Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TXTID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEDBColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps an inner row in the typed row view; the CType assumes the inner row came from
        ''' AKTEST14Table, and any other row type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New AKTEST14RowView(Me, CType(innerRow, AKTEST14Table.AKTEST14Row))
        End Function
        ''' <summary>
        ''' Reports the wrapper type, not the inner AKTEST14Row type, which the table's own RowType
        ''' returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTEST14RowView)
            End Get
        End Property

#Region "Table and Row"

        ''' <summary>
        ''' Storage table for AKTEST14 rows; TableKind marks it as a sub-table, and its constructor
        ''' with a parent also attaches the C01TXTID child table.
        ''' </summary>
        Public Class AKTEST14Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the primary key and InitRow fills it from RowIdentifier; IDX defaults to 0
            ''' and every string column defaults to Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly C01TXTVALUEColumn As New ModelColumn(Of String)("C01TXTVALUE", Nothing)

            ''' <summary>
            ''' Protected constructor used by Clone; it adds the columns but skips CreateChildTables
            ''' and the C01TXTID relation that the parent-table constructor sets up.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTEST14")

                Call AddColumns()
                Call InitClass()
            End Sub

            ''' <summary>
            ''' The order matters: columns first, then child tables, then the relation, because
            ''' Column("C01TXTID", "REFPKEY") can only resolve once the child table exists;
            ''' InitClass runs last, after the structure is complete.
            ''' </summary>
            Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New("AKTEST14", parentTable)

                Call AddColumns()
                Call CreateChildTables()

                CreateRelation("AKTEST14_C01TXTID", Columns.Column("PKEY"), Column("C01TXTID", "REFPKEY"), True)
                Call InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parameterless constructor, so this class's code gives it
            ''' no child table or relation before InitClone runs.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST14Table())
            End Function
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(C01TXTVALUEColumn)
            End Sub
            ''' <summary>
            ''' Constructing C01TXTIDTable with Me as its parent is what attaches it; this class
            ''' keeps no field for it and reaches it later by name, as C01TXTID_Row does.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim childTable As New C01TXTIDTable(Me)
            End Sub

            ''' <summary>
            ''' Checks run in order and the first match wins; for example, a parent of type
            ''' AKTEST14RowView falls through the two AKTE checks and gets the AKTEST14RowView
            ''' overload, and any parent type not listed goes to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then Return New AKTEST14View(Me)
                If TypeOf (parentRow) Is AKTEView.AKTERowView Then Return New AKTEST14View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                If TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then Return New AKTEST14View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                If TypeOf (parentRow) Is AKTEST14RowView Then Return New AKTEST14View(CType(parentRow, AKTEST14RowView), parentRelation)
                If TypeOf (parentRow) Is AKTEST14Row Then Return New AKTEST14View(CType(parentRow, AKTEST14Row), parentRelation)

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            ''' <summary>
            ''' Seeds the primary key with the row's RowIdentifier, so every new row has a PKEY that
            ''' C01TXTID_Row can later copy into a child's REFPKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function
            ''' <summary>
            ''' Creates and initializes a row but does not add it; C01TXTID_Row shows that adding a
            ''' row to its table is a separate AddRow call.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTEST14Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(AKTEST14Row)
                End Get
            End Property
            ''' <summary>
            ''' Sub-table kind here, while C01TXTIDTable reports TChildTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.TSubTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row; every property casts _container to AKTEST14Table to find its column, so
            ''' the row must belong to a table of that type.
            ''' </summary>
            Public Class AKTEST14Row
                Inherits ObroFen.Data.ModelRow

                Sub New(ByVal table As AKTEST14Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, AKTEST14Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST14Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER() As String
                    Get
                        Return [Get](CType(_container, AKTEST14Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST14Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER() As String
                    Get
                        Return [Get](CType(_container, AKTEST14Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST14Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, AKTEST14Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST14Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN() As String
                    Get
                        Return [Get](CType(_container, AKTEST14Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST14Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, AKTEST14Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, AKTEST14Table).IDXColumn, value)
                    End Set
                End Property
                Public Property C01TXTVALUE() As String
                    Get
                        Return [Get](CType(_container, AKTEST14Table).C01TXTVALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST14Table).C01TXTVALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds this row's text-id child by looking up the REFPKEY index with this row's
                ''' PKEY, and creates the child if none is found; a plain read can therefore add a
                ''' row to the C01TXTID table.
                ''' </summary>
                Public ReadOnly Property C01TXTID_Row() As C01TXTIDTable.C01TXTIDRow
                    Get
                        Dim result As C01TXTIDTable.C01TXTIDRow
                        Dim t_C01TXTID As C01TXTIDTable = CType(MyBase.GetSafeChildTableProperties("C01TXTID"), C01TXTIDTable)
                        Dim rows As ModelRowCollection = t_C01TXTID.IndexContainer.GetIndex(t_C01TXTID.REFPKEYColumn).Rows(PKEY)

                        ' Count is an Integer that VB converts to Boolean here, so any nonzero
                        ' count takes the first matching row and further matches are ignored.
                        If rows.Count Then
                            result = CType(rows(0), C01TXTIDTable.C01TXTIDRow)
                        Else
                            ' A new child gets its PKEY from InitRow first; the next line replaces
                            ' it with a fresh GUID in "N" format, 32 hex digits without hyphens.
                            result = CType(t_C01TXTID.NewRow, C01TXTIDTable.C01TXTIDRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Copying PKEY into REFPKEY links the child back to this row and lets
                            ' the index lookup above find it on the next call, so only one child
                            ' is created.
                            result.REFPKEY = PKEY
                            t_C01TXTID.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Get returns the child's stored VALUEDB; set writes the same value into both
                ''' VALUEDB and VALUE, and only when Compare.String reports it differs from the
                ''' current VALUEDB.
                ''' </summary>
                Public Property C01TXTID() As String
                    Get
                        Return C01TXTID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)

                        ' The With block evaluates C01TXTID_Row once, so the lookup, and any
                        ' creation of a child row, happens once per set.
                        With C01TXTID_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Display text of the text id, read from the child's VALUE column; the C01TXTID
                ''' setter keeps it equal to VALUEDB until VALUE is changed some other way.
                ''' </summary>
                Public ReadOnly Property C01TXTID_DESC() As String
                    Get
                        Return C01TXTID_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table that holds one or more text-id rows per AKTEST14 row, keyed back to it
        ''' through REFPKEY.
        ''' </summary>
        Public Class C01TXTIDTable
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
            ''' Protected constructor used by Clone; columns only, with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("C01TXTID")

                Call AddColumns()
                Call InitClass()
            End Sub
            ''' <summary>
            ''' This constructor adds columns only; the relation that joins this table to its parent
            ''' is created by AKTEST14Table's constructor, not here.
            ''' </summary>
            Sub New(ByVal parentTable As AKTEST14Table)
                MyBase.New("C01TXTID", parentTable)

                Call AddColumns()
                Call InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New C01TXTIDTable())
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
            ''' Sets PKEY from RowIdentifier, just as AKTEST14Table does; C01TXTID_Row then
            ''' overwrites it with a GUID for the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New C01TXTIDRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(C01TXTIDRow)
                End Get
            End Property
            ''' <summary>
            ''' Child-table kind, in contrast to the TSubTable kind of AKTEST14Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.TChildTable
                End Get
            End Property

            ''' <summary>
            ''' Typed child row; every property casts _container to C01TXTIDTable to find its
            ''' column.
            ''' </summary>
            Public Class C01TXTIDRow
                Inherits ObroFen.Data.ModelRow

                Sub New(ByVal table As C01TXTIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, C01TXTIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, C01TXTIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, C01TXTIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, C01TXTIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, C01TXTIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, C01TXTIDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, C01TXTIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, C01TXTIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, C01TXTIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, C01TXTIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, C01TXTIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, C01TXTIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, C01TXTIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, C01TXTIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, C01TXTIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, C01TXTIDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
#End Region

#Region "RowView"

        Partial Public Class AKTEST14RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Row-view properties read and write through view columns, which CreateColumns maps to
            ''' the source columns; TXTVALUE maps to the sub-table's C01TXTVALUE.
            ''' </summary>
            <DisplayName("TXTVALUE")>
            Public Property TXTVALUE() As String
                Get
                    Return [Get](CType(_container, AKTEST14View).TXTVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AKTEST14View).TXTVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Display name matches AKTEST14Row.C01TXTID_DESC, which reads the same child VALUE
            ''' column this property maps to.
            ''' </summary>
            <DisplayName("C01TXTID_DESC")>
            Public Property TXTID_VALUE() As String
                Get
                    Return [Get](CType(_container, AKTEST14View).TXTID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AKTEST14View).TXTID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("C01TXTID_VALUEFIC")>
            Public Property TXTID_VALUEFIC() As String
                Get
                    Return [Get](CType(_container, AKTEST14View).TXTID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AKTEST14View).TXTID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("C01TXTID_VALUEQMODE")>
            Public Property TXTID_VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, AKTEST14View).TXTID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AKTEST14View).TXTID_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("C01TXTID_VALUEINFOCONDPARAM")>
            Public Property TXTID_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, AKTEST14View).TXTID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AKTEST14View).TXTID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Display name matches AKTEST14Row.C01TXTID, which returns the same VALUEDB column;
            ''' nothing in this setter copies the value into TXTID_VALUE, unlike the C01TXTID setter
            ''' on AKTEST14Row.
            ''' </summary>
            <DisplayName("C01TXTID")>
            Public Property TXTID_VALUEDB() As String
                Get
                    Return [Get](CType(_container, AKTEST14View).TXTID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, AKTEST14View).TXTID_VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class

End Namespace
