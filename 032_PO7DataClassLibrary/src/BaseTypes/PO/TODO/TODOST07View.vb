Imports ObroFen.Collections.Generic
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.PO.TODO

    Partial Public Class TODOST07View

        Inherits ObroFen.Data.Specialized.ModelView

#Region "Table"
        Public Class TODOST07Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column flagged as primary key; InitRow fills it from the row's
            ''' RowIdentifier when NewRow creates a row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN are plain string columns here; this table builds no relation
            ''' on them, only on PKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' IDX is the only non-string column and defaults to 0, while every other column
            ''' defaults to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly SUBTODOColumn As New ModelColumn(Of String)("SUBTODO", Nothing)
            Public ReadOnly SUBCONTENTColumn As New ModelColumn(Of String)("SUBCONTENT", Nothing)

#Region "Constructors"
            ''' <summary>
            ''' Parameterless constructor used by Clone: it registers the columns but builds no
            ''' parent link, no SUBSTATUS child and no relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TODOST07")
                ' AddColumns runs before InitClass, so the columns are already registered when
                ' InitClass runs.
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As TODOView.TODOTable)
                MyBase.New("TODOST07", parentTable)
                AddColumns()
                ' This must come before CreateRelation, because the relation asks for the REFPKEY
                ' column of the table named SUBSTATUS, and that table exists only after
                ' CreateChildTables.
                CreateChildTables()
                Me.CreateRelation("TODOST07_SUBSTATUS", Me.Columns.Column("PKEY"), Me.Column("SUBSTATUS", "REFPKEY"), True)
                InitClass()
            End Sub

#End Region

#Region "Methods"

            ''' <summary>
            ''' The clone starts from the parameterless constructor, so it gets fresh column objects
            ''' but no child table or relation from this code; anything else carried over is up to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New TODOST07Table())
            End Function

            Protected Sub AddColumns()

                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(USERDATZUIDBERColumn)
                MyBase.Columns.Add(USERDATAENIDBERColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(REFPKEYMAINColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(SUBTODOColumn)
                MyBase.Columns.Add(SUBCONTENTColumn)

            End Sub

            ''' <summary>
            ''' Constructing SUBSTATUSTable with Me as its parent table is the only step here; the
            ''' local variable is not read afterwards. Because the method is Overridable, a derived
            ''' table can attach more children, but the base constructor still expects a SUBSTATUS
            ''' child for the relation that follows.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim dmSubStatusTable As New SUBSTATUSTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New TODOST07View(Me)
                Else
                    If TypeOf parentRow Is TODOView.TODORowView Then
                        Return New TODOST07View(DirectCast(parentRow, TODOView.TODORowView), parentRelation)

                    ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
                        Return New TODOST07View(DirectCast(parentRow, TODOView.TODOTable.TODORow), parentRelation)

                    ElseIf TypeOf parentRow Is TODOST07View.TODOST07RowView Then
                        Return New TODOST07View(DirectCast(parentRow, TODOST07View.TODOST07RowView), parentRelation)

                    ElseIf TypeOf parentRow Is TODOST07View.TODOST07Table.TODOST07Row Then
                        Return New TODOST07View(DirectCast(parentRow, TODOST07View.TODOST07Table.TODOST07Row), parentRelation)

                    End If

                End If

                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

            ''' <summary>
            ''' Every row from NewRow gets its primary key set to its RowIdentifier here, so callers
            ''' never have to assign PKEY before adding a row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the typed row and passes it through InitRow, so the returned row already has
            ''' its PKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TODOST07Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(TODOST07Row)
                End Get
            End Property

            ''' <summary>
            ''' The parent table reports TTyp1, while its SUBSTATUS child reports TTyp2.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.TTyp1
                End Get
            End Property

#End Region

