Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.AltCol
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.ComponentModel
Imports ObroFen.Data.Collections.Generic

Namespace BaseTypes.PO.TODO
Partial Public Class TODOST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-level columns, one per wrapped table column. They stay Nothing until CreateColumns
    ''' runs, so the accessor properties below return Nothing before then.
    ''' </summary>
    Protected _TODOST01_STATUSDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Protected _TODOST01_STATUSBEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The next eight wrap STATUSUSER columns. Only that child table has VALUE1 to VALUE3, so
    ''' STATUS has just five counterparts below.
    ''' </summary>
    Protected _STATUSUSER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _STATUSUSER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _STATUSUSER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _STATUSUSER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _STATUSUSER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _STATUSUSER_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _STATUSUSER_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _STATUSUSER_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _STATUS_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _STATUS_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _STATUS_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _STATUS_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _STATUS_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


#Region "Construction"
    Public Sub New(ByVal mt As TODOST01Table)
        MyBase.New("TODO_TODOST01", mt)
    End Sub

    Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("TODO_TODOST01", parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("TODO_TODOST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TODOST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("TODO_TODOST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TODOST01Table.TODOST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("TODO_TODOST01", parentRow, relation)
    End Sub

#End Region


    Protected Overrides Sub CreateColumns()
        ' Looks up the model's tables by name in _tables and casts them. A table registered under
        ' one of these names but of a different type makes DirectCast throw an
        ' InvalidCastException.
        Dim _TODOST01 As TODOST01Table = DirectCast(_tables.Value("TODOST01"), TODOST01Table)
        Dim _STATUSUSER As STATUSUSERTable = DirectCast(_tables.Value("STATUSUSER"), STATUSUSERTable)
        Dim _STATUS As STATUSTable = DirectCast(_tables.Value("STATUS"), STATUSTable)

        ' STATUSDAT is the only Date source column, so its wrapper is ModelColumn(Of Date, Date);
        ' every other wrapper here is (Of String, String), matching the source column types.
        _TODOST01_STATUSDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("TODOST01_STATUSDAT", _TODOST01.STATUSDATColumn, Nothing, Nothing)
        Me.Columns.Add(_TODOST01_STATUSDATColumn)
        _TODOST01_STATUSBEMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TODOST01_STATUSBEM", _TODOST01.STATUSBEMColumn, Nothing, Nothing)
        Me.Columns.Add(_TODOST01_STATUSBEMColumn)
        ' Wrappers over the STATUSUSER child table's columns, including VALUE1 to VALUE3, which
        ' only that table has.
        _STATUSUSER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSUSER_VALUE", _STATUSUSER.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(_STATUSUSER_VALUEColumn)
        _STATUSUSER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSUSER_VALUEFIC", _STATUSUSER.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_STATUSUSER_VALUEFICColumn)
        _STATUSUSER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSUSER_VALUEQMODE", _STATUSUSER.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_STATUSUSER_VALUEQMODEColumn)
        _STATUSUSER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSUSER_VALUEINFOCONDPARAM", _STATUSUSER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_STATUSUSER_VALUEINFOCONDPARAMColumn)
        _STATUSUSER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSUSER_VALUEDB", _STATUSUSER.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_STATUSUSER_VALUEDBColumn)
        _STATUSUSER_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSUSER_VALUE1", _STATUSUSER.VALUE1Column, Nothing, Nothing)
        Me.Columns.Add(_STATUSUSER_VALUE1Column)
        _STATUSUSER_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSUSER_VALUE2", _STATUSUSER.VALUE2Column, Nothing, Nothing)
        Me.Columns.Add(_STATUSUSER_VALUE2Column)
        _STATUSUSER_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUSUSER_VALUE3", _STATUSUSER.VALUE3Column, Nothing, Nothing)
        Me.Columns.Add(_STATUSUSER_VALUE3Column)
        ' Wrappers over the STATUS child table's columns. STATUS has no VALUE1 to VALUE3, so the
        ' list ends with STATUS_VALUEDB.
        _STATUS_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUE", _STATUS.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(_STATUS_VALUEColumn)
        _STATUS_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUEFIC", _STATUS.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_STATUS_VALUEFICColumn)
        _STATUS_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUEQMODE", _STATUS.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_STATUS_VALUEQMODEColumn)
        _STATUS_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUEINFOCONDPARAM", _STATUS.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_STATUS_VALUEINFOCONDPARAMColumn)
        _STATUS_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STATUS_VALUEDB", _STATUS.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_STATUS_VALUEDBColumn)
    End Sub

    Public ReadOnly Property TODOST01_STATUSDATColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _TODOST01_STATUSDATColumn
        End Get
    End Property
    Public ReadOnly Property TODOST01_STATUSBEMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _TODOST01_STATUSBEMColumn
        End Get
    End Property
    Public ReadOnly Property STATUSUSER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSUSER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property STATUSUSER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSUSER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property STATUSUSER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSUSER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property STATUSUSER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSUSER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property STATUSUSER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSUSER_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property STATUSUSER_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSUSER_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property STATUSUSER_VALUE2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSUSER_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property STATUSUSER_VALUE3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSUSER_VALUE3Column
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEDBColumn
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New TODOST01RowView(Me, DirectCast(innerRow, TODOST01Table.TODOST01Row))
    End Function

    ''' <summary>
    ''' Reports the row view type, matching what NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(TODOST01RowView)
        End Get
    End Property

#Region "Nested class: TODOST01Table"
    Public Class TODOST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly STATUSDATColumn As ModelColumn(Of Date)
        Public ReadOnly STATUSBEMColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor, used by Clone here. It creates and adds the columns and runs
        ''' InitClass but, unlike the parent constructor, makes no child tables and no relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("TODOST01")

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            ' Marks PKEY as the key column; PKEY is also the parent side of both relations that
            ' the other constructor creates.
            PKEYColumn.IsPKey = True
            USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ' IDX defaults to 0, while every other column in this constructor defaults to Nothing.
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            STATUSDATColumn = New ModelColumn(Of Date)("STATUSDAT", Nothing)
            STATUSBEMColumn = New ModelColumn(Of String)("STATUSBEM", Nothing)

            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Sub New(ByVal parentTable As TODOView.TODOTable)
            MyBase.New("TODOST01", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            STATUSDATColumn = New ModelColumn(Of Date)("STATUSDAT", Nothing)
            STATUSBEMColumn = New ModelColumn(Of String)("STATUSBEM", Nothing)

            Me.AddColumns()

            ' The child tables must exist before the relations below, because CreateRelation finds
            ' its child column by table name through Me.Column("STATUSUSER", "REFPKEY").
            CreateChildTables()
            CreateRelation("TODOST01_STATUSUSER", Me.Columns.Column("PKEY"), Me.Column("STATUSUSER", "REFPKEY"), True)
            ' Same link from PKEY to STATUS.REFPKEY, which STATUS_Row relies on.
            CreateRelation("TODOST01_STATUS", Me.Columns.Column("PKEY"), Me.Column("STATUS", "REFPKEY"), True)
            ' InitClass runs last here, after the children and relations exist; in the
            ' parameterless constructor it runs right after AddColumns.
            Me.InitClass()
        End Sub


        ''' <summary>
        ''' Returns a copy built on a fresh instance from the parameterless constructor, which has
        ''' no child tables or relations of its own. Anything more the copy holds comes from the
        ''' base InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New TODOST01Table())
        End Function

        ''' <summary>
        ''' Adds the column fields to Columns in a fixed order. Both constructors assign every field
        ''' before calling this, so no Nothing column is added.
        ''' </summary>
        Protected Sub AddColumns()

            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(USERDATZUIDBERColumn)
            Me.Columns.Add(USERDATAENIDBERColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(REFPKEYMAINColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(STATUSDATColumn)
            Me.Columns.Add(STATUSBEMColumn)
        End Sub

        ''' <summary>
        ''' Constructs both child tables with this table as their parent. The local variables are
        ''' not used afterwards; the children are reached later by name, through Me.Column and
        ''' GetSafeChildTableProperties. A derived table may override this, but the relations in the
        ''' constructor still need tables named STATUSUSER and STATUS.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim _STATUSUSER As New STATUSUSERTable(Me)
            Dim _STATUS As New STATUSTable(Me)

        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' A Nothing parent gives a top-level view over this table, and parentRelation is not
            ' passed on in that case.
            If (parentRow Is Nothing) Then
                Return New TODOST01View(Me)
            ElseIf TypeOf parentRow Is TODOView.TODORowView Then
                Return New TODOST01View(DirectCast(parentRow, TODOView.TODORowView), parentRelation)
            ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
                Return New TODOST01View(DirectCast(parentRow, TODOView.TODOTable.TODORow), parentRelation)
            ElseIf TypeOf parentRow Is TODOST01View.TODOST01RowView Then
                Return New TODOST01View(DirectCast(parentRow, TODOST01View.TODOST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is TODOST01Table.TODOST01Row Then
                Return New TODOST01View(DirectCast(parentRow, TODOST01Table.TODOST01Row), parentRelation)
            End If

            ' Reached only for a non-Nothing parent row of none of the four types above, and
            ' defers to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Seeds the new row's primary key with its RowIdentifier, so a row has a key before it is
        ''' added anywhere. The child tables do the same in their own InitRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New TODOST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(TODOST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Reports this as a Normal table, while both child tables report PeerToPeer.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Normal
            End Get
        End Property

#Region "Nested class..TODOST01Row"

        Public Class TODOST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As TODOST01Table)
                MyBase.New(table)

            End Sub

            ''' <summary>
            ''' PKEY starts as the RowIdentifier written by InitRow. Child rows store this value in
            ''' their REFPKEY, so changing it after children exist leaves them unmatched by
            ''' STATUSUSER_Row and STATUS_Row, which would then create new children.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TODOST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, TODOST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TODOST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, TODOST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TODOST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, TODOST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property


            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TODOST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, TODOST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TODOST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, TODOST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, TODOST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, TODOST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property STATUSDAT As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(_container, TODOST01Table).STATUSDATColumn)
                End Get
                Set(ByVal value As Date)
                    Me.Set(Of Date)(DirectCast(_container, TODOST01Table).STATUSDATColumn, value)
                End Set
            End Property

            Public Property STATUSBEM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, TODOST01Table).STATUSBEMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, TODOST01Table).STATUSBEMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the STATUSUSER row linked to this row, creating and adding one if none
            ''' exists, so merely reading this property can add a row to the child table. If several
            ''' rows match, only the first in the index result is returned.
            ''' </summary>
            Public ReadOnly Property STATUSUSER_Row As STATUSUSERTable.STATUSUSERRow
                Get
                    ' Resolves the child table by name; the cast ties this getter to the
                    ' STATUSUSERTable built in CreateChildTables.
                    Dim tbl As STATUSUSERTable = DirectCast(GetSafeChildTableProperties("STATUSUSER"), STATUSUSERTable)
                    ' Fetches child rows whose REFPKEY equals this row's PKEY through the REFPKEY
                    ' index rather than by scanning the table.
                    Dim rc As ObroFen.Data.Collections.ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)

                    Dim r As STATUSUSERTable.STATUSUSERRow
                    ' rc.Count is an Integer used as a Boolean: a count of 1 or more is True and
                    ' takes the first row, while 0 falls through to creating one.
                    If (rc.Count) Then
                        r = DirectCast(rc(0), STATUSUSERTable.STATUSUSERRow)
                    Else
                        ' NewRow seeds PKEY with the RowIdentifier through
                        ' STATUSUSERTable.InitRow, and the next line replaces it.
                        r = DirectCast(tbl.NewRow(), STATUSUSERTable.STATUSUSERRow)
                        ' A new GUID in N format, 32 hex digits without hyphens, becomes the
                        ' child's key.
                        r.PKEY = System.Guid.NewGuid.ToString("N")
                        ' Setting REFPKEY to this row's PKEY is what lets the index lookup above
                        ' find this child on later reads.
                        r.REFPKEY = Me.PKEY
                        ' The row is added only on this path; a row that was found is returned as
                        ' it is.
                        tbl.AddRow(r)
                    End If
                    Return r
                End Get
            End Property

            ''' <summary>
            ''' Gets or sets the STATUSUSER value through the linked child row, so reading or
            ''' writing it may first create that row. The getter returns the child's VALUEDB.
            ''' </summary>
            Public Property STATUSUSER As String
                Get
                    Return STATUSUSER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim r As STATUSUSERTable.STATUSUSERRow = STATUSUSER_Row
                    ' Writes only when CommonFunctions.Compare.String reports the new value as
                    ' different from VALUEDB. For example, with VALUEDB "X", setting "Y" gives
                    ' VALUEDB and VALUE "Y" and VALUE1 to VALUE3 Nothing. A value reported as
                    ' equal leaves all five untouched.
                    If (CommonFunctions.Compare.String(r.VALUEDB, value) = False) Then
                        r.VALUEDB = value
                        r.VALUE = value
                        r.VALUE1 = Nothing
                        r.VALUE2 = Nothing
                        r.VALUE3 = Nothing
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the linked row, which the STATUSUSER setter keeps equal to VALUEDB.
            ''' It differs only if VALUE was written some other way.
            ''' </summary>
            Public ReadOnly Property STATUSUSER_DESC As String
                Get
                    Return STATUSUSER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create logic as STATUSUSER_Row, against the STATUS child table and its
            ''' REFPKEY index, including the GUID key and the AddRow on creation.
            ''' </summary>
            Public ReadOnly Property STATUS_Row As STATUSTable.STATUSRow
                Get
                    Dim tbl As STATUSTable = DirectCast(GetSafeChildTableProperties("STATUS"), STATUSTable)
                    Dim rc As ObroFen.Data.Collections.ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)

                    Dim r As STATUSTable.STATUSRow
                    If (rc.Count) Then
                        r = DirectCast(rc(0), STATUSTable.STATUSRow)
                    Else
                        r = DirectCast(tbl.NewRow(), STATUSTable.STATUSRow)
                        r.PKEY = System.Guid.NewGuid.ToString("N")
                        r.REFPKEY = Me.PKEY
                        tbl.AddRow(r)
                    End If
                    Return r
                End Get
            End Property

            ''' <summary>
            ''' Like STATUSUSER, but STATUS rows have no VALUE1 to VALUE3, so a change writes just
            ''' VALUEDB and VALUE.
            ''' </summary>
            Public Property STATUS As String
                Get
                    Return STATUS_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim r As STATUSTable.STATUSRow = STATUS_Row
                    If (CommonFunctions.Compare.String(r.VALUEDB, value) = False) Then
                        r.VALUEDB = value
                        r.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the linked STATUS row. It is read through STATUS_Row, so reading it can
            ''' create that row.
            ''' </summary>
            Public ReadOnly Property STATUS_DESC As String
                Get
                    Return STATUS_Row.VALUE
                End Get
            End Property

        End Class

#End Region

    End Class

#End Region

#Region "Nested class...STATUSUSERTable"
    Public Class STATUSUSERTable
        Inherits ObroFen.Data.Specialized.ModelTable


        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor, used by Clone. It builds the same columns as the parent
        ''' constructor, so a column change belongs in both.
        ''' </summary>
        Protected Sub New()
            MyBase.New("STATUSUSER")

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)

            Me.AddColumns()

            Me.InitClass()
        End Sub

        Public Sub New(ByVal parentTable As TODOST01Table)
            MyBase.New("STATUSUSER", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)


            Me.AddColumns()

            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies through InitClone onto a fresh instance from the parameterless constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New STATUSUSERTable())
        End Function

        ''' <summary>
        ''' The column order in Columns follows this list.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            Me.Columns.Add(VALUE2Column)
            Me.Columns.Add(VALUE3Column)
        End Sub

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds a key-seeded row without adding it; callers add it with AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New STATUSUSERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(STATUSUSERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.PeerToPeer
            End Get
        End Property

#Region "Nested class: STATUSUSERRow"
        ''' <summary>
        ''' Typed row over STATUSUSERTable. Each property casts _container to STATUSUSERTable and
        ''' uses that table's column field.
        ''' </summary>
        Public Class STATUSUSERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As STATUSUSERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSUSERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSUSERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSUSERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSUSERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, STATUSUSERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, STATUSUSERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSUSERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSUSERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSUSERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSUSERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSUSERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSUSERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSUSERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSUSERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSUSERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSUSERTable).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSUSERTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSUSERTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSUSERTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSUSERTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSUSERTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSUSERTable).VALUE3Column, value)
                End Set
            End Property

        End Class

