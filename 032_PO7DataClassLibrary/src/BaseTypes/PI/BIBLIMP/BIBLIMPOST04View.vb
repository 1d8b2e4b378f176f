' Defines a model view over a detail data table and its text child table. The view exposes the
' main table's TXTVALUE column and five columns of the child as flat view columns named
' TXTID_<column>. BIBLIMPOST04Table builds its columns, creates the TXTID child table, and then
' relates its PKEY to the child's REFPKEY, so each data row can own a text row. BIBLIMPOST04Row
' reaches that text row through TXTID_Row, which creates and adds one on first access; its TXTID
' and TXTID_DESC properties read and write the text row's VALUEDB and VALUE columns. CreateView
' picks a view constructor from the parent row's runtime type, and the view wraps each inner row
' in a BIBLIMPOST04RowView whose properties go through the view columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen
Imports PatConstants

Namespace BaseTypes.PI.BIBLIMP

    ''' <summary>
    ''' View for model table <see cref="BIBLIMPOST04Table"/>
    ''' </summary>    
    Public Class BIBLIMPOST04View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "columns"
        ''' <summary>
        ''' View columns assigned in CreateColumns, so each property below returns Nothing until
        ''' that runs. The first maps to the main table's TXTVALUE and the other five to columns of
        ''' the TXTID child table.
        ''' </summary>
        Protected _TXTVALUEColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

#Region "construction"

        ''' <summary>
        ''' Builds a view over the whole table with no parent row, which is what CreateView uses
        ''' when it gets no parent row. Every constructor passes the same view name
        ''' "BIBLIMPO_BIBLIMPOST04".
        ''' </summary>
        Public Sub New(ByVal mt As BIBLIMPOST04Table)
            MyBase.New("BIBLIMPO_BIBLIMPOST04", mt)
        End Sub

        ''' <summary>
        ''' Builds a view limited to the rows reached from parentRow through relation. The four
        ''' parent-row overloads differ only in the static type they accept, so CreateView can call
        ''' the matching one after its type test.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ModelRelation)
            MyBase.New("BIBLIMPO_BIBLIMPOST04", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ModelRelation)
            MyBase.New("BIBLIMPO_BIBLIMPOST04", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Lets a row of this same table act as parent, for relations that lead back into
        ''' BIBLIMPOST04.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLIMPOST04RowView, ByVal relation As ModelRelation)
            MyBase.New("BIBLIMPO_BIBLIMPOST04", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BIBLIMPOST04Table.BIBLIMPOST04Row, ByVal relation As ModelRelation)
            MyBase.New("BIBLIMPO_BIBLIMPOST04", parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Resolves both source tables by name from _tables, so a table must already be registered
        ''' there under "BIBLIMPOST04" and another under "TXTID". DirectCast throws
        ''' InvalidCastException if the "BIBLIMPOST04" entry is of another type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mtLokal As BIBLIMPOST04Table = DirectCast(_tables(BIBLIMPOST04Table.BIBLIMPOST04), BIBLIMPOST04Table)
            Dim mtTxt As BIBLIMPOST04View.TXTIDTable = CType(_tables(BIBLIMPOST04View.TXTIDTable.TXTID), BIBLIMPOST04View.TXTIDTable)

            ' TXTVALUE keeps its own name in the view, so the view column and the table column
            ' share the name "TXTVALUE".
            _TXTVALUEColumn = New ModelColumn(Of String, String)(BIBLIMPOST04Table.TXTVALUE, mtLokal.TXTVALUEColumn)
            Me.Columns.Add(_TXTVALUEColumn)

            ' Child columns are named by joining the child table name and the column name: "TXTID"
            ' & "_" & "VALUE" gives "TXTID_VALUE". The prefix keeps them apart from any main-table
            ' column with the same name.
            _TXTID_VALUEColumn = New ModelColumn(Of String, String)(BIBLIMPOST04View.TXTIDTable.TXTID & "_" & TXTIDTable.VALUE, mtTxt.VALUEColumn)
            Me.Columns.Add(_TXTID_VALUEColumn)
            ' VALUEDB is the column that BIBLIMPOST04Row.TXTID reads and writes, while VALUE backs
            ' TXTID_DESC. The display names on the row view below follow that pairing.
            Me._TXTID_VALUEDBColumn = New ModelColumn(Of String, String)(BIBLIMPOST04View.TXTIDTable.TXTID & "_" & TXTIDTable.VALUEDB, mtTxt.VALUEDBColumn)
            Me.Columns.Add(Me._TXTID_VALUEDBColumn)

            ' The remaining three text columns can be read and written through the view, but the
            ' row's TXTID setter never touches them.
            _TXTID_VALUEFICColumn = New ModelColumn(Of String, String)(BIBLIMPOST04View.TXTIDTable.TXTID & "_" & TXTIDTable.VALUEFIC, mtTxt.VALUEFICColumn)
            Me.Columns.Add(_TXTID_VALUEFICColumn)

            _TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(BIBLIMPOST04View.TXTIDTable.TXTID & "_" & TXTIDTable.VALUEINFOCONDPARAM, mtTxt.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)

            _TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)(BIBLIMPOST04View.TXTIDTable.TXTID & "_" & TXTIDTable.VALUEQMODE, mtTxt.VALUEQMODEColumn)
            Me.Columns.Add(_TXTID_VALUEQMODEColumn)

        End Sub

