' Presents rows of the AKTEST06ST01 table through a view that also carries five string columns
' taken from a single child table, BENLAND, whose rows are linked by their REFPKEY matching the
' parent row's PKEY. The nested table class builds its columns and, when constructed under an
' AKTEST06 parent table, creates the BENLAND child table and the relation between the two. Its
' CreateView picks a view constructor from the runtime type of the parent row. Row objects give
' typed column access and create a BENLAND child row on first access, which backs the BENLAND and
' BENLAND_DESC properties. The row view reads the five BENLAND columns through the view's column
' objects.
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports System.ComponentModel

Namespace BaseTypes.PO.AKTE

Partial Public Class AKTEST06ST01View : Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

    ''' <summary>
    ''' Each field pairs a view column named "BENLAND_" plus a suffix with the matching column of
    ''' the BENLAND child table; they are assigned in CreateColumns, and the public getters below
    ''' return Nothing until that has run.
    ''' </summary>
    Protected _BENLAND_VALUEColumn As ModelColumn(Of String, String)
    Protected _BENLAND_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BENLAND_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BENLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BENLAND_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

    ''' <summary>
    ''' Root view over the whole table, with no parent row; every constructor passes the same view
    ''' name "AKTEST06_AKTEST06ST01".
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST06ST01Table)
        MyBase.New("AKTEST06_AKTEST06ST01", mt)
    End Sub

    ''' <summary>
    ''' Four overloads accept the parent either as a row view or as a plain row, of either AKTEST06
    ''' or AKTEST06ST01 itself; AKTEST06ST01Table.CreateView chooses among them by the parent row's
    ''' runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST06View.AKTEST06RowView, ByVal relation As ModelRelation)
        MyBase.New("AKTEST06_AKTEST06ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST06View.AKTEST06Table.AKTEST06Row, ByVal relation As ModelRelation)
        MyBase.New("AKTEST06_AKTEST06ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST06ST01RowView, ByVal relation As ModelRelation)
        MyBase.New("AKTEST06_AKTEST06ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST06ST01Table.AKTEST06ST01Row, ByVal relation As ModelRelation)
        MyBase.New("AKTEST06_AKTEST06ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The child table is fetched from _tables under the key "BENLAND", and DirectCast throws
    ''' InvalidCastException if that entry is not a BENLANDTable. Each view column is bound to one
    ''' child column, so the order of the Add calls sets the order of the view's columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim childTable As BENLANDTable = DirectCast(_tables.Value("BENLAND"), BENLANDTable)

        _BENLAND_VALUEColumn = New ModelColumn(Of String, String)("BENLAND_VALUE", childTable.VALUEColumn)
        Me.Columns.Add(_BENLAND_VALUEColumn)
        _BENLAND_VALUEFICColumn = New ModelColumn(Of String, String)("BENLAND_VALUEFIC", childTable.VALUEFICColumn)
        Me.Columns.Add(_BENLAND_VALUEFICColumn)
        _BENLAND_VALUEQMODEColumn = New ModelColumn(Of String, String)("BENLAND_VALUEQMODE", childTable.VALUEQMODEColumn)
        Me.Columns.Add(_BENLAND_VALUEQMODEColumn)
        _BENLAND_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BENLAND_VALUEINFOCONDPARAM", childTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_BENLAND_VALUEINFOCONDPARAMColumn)
        _BENLAND_VALUEDBColumn = New ModelColumn(Of String, String)("BENLAND_VALUEDB", childTable.VALUEDBColumn)
        Me.Columns.Add(_BENLAND_VALUEDBColumn)

    End Sub

    Public ReadOnly Property BENLAND_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BENLAND_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BENLAND_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BENLAND_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BENLAND_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BENLAND_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BENLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BENLAND_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BENLAND_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BENLAND_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' The inner row must be an AKTEST06ST01Row, otherwise DirectCast throws; the result is the row
    ''' view whose properties read the columns created above.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST06ST01RowView(Me, DirectCast(innerRow, AKTEST06ST01Table.AKTEST06ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(AKTEST06ST01RowView)
        End Get
    End Property

    ''' <summary>
    ''' Data table for AKTEST06ST01 rows; it owns the BENLAND child table and supplies the rows this
    ''' view wraps.
    ''' </summary>
    Public Class AKTEST06ST01Table : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

        ''' <summary>
        ''' PKEY is flagged as primary key; InitRow fills it for every row made by NewRow, and
        ''' BENLAND_Row uses it to find child rows.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

#End Region

        ''' <summary>
        ''' Used by Clone: it adds the columns but creates no BENLAND child table and no relation,
        ''' unlike the parent-table constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEST06ST01")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The order matters: columns are added first and the child table is created next, because
        ''' CreateRelation then looks up this table's PKEY column and BENLAND's REFPKEY column,
        ''' which must both exist.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEST06View.AKTEST06Table)
            MyBase.New("AKTEST06ST01", parentTable)
            Me.AddColumns()
            Me.CreateChildTables()

            ' Links this table's PKEY to BENLAND.REFPKEY, the same pairing BENLAND_Row uses when
            ' it searches the REFPKEY index.
            CreateRelation("AKTEST06ST01_BENLAND", MyBase.Columns.Column("PKEY"), MyBase.Column("BENLAND", "REFPKEY"), True)

            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The copy is started from the protected constructor, so the clone does not create a
        ''' BENLAND table of its own in that constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New AKTEST06ST01Table)
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
        End Sub

        ''' <summary>
        ''' The new BENLANDTable receives Me as its parent through its base constructor; nothing
        ''' else is done with the instance here. Being Overridable, a derived table can create
        ''' further child tables.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            Dim childTable As New BENLANDTable(Me)

        End Sub

        ''' <summary>
        ''' A parent row of Nothing gives the root view. Otherwise the first matching type selects
        ''' the constructor; for example, an AKTEST06ST01Row parent reaches the fifth branch. Any
        ''' other row type is passed to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKTEST06ST01View(Me)

            ElseIf TypeOf parentRow Is AKTEST06View.AKTEST06RowView Then
                Return New AKTEST06ST01View(DirectCast(parentRow, AKTEST06View.AKTEST06RowView), parentRelation)

            ElseIf TypeOf parentRow Is AKTEST06View.AKTEST06Table.AKTEST06Row Then
                Return New AKTEST06ST01View(DirectCast(parentRow, AKTEST06View.AKTEST06Table.AKTEST06Row), parentRelation)

            ElseIf TypeOf parentRow Is AKTEST06ST01RowView Then
                Return New AKTEST06ST01View(DirectCast(parentRow, AKTEST06ST01RowView), parentRelation)

            ElseIf TypeOf parentRow Is AKTEST06ST01Table.AKTEST06ST01Row Then
                Return New AKTEST06ST01View(DirectCast(parentRow, AKTEST06ST01Table.AKTEST06ST01Row), parentRelation)

            Else 
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Setting the primary key to the row's RowIdentifier gives every row from NewRow a key
        ''' before it is added; without it BENLAND_Row would look up and link children under an
        ''' empty key.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTEST06ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST06ST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as dataMain, whereas the BENLAND child table reports other.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.dataMain
            End Get
        End Property

        Public Class AKTEST06ST01Row : Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AKTEST06ST01Table)
                MyBase.New(table)
            End Sub

#Region "Columns"

            ''' <summary>
            ''' Each accessor casts _container to AKTEST06ST01Table to reach its column object, so a
            ''' row whose container is a different table type throws InvalidCastException.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST06ST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST06ST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST06ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST06ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST06ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST06ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST06ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST06ST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AKTEST06ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, AKTEST06ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, AKTEST06ST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, AKTEST06ST01Table).IDXColumn, value)
                End Set
            End Property

#End Region

			''' <summary>
			''' Reading this property can add a row. It searches BENLAND's REFPKEY index for rows
			''' equal to this row's PKEY and returns the first match, ignoring any others. If none
			''' is found, it creates a child row, links it and adds it. Example: PKEY "abc" with no
			''' children gives a new BENLAND row with REFPKEY "abc"; the next read finds that row at
			''' index 0.
			''' </summary>
			Public ReadOnly Property BENLAND_Row As BENLANDTable.BENLANDRow
				Get
					Dim childTable As BENLANDTable = DirectCast(Me.GetSafeChildTableProperties("BENLAND"), BENLANDTable)
					Dim childRowCollection As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

					If childRowCollection.Count <> 0 Then

						Return CType(childRowCollection(0), BENLANDTable.BENLANDRow)
					Else
						Dim row As BENLANDTable.BENLANDRow = CType(childTable.NewRow(), BENLANDTable.BENLANDRow)
						' Replaces the key that InitRow gave the new child with a fresh GUID in
						' "N" format, which is 32 hex digits without hyphens.
						row.PKEY = Guid.NewGuid.ToString("N")
						' Setting REFPKEY before AddRow is what lets later lookups through the
						' REFPKEY index find this row again.
						row.REFPKEY = PKEY
						childTable.AddRow(row)

						Return row
					End If
				End Get
			End Property

			''' <summary>
			''' Both the getter and the setter go through BENLAND_Row, so either one creates the
			''' child row if it is missing. The getter returns VALUEDB.
			''' </summary>
			Public Property [BENLAND] As String
				Get
					Return BENLAND_Row.VALUEDB
				End Get
				Set(value As String)
					Dim _BENLAND As BENLANDTable.BENLANDRow = BENLAND_Row

					' Both columns are written only when the comparison reports a difference, and
					' they are written together, so writes through this property leave VALUE equal
					' to VALUEDB. Example: VALUEDB "X" set to "X" writes nothing; set to "Y", both
					' columns become "Y".
					If Not CommonFunctions.Compare.[String].Invoke(_BENLAND.VALUEDB, value) Then
						_BENLAND.VALUEDB = value
						_BENLAND.VALUE = value
					End If

				End Set
			End Property

			''' <summary>
			''' Returns VALUE, which the BENLAND setter overwrites with the same value it stores in
			''' VALUEDB.
			''' </summary>
			Public ReadOnly Property [BENLAND_DESC] As String
				Get
					Return BENLAND_Row.VALUE
				End Get
			End Property

        End Class ' Of AKTEST06ST01Row

    End Class ' Of AKTEST06ST01Table

    ''' <summary>
    ''' Child table holding BENLAND rows, one per parent row as used by BENLAND_Row, linked through
    ''' REFPKEY. It creates no child tables or relations of its own.
    ''' </summary>
    Public Class BENLANDTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#End Region

        Protected Sub New()
            MyBase.New("BENLAND")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Passing the AKTEST06ST01 table as parent places this table under it;
        ''' AKTEST06ST01Table.CreateChildTables calls this constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEST06ST01View.AKTEST06ST01Table)
            MyBase.New("BENLAND", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Starts the copy from the protected constructor, which has no parent table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New BENLANDTable)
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
        ''' Gives each new row its RowIdentifier as primary key; BENLAND_Row replaces this with a
        ''' GUID for the rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BENLANDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BENLANDRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.other
            End Get
        End Property

        ''' <summary>
        ''' Each accessor casts _container to BENLANDTable to reach its column object; a row held by
        ''' any other table type throws on access.
        ''' </summary>
        Public Class BENLANDRow : Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BENLANDTable)
                MyBase.New(table)
            End Sub

#Region "Columns"

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BENLANDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BENLANDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BENLANDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BENLANDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, BENLANDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, BENLANDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BENLANDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BENLANDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BENLANDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BENLANDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BENLANDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BENLANDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BENLANDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BENLANDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BENLANDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BENLANDTable).VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class ' Of BENLANDRow

    End Class ' Of BENLANDTable

    Partial Public Class AKTEST06ST01RowView : Inherits ModelRowView

#Region "Columns"

        ''' <summary>
        ''' The display name "BENLAND_DESC" matches the row property that reads VALUE, the column
        ''' this property is bound to.
        ''' </summary>
        <DisplayName("BENLAND_DESC")>
        Public Property BENLAND_VALUE As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST06ST01View).BENLAND_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, AKTEST06ST01View).BENLAND_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("BENLAND_VALUEFIC")>
        Public Property BENLAND_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST06ST01View).BENLAND_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, AKTEST06ST01View).BENLAND_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("BENLAND_VALUEQMODE")>
        Public Property BENLAND_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST06ST01View).BENLAND_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, AKTEST06ST01View).BENLAND_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("BENLAND_VALUEINFOCONDPARAM")>
        Public Property BENLAND_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST06ST01View).BENLAND_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, AKTEST06ST01View).BENLAND_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The display name "BENLAND" matches the row property BENLAND, which reads and writes
        ''' VALUEDB, the column bound here.
        ''' </summary>
        <DisplayName("BENLAND")>
        Public Property BENLAND_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST06ST01View).BENLAND_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, AKTEST06ST01View).BENLAND_VALUEDBColumn, value)
            End Set
        End Property

#End Region


    End Class ' Of AKTEST06ST01RowView

End Class ' Of AKTEST06ST01View

End Namespace