#Region "Row"

            Public Class TODOST07Row

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As TODOST07Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, TODOST07Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TODOST07Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(DirectCast(_container, TODOST07Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TODOST07Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(DirectCast(_container, TODOST07Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TODOST07Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, TODOST07Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TODOST07Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(DirectCast(_container, TODOST07Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TODOST07Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer accessor; an unset IDX reads as the column default of 0, not Nothing.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, TODOST07Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, TODOST07Table).IDXColumn, value)
                    End Set
                End Property

                Public Property SUBTODO() As String
                    Get
                        Return Me.Get(DirectCast(_container, TODOST07Table).SUBTODOColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TODOST07Table).SUBTODOColumn, value)
                    End Set
                End Property

                Public Property SUBCONTENT() As String
                    Get
                        Return Me.Get(DirectCast(_container, TODOST07Table).SUBCONTENTColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, TODOST07Table).SUBCONTENTColumn, value)
                    End Set
                End Property

#Region "array accessor - those mean get and set value in one step leaving all the old properties untouched"

                ''' <summary>
                ''' Row row of the subtable substatus 
                ''' if not exists a new row will be ceated.
                ''' </summary>
                ''' <value>The SUBSTATUS_Row</value>
                ''' <returns>SUBSTATUS_Row</returns>
                Public ReadOnly Property [SUBSTATUS_Row]() As SUBSTATUSTable.SUBSTATUSRow
                    Get
                        ' Looks up the child table named SUBSTATUS for this row and casts it; the
                        ' cast requires that the child really be a SUBSTATUSTable.
                        Dim MyTable As SUBSTATUSTable = DirectCast(Me.GetSafeChildTableProperties("SUBSTATUS"), SUBSTATUSTable)
                        ' Uses the index on the child's REFPKEY column to collect every SUBSTATUS
                        ' row whose REFPKEY equals this row's PKEY.
                        Dim sr As ModelRowCollection = MyTable.IndexContainer _
                                                              .GetIndex(MyTable.REFPKEYColumn) _
                                                              .Rows(Me.PKEY)
                        ' When no status row exists yet, one is created and added, so even a read
                        ' of SUBSTATUS or SUBSTATUS_DESC inserts a row into the child table.
                        If sr.Count = 0 Then
                            Dim row As SUBSTATUSTable.SUBSTATUSRow = DirectCast(MyTable.NewRow(), SUBSTATUSTable.SUBSTATUSRow)
                            ' Overwrites the RowIdentifier key that InitRow assigned with a new
                            ' GUID in "N" format, which is 32 hexadecimal digits without hyphens.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = Me.PKEY
                            MyTable.AddRow(row)
                            Return row
                        End If
                        ' If several status rows share this REFPKEY, only the first in the index
                        ' result is ever used.
                        Return DirectCast(sr(0), SUBSTATUSTable.SUBSTATUSRow)
                    End Get
                End Property

                ''' <summary>
                ''' Status code stored in the child's VALUEDB column. A write that compares equal to
                ''' the current VALUEDB changes nothing. Any other write sets both VALUEDB and VALUE
                ''' to the same string. For example, with VALUEDB "A", setting "A" returns at once,
                ''' while setting "B" leaves VALUEDB = "B" and VALUE = "B".
                ''' </summary>
                Public Property [SUBSTATUS]() As String
                    Get
                        Return SUBSTATUS_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates SUBSTATUS_Row once, so the compare and both writes act on
                        ' the same status row, which may be created here.
                        With SUBSTATUS_Row

                            If Compare.String(.VALUEDB, value) Then Return
                            .VALUEDB = value
                            .VALUE = value

                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE column. It matches SUBSTATUS after a write through the
                ''' SUBSTATUS setter, but it can differ if VALUE or VALUEDB is set directly on the
                ''' status row.
                ''' </summary>
                Public ReadOnly Property [SUBSTATUS_DESC]() As String
                    Get
                        Return SUBSTATUS_Row.VALUE
                    End Get
                End Property

#End Region

            End Class ' TODOST07Row

#End Region

        End Class ' TODOST07Table

#End Region
#Region "Child Tables"

        Public Class SUBSTATUSTable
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
            ''' Parameterless constructor used by Clone; it registers the columns but has no parent
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SUBSTATUS")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As TODOST07Table)
                MyBase.New("SUBSTATUS", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New SUBSTATUSTable())
            End Function

            Protected Sub AddColumns()

                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Same key seeding as the parent table: each new status row starts with its
            ''' RowIdentifier as PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SUBSTATUSRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SUBSTATUSRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.TTyp2
                End Get
            End Property

            ''' <summary>
            ''' Typed status row. Its accessors cast _container to SUBSTATUSTable, so the row must
            ''' be owned by that table type.
            ''' </summary>
            Public Class SUBSTATUSRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As SUBSTATUSTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, SUBSTATUSTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SUBSTATUSTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, SUBSTATUSTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SUBSTATUSTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, SUBSTATUSTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, SUBSTATUSTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, SUBSTATUSTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SUBSTATUSTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, SUBSTATUSTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SUBSTATUSTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, SUBSTATUSTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SUBSTATUSTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, SUBSTATUSTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SUBSTATUSTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, SUBSTATUSTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SUBSTATUSTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region
#Region "View"

        ' **********************************************************************************
        ' This section contains the View definition structure.
        ' Do not make changes here.
        ' **********************************************************************************
        ''' <summary>
        ''' The Columns defined in table TODOST07
        ''' </summary>
        Protected _TODOST07_SUBTODOColumn As ModelColumn(Of String, String)
        Protected _TODOST07_SUBCONTENTColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The Columns defined in table SUBSTATUS
        ''' </summary>
        Protected _SUBSTATUS_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Fields for the view columns over SUBSTATUS. Only the five value columns are exposed;
        ''' PKEY, REFPKEY and IDX of the child get no view column.
        ''' </summary>
        Protected _SUBSTATUS_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _SUBSTATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _SUBSTATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _SUBSTATUS_VALUEDBColumn As ModelColumn(Of String, String)
        ' **********************************************************************************

#Region "Constructors"

        Public Sub New(ByVal mt As TODOST07Table)
            MyBase.New("TODO_TODOST07", mt)
        End Sub

        Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ModelRelation)
            MyBase.New("TODO_TODOST07", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ModelRelation)
            MyBase.New("TODO_TODOST07", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOST07RowView, ByVal relation As ModelRelation)
            MyBase.New("TODO_TODOST07", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOST07Table.TODOST07Row, ByVal relation As ModelRelation)
            MyBase.New("TODO_TODOST07", parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Create columns and relations for the underlying tables in this View
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' **********************************************************************************
            ' This section contains the view definition.
            ' Do not make changes here.
            ' **********************************************************************************
            Dim todoTable As TODOST07Table = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("TODOST07"), TODOST07Table)
            Dim statusTable As SUBSTATUSTable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("SUBSTATUS"), SUBSTATUSTable)
            _TODOST07_SUBTODOColumn = New ModelColumn(Of String, String)(
           "TODOST07_SUBTODO", todoTable.SUBTODOColumn, Nothing, Nothing)
            Columns.Add(_TODOST07_SUBTODOColumn)

            _TODOST07_SUBCONTENTColumn = New ModelColumn(Of String, String)(
           "TODOST07_SUBCONTENT", todoTable.SUBCONTENTColumn, Nothing, Nothing)
            Columns.Add(_TODOST07_SUBCONTENTColumn)

            ' The status columns follow the same pattern; reads and writes through them reach the
            ' SUBSTATUS table's own column objects.
            _SUBSTATUS_VALUEColumn = New ModelColumn(Of String, String)(
           "SUBSTATUS_VALUE", statusTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_SUBSTATUS_VALUEColumn)

            _SUBSTATUS_VALUEFICColumn = New ModelColumn(Of String, String)(
           "SUBSTATUS_VALUEFIC", statusTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_SUBSTATUS_VALUEFICColumn)

            _SUBSTATUS_VALUEQMODEColumn = New ModelColumn(Of String, String)(
           "SUBSTATUS_VALUEQMODE", statusTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_SUBSTATUS_VALUEQMODEColumn)

            _SUBSTATUS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
           "SUBSTATUS_VALUEINFOCONDPARAM", statusTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_SUBSTATUS_VALUEINFOCONDPARAMColumn)

            _SUBSTATUS_VALUEDBColumn = New ModelColumn(Of String, String)(
           "SUBSTATUS_VALUEDB", statusTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_SUBSTATUS_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Public access to the view columns; each returns Nothing if read before CreateColumns has
        ''' run.
        ''' </summary>
        Public ReadOnly Property TODOST07_SUBTODOColumn As ModelColumn(Of String, String)
            Get
                Return _TODOST07_SUBTODOColumn
            End Get
        End Property

        Public ReadOnly Property TODOST07_SUBCONTENTColumn As ModelColumn(Of String, String)
            Get
                Return _TODOST07_SUBCONTENTColumn
            End Get
        End Property

        Public ReadOnly Property SUBSTATUS_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _SUBSTATUS_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property SUBSTATUS_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _SUBSTATUS_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SUBSTATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _SUBSTATUS_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SUBSTATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _SUBSTATUS_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property SUBSTATUS_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _SUBSTATUS_VALUEDBColumn
            End Get
        End Property

#Region "Methods"

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New TODOST07RowView(Me, DirectCast(innerRow, TODOST07Table.TODOST07Row))
        End Function

        ''' <summary>
        ''' Matches what NewRow creates, so the reported row type and the rows the view produces
        ''' agree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(TODOST07RowView)
            End Get
        End Property

#End Region

        Partial Public Class TODOST07RowView

            Inherits ModelRowView

#Region "Get/Set Column values(including FK Table Columns)"

            ''' <summary>
            ''' DisplayName gives the bare column name without the table prefix that the property
            ''' name carries.
            ''' </summary>
            <System.ComponentModel.DisplayName("SUBTODO")>
            Public Property TODOST07_SUBTODO() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TODOST07View).TODOST07_SUBTODOColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, TODOST07View).TODOST07_SUBTODOColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SUBCONTENT")>
            Public Property TODOST07_SUBCONTENT() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TODOST07View).TODOST07_SUBCONTENTColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, TODOST07View).TODOST07_SUBCONTENTColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SUBSTATUS_DESC")>
            Public Property SUBSTATUS_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TODOST07View).SUBSTATUS_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, TODOST07View).SUBSTATUS_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The remaining status value columns keep their prefixed name as their display name.
            ''' </summary>
            <System.ComponentModel.DisplayName("SUBSTATUS_VALUEFIC")>
            Public Property SUBSTATUS_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TODOST07View).SUBSTATUS_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, TODOST07View).SUBSTATUS_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SUBSTATUS_VALUEQMODE")>
            Public Property SUBSTATUS_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TODOST07View).SUBSTATUS_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, TODOST07View).SUBSTATUS_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SUBSTATUS_VALUEINFOCONDPARAM")>
            Public Property SUBSTATUS_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TODOST07View).SUBSTATUS_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, TODOST07View).SUBSTATUS_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SUBSTATUS")>
            Public Property SUBSTATUS_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TODOST07View).SUBSTATUS_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, TODOST07View).SUBSTATUS_VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class

#End Region

    End Class

End Namespace