#Region "Columns"
        ''' <summary>
        ''' Accessors for the view columns. BIBLIMPOST04RowView passes these to Get and Set, so they
        ''' must be non-Nothing by the time rows are read or written.
        ''' </summary>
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
        Public ReadOnly Property TXTID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEQMODEColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps each inner table row in the view's row type. The DirectCast throws if the inner
        ''' row is not a BIBLIMPOST04Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BIBLIMPOST04RowView(Me, DirectCast(innerRow, BIBLIMPOST04Table.BIBLIMPOST04Row))
        End Function

        ''' <summary>
        ''' Must agree with the type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BIBLIMPOST04RowView)
            End Get
        End Property

#Region "table"
        ''' <summary>
        ''' table class for 'BIBLIMPOST04' table
        ''' </summary>        
        Public Class BIBLIMPOST04Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "column variables"

            ''' <summary>
            ''' Column name constants, each matching the name given to the corresponding ModelColumn
            ''' below. CreateColumns and the row views look columns up by these strings.
            ''' </summary>
            Public Const PKEY As String = "PKEY"
            Public Const USERDATZUIDBER As String = "USERDATZUIDBER"
            Public Const USERDATAENIDBER As String = "USERDATAENIDBER"
            Public Const REFPKEY As String = "REFPKEY"
            Public Const REFPKEYMAIN As String = "REFPKEYMAIN"
            Public Const IDX As String = "IDX"
            Public Const TXTVALUE As String = "TXTVALUE"

            ''' <summary>
            ''' BIBLIMPOST04 names this table and is the _tables key used in CreateColumns. TXTID
            ''' repeats TXTIDTable.TXTID.
            ''' </summary>
            Public Const BIBLIMPOST04 As String = "BIBLIMPOST04"
            Public Const TXTID As String = "TXTID"

            ''' <summary>
            ''' Column objects are instance fields, so every table instance, including a clone, gets
            ''' its own set. PKEY is the only column here flagged as primary key.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' IDX is the only non-string column and defaults to 0 rather than Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly TXTVALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("TXTVALUE", Nothing)
#End Region

#Region "construction"
            ''' <summary>
            ''' Called by Clone. It adds the columns but creates no TXTID child table and no
            ''' relation, so a clone starts with the column layout only before InitClone runs on it.
            ''' </summary>
            Protected Sub New()
                MyBase.New(BIBLIMPOST04Table.BIBLIMPOST04)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Order matters: columns first, then the child table, then the relation, because the
            ''' relation looks up REFPKEY on the TXTID child that must already exist. InitClass runs
            ''' last, on the finished structure.
            ''' </summary>
            Public Sub New(ByVal parentTable As BIBLIMPOView.BIBLIMPOTable)
                MyBase.New(BIBLIMPOST04Table.BIBLIMPOST04, parentTable)
                AddColumns()
                CreateChildTables()

                ' Links this table's PKEY to TXTID.REFPKEY under the name "BIBLIMPOST04_TXTID".
                ' TXTID_Row matches rows on the same key pair through an index on REFPKEY.
                Me.CreateRelation("BIBLIMPOST04_TXTID", Me.Columns(BIBLIMPOST04Table.PKEY), Me.Column(BIBLIMPOST04View.TXTIDTable.TXTID, BIBLIMPOST04View.TXTIDTable.REFPKEY), True)

                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BIBLIMPOST04Table())
            End Function

            ''' <summary>
            ''' Columns are added to Columns in this order.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(USERDATZUIDBERColumn)
                Me.Columns.Add(USERDATAENIDBERColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(REFPKEYMAINColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(TXTVALUEColumn)
            End Sub

            ''' <summary>
            ''' The new TXTIDTable is only held in a local variable; it is attached by passing Me as
            ''' its parent to the TXTIDTable constructor. An override must still supply the TXTID
            ''' table, because the constructor creates the relation against it right after this
            ''' call.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim mtT As BIBLIMPOST04View.TXTIDTable = New BIBLIMPOST04View.TXTIDTable(Me)
            End Sub
#End Region

#Region "views"
            ''' <summary>
            ''' Picks the constructor by the parent row's runtime type. No parent gives an
            ''' unfiltered view, and the four known row and row-view types give a view related
            ''' through parentRelation. Anything else falls back to the base behaviour.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BIBLIMPOST04View(Me)
                ElseIf TypeOf (parentRow) Is BIBLIMPOView.BIBLIMPORowView Then
                    Return New BIBLIMPOST04View(DirectCast(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then
                    Return New BIBLIMPOST04View(DirectCast(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
                ElseIf TypeOf (parentRow) Is BIBLIMPOST04RowView Then
                    Return New BIBLIMPOST04View(DirectCast(parentRow, BIBLIMPOST04RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BIBLIMPOST04Table.BIBLIMPOST04Row Then
                    Return New BIBLIMPOST04View(DirectCast(parentRow, BIBLIMPOST04Table.BIBLIMPOST04Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

#End Region

            ''' <summary>
            ''' Seeds the primary key with the row's RowIdentifier, so a new row carries a key
            ''' before it is added.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row made here passes through InitRow, so its PKEY is already set on return.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New BIBLIMPOST04Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BIBLIMPOST04Row)
                End Get
            End Property

            ''' <summary>
            ''' Reported as detail data, while the TXTID child reports SubDetailText.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SubDetailData
                End Get
            End Property

#Region "row"
            ''' <summary>
            ''' Typed row. Each property casts _container to BIBLIMPOST04Table to reach that
            ''' instance's column objects, so the row must belong to a BIBLIMPOST04Table.
            ''' </summary>
            Public Class BIBLIMPOST04Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BIBLIMPOST04Table)
                    MyBase.New(table)
                End Sub

