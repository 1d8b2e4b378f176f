' Builds a typed data model for a group table whose rows each own a list of LETTST03ST01 child
' rows and one PERSID child row, plus a view that flattens the PERSID child's value columns onto
' the group row. LETTST03Table defines the group columns, constructs its two child tables with
' itself as parent, and links them by parent PKEY to child REFPKEY. LETTST03Row reaches its
' children through the child table's REFPKEY index and can create missing children on demand.
' LETTST03View wraps twelve PERSID columns as view columns, which LETTST03RowView reads and
' writes. Child tables must exist before the relations that point at them are created.
Imports System.ComponentModel

Imports PatConstants

Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections.Generic

Namespace BaseTypes.PI.LETT

  Partial Public Class LETTST03View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View columns wrapping PERSIDTable columns, all built in CreateColumns; until that override
    ''' runs they are Nothing, and so are the matching public properties.
    ''' </summary>
    Protected _PERSID_VALUEColumn As ModelColumn(Of String, String)
    Protected _PERSID_VALUE1Column As ModelColumn(Of String, String)
    Protected _PERSID_VALUE2Column As ModelColumn(Of String, String)
    Protected _PERSID_VALUE3Column As ModelColumn(Of String, String)
    Protected _PERSID_VALUE4Column As ModelColumn(Of String, String)
    Protected _PERSID_VALUE5Column As ModelColumn(Of String, String)
    Protected _PERSID_VALUE6Column As ModelColumn(Of String, String)
    Protected _PERSID_VALUE7Column As ModelColumn(Of String, String)
    Protected _PERSID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _PERSID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PERSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PERSID_VALUEQMODEColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over the whole table, with no parent row filtering it; CreateView picks this
    ''' overload when it gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As LETTST03Table)
      MyBase.New("LETT_LETTST03", mt)
    End Sub

    ''' <summary>
    ''' The parent-row overloads differ only in the static type of the parent (row view or plain
    ''' row, of LETT or of LETTST03); all pass the same view name and relation to the base, and
    ''' CreateView chooses among them by runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As LETTView.LETTRowView, ByVal relation As ModelRelation)
      MyBase.New("LETT_LETTST03", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LETTView.LETTTable.LETTRow, ByVal relation As ModelRelation)
      MyBase.New("LETT_LETTST03", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LETTST03RowView, ByVal relation As ModelRelation)
      MyBase.New("LETT_LETTST03", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LETTST03Table.LETTST03Row, ByVal relation As ModelRelation)
      MyBase.New("LETT_LETTST03", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Pulls the PERSID child table from the base's table map and wraps its value columns so each
    ''' PERSID value appears as a PERSID_-prefixed column of this view. PERSID's PKEY, REFPKEY and
    ''' IDX are not exposed. The CType throws if the "PERSID" entry is not a PERSIDTable.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim childTable = CType(_tables.Value("PERSID"), PERSIDTable)

      ' Each view column is added to Columns right after it is built, so the column order of the
      ' view follows the order of these statements.
      _PERSID_VALUEColumn = New ModelColumn(Of String, String)("PERSID_VALUE", childTable.VALUEColumn, Nothing, Nothing)
      Columns.Add(_PERSID_VALUEColumn)
      _PERSID_VALUE1Column = New ModelColumn(Of String, String)("PERSID_VALUE1", childTable.VALUE1Column, Nothing, Nothing)
      Columns.Add(_PERSID_VALUE1Column)
      _PERSID_VALUE2Column = New ModelColumn(Of String, String)("PERSID_VALUE2", childTable.VALUE2Column, Nothing, Nothing)
      Columns.Add(_PERSID_VALUE2Column)
      _PERSID_VALUE3Column = New ModelColumn(Of String, String)("PERSID_VALUE3", childTable.VALUE3Column, Nothing, Nothing)
      Columns.Add(_PERSID_VALUE3Column)
      _PERSID_VALUE4Column = New ModelColumn(Of String, String)("PERSID_VALUE4", childTable.VALUE4Column, Nothing, Nothing)
      Columns.Add(_PERSID_VALUE4Column)
      _PERSID_VALUE5Column = New ModelColumn(Of String, String)("PERSID_VALUE5", childTable.VALUE5Column, Nothing, Nothing)
      Columns.Add(_PERSID_VALUE5Column)
      _PERSID_VALUE6Column = New ModelColumn(Of String, String)("PERSID_VALUE6", childTable.VALUE6Column, Nothing, Nothing)
      Columns.Add(_PERSID_VALUE6Column)
      _PERSID_VALUE7Column = New ModelColumn(Of String, String)("PERSID_VALUE7", childTable.VALUE7Column, Nothing, Nothing)
      Columns.Add(_PERSID_VALUE7Column)
      _PERSID_VALUEDBColumn = New ModelColumn(Of String, String)("PERSID_VALUEDB", childTable.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_PERSID_VALUEDBColumn)
      _PERSID_VALUEFICColumn = New ModelColumn(Of String, String)("PERSID_VALUEFIC", childTable.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_PERSID_VALUEFICColumn)
      _PERSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PERSID_VALUEINFOCONDPARAM", childTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_PERSID_VALUEINFOCONDPARAMColumn)
      _PERSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("PERSID_VALUEQMODE", childTable.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_PERSID_VALUEQMODEColumn)
    End Sub

    Public ReadOnly Property PERSID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _PERSID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property PERSID_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _PERSID_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property PERSID_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _PERSID_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property PERSID_VALUE3Column As ModelColumn(Of String, String)
      Get
        Return _PERSID_VALUE3Column
      End Get
    End Property

    Public ReadOnly Property PERSID_VALUE4Column As ModelColumn(Of String, String)
      Get
        Return _PERSID_VALUE4Column
      End Get
    End Property

    Public ReadOnly Property PERSID_VALUE5Column As ModelColumn(Of String, String)
      Get
        Return _PERSID_VALUE5Column
      End Get
    End Property

    Public ReadOnly Property PERSID_VALUE6Column As ModelColumn(Of String, String)
      Get
        Return _PERSID_VALUE6Column
      End Get
    End Property

    Public ReadOnly Property PERSID_VALUE7Column As ModelColumn(Of String, String)
      Get
        Return _PERSID_VALUE7Column
      End Get
    End Property

    Public ReadOnly Property PERSID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _PERSID_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property PERSID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _PERSID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property PERSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _PERSID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property PERSID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _PERSID_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps an inner row for this view; the inner row must be a LETTST03Row, otherwise the CType
    ''' throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New LETTST03RowView(Me, CType(innerRow, LETTST03Table.LETTST03Row))
    End Function

    ''' <summary>
    ''' Matches the type NewRow produces, so code that checks RowType sees the real row wrapper.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(LETTST03RowView)
      End Get
    End Property


    ''' <summary>
    ''' Table of group rows keyed by PKEY; REFPKEY points at the owning parent row and IDX orders a
    ''' row among its siblings. Its constructor with a parent also builds the LETTST03ST01 and
    ''' PERSID child tables and their relations.
    ''' </summary>
    Public Class LETTST03Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ' Spalten
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Columns are created in the constructors and registered by AddColumns; IDX defaults to 0,
      ''' the string columns to Nothing.
      ''' </summary>
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)

      ''' <summary>
      ''' Builds and registers only this table's own columns: no child tables and no relations are
      ''' created here. Clone passes such a bare instance to InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("LETTST03")

        ' The PKEY column is the primary key; InitRow fills it with the row's RowIdentifier.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Order matters: columns are created and added before CreateChildTables, and the child
      ''' tables exist before CreateRelation looks them up. Reversing either step would leave
      ''' Columns("PKEY") or the child table lookups without a target. InitClass runs last, on a
      ''' fully built table.
      ''' </summary>
      Public Sub New(ByVal parentTable As LETTView.LETTTable)
        MyBase.New("LETTST03", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

        AddColumns()

        CreateChildTables()

        ' Links PKEY of a group row to REFPKEY of its LETTST03ST01 rows; the row accessors below
        ' query the REFPKEY index that matches this link.
        CreateRelation("LETTST03_LETTST03ST01", Columns("PKEY"), Me("LETTST03ST01", "REFPKEY"), True)

        ' Same link for the PERSID child, which the row treats as holding at most one relevant row
        ' per group row.
        CreateRelation("LETTST03_PERSID", Columns("PKEY"), Me("PERSID", "REFPKEY"), True)

        InitClass()
      End Sub

      ''' <summary>
      ''' Clones via the bare constructor, so the clone does not run CreateChildTables or
      ''' CreateRelation itself.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New LETTST03Table)
      End Function

      ''' <summary>
      ''' Registration order sets the column order of the table.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
      End Sub

      ''' <summary>
      ''' The locals are never read; only the side effect of constructing each child table with Me
      ''' as parent is needed. Overriders that skip either line leave the matching relation in the
      ''' constructor without its child table.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' ensure the childTable is properly registered in the constructore of the childTable
        ' ist aber ganz schön häßlich; hier direkt zu referenzieren...
        Dim dummy = New LETTST03ST01View.LETTST03ST01Table(Me)
        Dim dummy2 = New LETTST03View.PERSIDTable(Me)
      End Sub

      ''' <summary>
      ''' Picks the view constructor by the runtime type of parentRow, checking the LETT row view,
      ''' LETT row, LETTST03 row view and LETTST03 row in that order. A null parent gives an
      ''' unfiltered view, and any other row type falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New LETTST03View(Me)
        ElseIf TypeOf parentRow Is LETTView.LETTRowView Then
          Return New LETTST03View(CType(parentRow, LETTView.LETTRowView), parentRelation)
        ElseIf TypeOf parentRow Is LETTView.LETTTable.LETTRow Then
          Return New LETTST03View(CType(parentRow, LETTView.LETTTable.LETTRow), parentRelation)
        ElseIf TypeOf parentRow Is LETTST03RowView Then
          Return New LETTST03View(CType(parentRow, LETTST03RowView), parentRelation)
        ElseIf TypeOf parentRow Is LETTST03Row Then
          Return New LETTST03View(CType(parentRow, LETTST03Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function


      ' Initiale Werte für neue Rows
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Gives every new row a primary key at once, so it can be referenced before it is saved;
        ' the child-creating accessors overwrite this key with a GUID right after NewRow.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns an initialised row that is not yet in the table; callers must pass it to AddRow,
      ''' as the child accessors below do.
      ''' </summary>
      Public Overloads Overrides Function NewRow() As ModelRowBase
        Return InitRow(New LETTST03Row(Me))
      End Function

      Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(LETTST03Row)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as a group of child rows, while PERSIDTable reports ChildValues.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.ChildGroup
        End Get
      End Property


      ''' <summary>
      ''' Typed row: every property casts the row's container to LETTST03Table and reads or writes
      ''' through that table's column fields, so a row only works inside a LETTST03Table.
      ''' </summary>
      Public Class LETTST03Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As LETTST03Table)
          MyBase.New(table)

        End Sub

        ''' <summary>
        ''' PKEY is the value both child tables store in REFPKEY; changing it leaves existing
        ''' children pointing at the old key.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, LETTST03Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, LETTST03Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return [Get](CType(_container, LETTST03Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, LETTST03Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return [Get](CType(_container, LETTST03Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, LETTST03Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, LETTST03Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, LETTST03Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return [Get](CType(_container, LETTST03Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, LETTST03Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the sibling position; the LETTST03ST01 accessor sets it to the count of existing
        ''' children when it creates rows.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, LETTST03Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, LETTST03Table).IDXColumn, value)
          End Set
        End Property

        'Property: REFPKEY->PKEY
        Public Default ReadOnly Property LETTST03ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As LETTST03ST01View.LETTST03ST01Table.LETTST03ST01Row
          Get
            ' Default indexer: row(i) returns the i-th LETTST03ST01 child of this row. It fetches
            ' the child table by name, then reads the rows whose REFPKEY equals this row's PKEY.
            Dim childTable = CType(GetSafeChildTableProperties("LETTST03ST01"), LETTST03ST01View.LETTST03ST01Table)

            ' The index lookup runs on every access; nothing is cached on the row.
            Dim childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            ' In range: return the existing child. Example: with 3 children, rowIndex 2 returns
            ' the third child and rowIndex 3 goes on to the else branch.
            If childRows.Count > rowIndex Then
              Return CType(childRows(rowIndex), LETTST03ST01View.LETTST03ST01Table.LETTST03ST01Row)
            Else
              If ensureRow Then
                ' The loop re-reads childRows.Count after each AddRow, so it relies on the index's
                ' Rows collection growing as rows with this REFPKEY are added. Example: 1 existing
                ' child and rowIndex 3 adds children with IDX 1, 2 and 3, then returns the one at
                ' position 3.
                Do While childRows.Count <= rowIndex
                  Dim newRow = CType(childTable.NewRow(), LETTST03ST01View.LETTST03ST01Table.LETTST03ST01Row)
                  ' A GUID in "N" format (32 hex digits, no hyphens) replaces the RowIdentifier
                  ' key that InitRow put in.
                  newRow.PKEY = Guid.NewGuid.ToString("N")

                  ' Setting REFPKEY before AddRow is what makes the new row appear in the REFPKEY
                  ' index for this parent.
                  newRow.REFPKEY = Me.PKEY
                  ' IDX is the count before the add, so new siblings get consecutive positions
                  ' after the existing ones.
                  newRow.IDX = childRows.Count

                  childTable.AddRow(newRow)
                Loop
                Return CType(childRows(rowIndex), LETTST03ST01View.LETTST03ST01Table.LETTST03ST01Row)
              Else
                ' Without ensureRow an out-of-range index only reads and returns Nothing; the
                ' child table is unchanged.
                Return Nothing
              End If
            End If
          End Get
        End Property

        ''' <summary>
        ''' All LETTST03ST01 children of this row, from the same REFPKEY index as the indexer.
        ''' Nothing is created, so a row without children gives an empty sequence.
        ''' </summary>
        Public ReadOnly Property LETTST03ST01_Rows As IEnumerable(Of LETTST03ST01View.LETTST03ST01Table.LETTST03ST01Row)
          Get
            Dim childTable = CType(GetSafeChildTableProperties("LETTST03ST01"), LETTST03ST01View.LETTST03ST01Table)

            Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of LETTST03ST01View.LETTST03ST01Table.LETTST03ST01Row)()
          End Get
        End Property

        ' Property: REFPKEY
        Public ReadOnly Property PERSID_Row As PERSIDTable.PERSIDRow
          Get
            ' Unlike the LETTST03ST01 indexer, this getter creates and adds a PERSID child
            ' whenever none exists, so every read guarantees a row and may change the child table.
            ' If several children match, the first one in the index is returned.
            Dim childTable = CType(GetSafeChildTableProperties("PERSID"), PERSIDTable)

            Dim childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If childRows.Count <> 0 Then
              Return CType(childRows(0), PERSIDTable.PERSIDRow)
            Else
              ' The new row gets a GUID key and the parent link; IDX keeps its column default of
              ' 0.
              Dim newRow = CType(childTable.NewRow(), PERSIDTable.PERSIDRow)
              newRow.PKEY = Guid.NewGuid.ToString("N")

              newRow.REFPKEY = Me.PKEY

              childTable.AddRow(newRow)
              Return newRow
            End If
          End Get
        End Property

        ''' <summary>
        ''' Reads and writes go through PERSID_Row, so even a plain read creates the PERSID child if
        ''' it is missing.
        ''' </summary>
        Public Property PERSID As String
          Get
            Return Me.PERSID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.PERSID_Row
              ' The compare guards the whole update: assigning the value already stored leaves the
              ' row untouched, so VALUE1 to VALUE7 survive a redundant set.
              If Not Compare.String(.VALUEDB, value) Then
                .VALUEDB = value

                ' On a real change VALUE is set to the same text as VALUEDB and VALUE1 to VALUE7
                ' are cleared; VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their values.
                ' Example: changing "B" to "A" leaves VALUEDB = VALUE = "A" and VALUE1 to VALUE7
                ' all Nothing.
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
                .VALUE4 = Nothing
                .VALUE5 = Nothing
                .VALUE6 = Nothing
                .VALUE7 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, which the PERSID setter makes equal to VALUEDB; the two differ only once
        ''' something writes VALUE directly. Reading it creates the PERSID child when missing.
        ''' </summary>
        Public ReadOnly Property PERSID_DESC As String
          Get
            Return Me.PERSID_Row.VALUE
          End Get
        End Property


      End Class
    End Class
    ''' <summary>
    ''' Child table holding one PERSID value set per group row, linked by REFPKEY to the group row's
    ''' PKEY. It defines no child tables or relations of its own.
    ''' </summary>
    Public Class PERSIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ' Spalten
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUEDB holds the value the group row's PERSID property reads and writes, VALUE the text
      ''' that PERSID_DESC returns; the other value columns are plain string slots.
      ''' </summary>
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

      ''' <summary>
      ''' Bare constructor used by Clone; it registers columns but has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("PERSID")

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
        VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
        VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
        VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
        VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Registers only columns, then InitClass; this table does not create child tables or
      ''' relations.
      ''' </summary>
      Public Sub New(ByVal parentTable As LETTST03Table)
        MyBase.New("PERSID", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
        VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
        VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
        VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
        VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)

        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New PERSIDTable)
      End Function

      ''' <summary>
      ''' Registration order sets the column order of the table and matches the field order.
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
        Columns.Add(VALUE2Column)
        Columns.Add(VALUE3Column)
        Columns.Add(VALUE4Column)
        Columns.Add(VALUE5Column)
        Columns.Add(VALUE6Column)
        Columns.Add(VALUE7Column)
      End Sub

      ' Initiale Werte für neue Rows
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' As in LETTST03Table, the primary key starts as the row's RowIdentifier; the group row's
        ' PERSID_Row replaces it with a GUID.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns a row not yet in the table; it appears in the REFPKEY index only after AddRow.
      ''' </summary>
      Public Overloads Overrides Function NewRow() As ModelRowBase
        Return InitRow(New PERSIDRow(Me))
      End Function

      Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(PERSIDRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this as a values table, while LETTST03Table reports ChildGroup.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.ChildValues
        End Get
      End Property


      ''' <summary>
      ''' Typed row whose properties cast the row's container to PERSIDTable and go through its
      ''' column fields, so it only works inside a PERSIDTable.
      ''' </summary>
      Public Class PERSIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As PERSIDTable)
          MyBase.New(table)

        End Sub

        Public Property PKEY As String
          Get
            Return [Get](CType(_container, PERSIDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, PERSIDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, PERSIDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, PERSIDTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, PERSIDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, PERSIDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, PERSIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, PERSIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is the stored value; setting it here directly skips the syncing of VALUE and the
        ''' clearing of VALUE1 to VALUE7 that the group row's PERSID setter does.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, PERSIDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).VALUEDBColumn, value)
          End Set
        End Property
        Public Property VALUE1 As String
          Get
            Return [Get](CType(_container, PERSIDTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).VALUE1Column, value)
          End Set
        End Property
        Public Property VALUE2 As String
          Get
            Return [Get](CType(_container, PERSIDTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).VALUE2Column, value)
          End Set
        End Property
        Public Property VALUE3 As String
          Get
            Return [Get](CType(_container, PERSIDTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).VALUE3Column, value)
          End Set
        End Property
        Public Property VALUE4 As String
          Get
            Return [Get](CType(_container, PERSIDTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).VALUE4Column, value)
          End Set
        End Property
        Public Property VALUE5 As String
          Get
            Return [Get](CType(_container, PERSIDTable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).VALUE5Column, value)
          End Set
        End Property
        Public Property VALUE6 As String
          Get
            Return [Get](CType(_container, PERSIDTable).VALUE6Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).VALUE6Column, value)
          End Set
        End Property
        Public Property VALUE7 As String
          Get
            Return [Get](CType(_container, PERSIDTable).VALUE7Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, PERSIDTable).VALUE7Column, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class LETTST03RowView
      Inherits ModelRowView

      ''' <summary>
      ''' Each property here casts the row's container to LETTST03View, takes the view column built
      ''' in CreateColumns and casts it to ModelColumn(Of String) for [Get] and [Set]. The display
      ''' name "PERSID_DESC" matches the group row's PERSID_DESC, which also reads the VALUE column.
      ''' </summary>
      <DisplayName("PERSID_DESC")> _
      Public Property PERSID_VALUE As String
        Get
          Return [Get](CType(CType(_container, LETTST03View).PERSID_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, LETTST03View).PERSID_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("PERSID_VALUE1")> _
      Public Property PERSID_VALUE1 As String
        Get
          Return [Get](CType(CType(_container, LETTST03View).PERSID_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, LETTST03View).PERSID_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("PERSID_VALUE2")> _
      Public Property PERSID_VALUE2 As String
        Get
          Return [Get](CType(CType(_container, LETTST03View).PERSID_VALUE2Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, LETTST03View).PERSID_VALUE2Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("PERSID_VALUE3")> _
      Public Property PERSID_VALUE3 As String
        Get
          Return [Get](CType(CType(_container, LETTST03View).PERSID_VALUE3Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, LETTST03View).PERSID_VALUE3Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("PERSID_VALUE4")> _
      Public Property PERSID_VALUE4 As String
        Get
          Return [Get](CType(CType(_container, LETTST03View).PERSID_VALUE4Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, LETTST03View).PERSID_VALUE4Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("PERSID_VALUE5")> _
      Public Property PERSID_VALUE5 As String
        Get
          Return [Get](CType(CType(_container, LETTST03View).PERSID_VALUE5Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, LETTST03View).PERSID_VALUE5Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("PERSID_VALUE6")> _
      Public Property PERSID_VALUE6 As String
        Get
          Return [Get](CType(CType(_container, LETTST03View).PERSID_VALUE6Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, LETTST03View).PERSID_VALUE6Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("PERSID_VALUE7")> _
      Public Property PERSID_VALUE7 As String
        Get
          Return [Get](CType(CType(_container, LETTST03View).PERSID_VALUE7Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, LETTST03View).PERSID_VALUE7Column, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Displayed as "PERSID" because it wraps VALUEDB, the column the group row's PERSID property
      ''' reads and writes. A write here goes straight to the column and does not sync VALUE or
      ''' clear VALUE1 to VALUE7.
      ''' </summary>
      <DisplayName("PERSID")> _
      Public Property PERSID_VALUEDB As String
        Get
          Return [Get](CType(CType(_container, LETTST03View).PERSID_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, LETTST03View).PERSID_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("PERSID_VALUEFIC")> _
      Public Property PERSID_VALUEFIC As String
        Get
          Return [Get](CType(CType(_container, LETTST03View).PERSID_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, LETTST03View).PERSID_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("PERSID_VALUEINFOCONDPARAM")> _
      Public Property PERSID_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(CType(_container, LETTST03View).PERSID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, LETTST03View).PERSID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Like the other view properties, this one throws if the container is not a LETTST03View.
      ''' </summary>
      <DisplayName("PERSID_VALUEQMODE")> _
      Public Property PERSID_VALUEQMODE As String
        Get
          Return [Get](CType(CType(_container, LETTST03View).PERSID_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, LETTST03View).PERSID_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

    End Class

  End Class

End Namespace