#End Region

    End Class

#End Region

#Region "Nested class...STATUSTable"
    Public Class STATUSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Used by Clone; repeats the parent constructor's column setup.
        ''' </summary>
        Protected Sub New()
            MyBase.New("STATUS")

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            Me.AddColumns()

            Me.InitClass()
        End Sub

        Public Sub New(ByVal parentTable As TODOST01Table)
            MyBase.New("STATUS", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)


            Me.AddColumns()

            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New STATUSTable())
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

        ''' <summary>
        ''' Same key seeding as the other tables; a row created by STATUS_Row then gets a GUID key
        ''' instead.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New STATUSRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(STATUSRow)
            End Get
        End Property

        ''' <summary>
        ''' PeerToPeer, as for STATUSUSERTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.PeerToPeer
            End Get
        End Property

#Region "Nested class: STATUSRow"
        ''' <summary>
        ''' Typed row over STATUSTable. Each property casts _container to STATUSTable before reading
        ''' or writing the column.
        ''' </summary>
        Public Class STATUSRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As STATUSTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, STATUSTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, STATUSTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STATUSTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STATUSTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

#End Region


#Region "Nested class: RowView"
    Partial Public Class TODOST01RowView
        Inherits ObroFen.Data.ModelRowView

        <DisplayName("STATUSDAT")>
        Public Property TODOST01_STATUSDAT() As Date
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).TODOST01_STATUSDATColumn, ModelColumn(Of Date)))
            End Get
            Set(ByVal value As Date)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).TODOST01_STATUSDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        <DisplayName("STATUSBEM")>
        Public Property TODOST01_STATUSBEM() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).TODOST01_STATUSBEMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).TODOST01_STATUSBEMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("STATUSUSER_DESC")>
        Public Property STATUSUSER_VALUE() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("STATUSUSER_VALUEFIC")>
        Public Property STATUSUSER_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("STATUSUSER_VALUEQMODE")>
        Public Property STATUSUSER_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("STATUSUSER_VALUEINFOCONDPARAM")>
        Public Property STATUSUSER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("STATUSUSER")>
        Public Property STATUSUSER_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE1 to VALUE3 keep their column names as display names, and so do VALUEFIC,
        ''' VALUEQMODE and VALUEINFOCONDPARAM.
        ''' </summary>
        <DisplayName("STATUSUSER_VALUE1")>
        Public Property STATUSUSER_VALUE1() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("STATUSUSER_VALUE2")>
        Public Property STATUSUSER_VALUE2() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("STATUSUSER_VALUE3")>
        Public Property STATUSUSER_VALUE3() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).STATUSUSER_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property


        <DisplayName("STATUS_DESC")>
        Public Property STATUS_VALUE() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).STATUS_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).STATUS_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("STATUS_VALUEFIC")>
        Public Property STATUS_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).STATUS_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).STATUS_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("STATUS_VALUEQMODE")>
        Public Property STATUS_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).STATUS_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).STATUS_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("STATUS_VALUEINFOCONDPARAM")>
        Public Property STATUS_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).STATUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).STATUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as STATUS. As with STATUSUSER_VALUEDB, the setter writes only this column and
        ''' leaves STATUS_VALUE unchanged.
        ''' </summary>
        <DisplayName("STATUS")>
        Public Property STATUS_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(DirectCast(_container, TODOST01View).STATUS_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(DirectCast(_container, TODOST01View).STATUS_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property


    End Class

#End Region


End Class
End Namespace