#Region "column properties"
                Public Property [PKEY]() As String
                    Get
                        Return Me.Get(DirectCast(_container, BIBLIMPOST04Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, BIBLIMPOST04Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property [USERDATZUIDBER]() As String
                    Get
                        Return Me.Get(DirectCast(_container, BIBLIMPOST04Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, BIBLIMPOST04Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property [USERDATAENIDBER]() As String
                    Get
                        Return Me.Get(DirectCast(_container, BIBLIMPOST04Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, BIBLIMPOST04Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property [REFPKEY]() As String
                    Get
                        Return Me.Get(DirectCast(_container, BIBLIMPOST04Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, BIBLIMPOST04Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property [REFPKEYMAIN]() As String
                    Get
                        Return Me.Get(DirectCast(_container, BIBLIMPOST04Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, BIBLIMPOST04Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property [IDX]() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, BIBLIMPOST04Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, BIBLIMPOST04Table).IDXColumn, value)
                    End Set
                End Property

                Public Property [TXTVALUE]() As String
                    Get
                        Return Me.Get(DirectCast(_container, BIBLIMPOST04Table).TXTVALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, BIBLIMPOST04Table).TXTVALUEColumn, value)
                    End Set
                End Property

#End Region

#Region "child props"
                ''' <summary>
                ''' Reading this can change the child table. It returns the text row whose REFPKEY
                ''' equals this row's PKEY, and creates and adds one if there is none, so reading
                ''' TXTID or TXTID_DESC also adds a row on first access.
                ''' </summary>
                Public ReadOnly Property TXTID_Row As BIBLIMPOST04View.TXTIDTable.TXTIDRow
                    Get

                        Dim cRow As ObroFen.Data.Collections.ModelRowCollection
                        Dim mt As BIBLIMPOST04View.TXTIDTable = CType(GetSafeChildTableProperties(BIBLIMPOST04View.TXTIDTable.TXTID), BIBLIMPOST04View.TXTIDTable)
                        ' Index lookup on REFPKEY. With parent PKEY "A1" and no text row yet, the
                        ' collection is empty and a row is created below; a second read then finds
                        ' that row at position 0.
                        cRow = mt.IndexContainer.GetIndex(mt.REFPKEYColumn).Rows(Me.PKEY)
                        ' If several text rows share this REFPKEY, only the first one in the
                        ' collection is used.
                        If cRow.Count <> 0 Then
                            Return DirectCast(cRow(0), TXTIDTable.TXTIDRow)
                        End If

                        ' NewRow seeds PKEY with the RowIdentifier through InitRow. The next line
                        ' replaces it with a fresh GUID in "N" format, which is 32 hex digits
                        ' without hyphens.
                        Dim r As TXTIDTable.TXTIDRow = DirectCast(mt.NewRow(), TXTIDTable.TXTIDRow)
                        r.PKEY = Guid.NewGuid().ToString("N")
                        ' Ties the new row to this parent before it is added, so later lookups by
                        ' this PKEY return it instead of creating another.
                        r.REFPKEY = Me.PKEY
                        mt.AddRow(r)

                        Return r

                    End Get
                End Property
                ''' <summary>
                ''' Returns the code stored in the text row's VALUEDB, creating the text row first
                ''' if needed.
                ''' </summary>
                Public Property TXTID As String
                    Get
                        Return Me.TXTID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim r As BIBLIMPOST04View.TXTIDTable.TXTIDRow = Me.TXTID_Row
                        ' Writes only when Compare.String reports a difference, so assigning the
                        ' current value leaves the row untouched. With VALUEDB "X", setting "X"
                        ' does nothing, while setting "Y" puts "Y" in both VALUEDB and VALUE, and
                        ' TXTID_DESC then also returns "Y".
                        If Not (ObroFen.Common.CommonFunctions.Compare.String.Invoke(r.VALUEDB, value)) Then
                            r.VALUEDB = value
                            r.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE, which the TXTID setter overwrites along with VALUEDB.
                ''' </summary>
                Public ReadOnly Property TXTID_DESC As String
                    Get
                        Return Me.TXTID_Row.VALUE
                    End Get
                End Property

#End Region
            End Class
#End Region
        End Class

#End Region

#Region "table"

        ''' <summary>
        ''' table class for 'TXTID' table
        ''' </summary>        
        Public Class TXTIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "column variables"
            ''' <summary>
            ''' Column names of the text table. The view names its TXTID_ columns by appending these
            ''' to "TXTID_".
            ''' </summary>
            Public Const PKEY As String = "PKEY"
            Public Const REFPKEY As String = "REFPKEY"
            Public Const IDX As String = "IDX"
            Public Const VALUE As String = "VALUE"
            Public Const VALUEFIC As String = "VALUEFIC"
            Public Const VALUEQMODE As String = "VALUEQMODE"
            Public Const VALUEINFOCONDPARAM As String = "VALUEINFOCONDPARAM"
            Public Const VALUEDB As String = "VALUEDB"

            Public Const TXTID As String = "TXTID"

            ''' <summary>
            ''' PKEY is the primary key, and REFPKEY holds the PKEY of the owning BIBLIMPOST04 row,
            ''' as set by TXTID_Row and used by the relation.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region "construction"
            ''' <summary>
            ''' Called by Clone, so a clone gets only the column layout before InitClone runs on it.
            ''' </summary>
            Protected Sub New()
                MyBase.New(TXTIDTable.TXTID)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Receives its parent from BIBLIMPOST04Table.CreateChildTables. It creates no child
            ''' tables or relations of its own.
            ''' </summary>
            Public Sub New(ByVal parentTable As BIBLIMPOST04View.BIBLIMPOST04Table)
                MyBase.New(TXTIDTable.TXTID, parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New TXTIDTable())
            End Function

            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub
#End Region

            ''' <summary>
            ''' Seeds PKEY with RowIdentifier. Rows created by BIBLIMPOST04Row.TXTID_Row then
            ''' replace this with a GUID key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New TXTIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(TXTIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as a text sub-detail, unlike the parent's SubDetailData.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SubDetailText
                End Get
            End Property

#Region "row"
            ''' <summary>
            ''' Typed text row. Its properties cast _container to TXTIDTable, so the row must belong
            ''' to one.
            ''' </summary>
            Public Class TXTIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As TXTIDTable)
                    MyBase.New(table)
                End Sub

#Region "column properties"
                Public Property [PKEY]() As String
                    Get
                        Return Me.Get(DirectCast(_container, TXTIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TXTIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property [REFPKEY]() As String
                    Get
                        Return Me.Get(DirectCast(_container, TXTIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TXTIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property [IDX]() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, TXTIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, TXTIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property [VALUE]() As String
                    Get
                        Return Me.Get(DirectCast(_container, TXTIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TXTIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property [VALUEFIC]() As String
                    Get
                        Return Me.Get(DirectCast(_container, TXTIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TXTIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property [VALUEQMODE]() As String
                    Get
                        Return Me.Get(DirectCast(_container, TXTIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TXTIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM]() As String
                    Get
                        Return Me.Get(DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the value written through BIBLIMPOST04Row.TXTID. VALUE receives the same
                ''' value on each change made there.
                ''' </summary>
                Public Property [VALUEDB]() As String
                    Get
                        Return Me.Get(DirectCast(_container, TXTIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TXTIDTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class
#End Region

        End Class
#End Region

#Region "Row"
        Partial Public Class BIBLIMPOST04RowView
            Inherits ObroFen.Data.ModelRowView


#Region "Columns"
            ''' <summary>
            ''' Row view properties go through the view's columns, not the table row's properties.
            ''' DisplayName supplies the name that property descriptors report for each one.
            ''' </summary>
            <Global.System.ComponentModel.DisplayNameAttribute("TXTVALUE")> _
            Public Property TXTVALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOST04View).TXTVALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOST04View).TXTVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as "TXTID_DESC" because it reads VALUE, the same column that
            ''' BIBLIMPOST04Row.TXTID_DESC returns.
            ''' </summary>
            <Global.System.ComponentModel.DisplayNameAttribute("TXTID_DESC")> _
            Public Property TXTID_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOST04View).TXTID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOST04View).TXTID_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as "TXTID" because VALUEDB is what BIBLIMPOST04Row.TXTID returns. Unlike
            ''' that setter, writing here changes only VALUEDB and leaves VALUE as it is.
            ''' </summary>
            <Global.System.ComponentModel.DisplayNameAttribute("TXTID")> _
            Public Property TXTID_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOST04View).TXTID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOST04View).TXTID_VALUEDBColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayNameAttribute("TXTID_VALUEFIC")> _
            Public Property TXTID_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOST04View).TXTID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOST04View).TXTID_VALUEFICColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayNameAttribute("TXTID_VALUEINFOCONDPARAM")> _
            Public Property TXTID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOST04View).TXTID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOST04View).TXTID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayNameAttribute("TXTID_VALUEQMODE")> _
            Public Property TXTID_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOST04View).TXTID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOST04View).TXTID_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region


        End Class
#End Region

    End Class
End Namespace
