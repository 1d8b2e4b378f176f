' Presents RGPOST01 rows as a flat view named "RGPO_RGPOST01". The view shows two decimal amounts
' from the row table and five string fields from a child ID table. RGPOST01Table holds the rows;
' its parented constructor builds an IDTable child and links it with relation "RGPOST01_ID",
' matching the row's PKEY to the child's REFPKEY. Each RGPOST01Row reaches its ID child through
' ID_Row, which looks the child up by REFPKEY and adds one on first access. The view's
' CreateColumns fetches both tables from _tables by the keys "RGPOST01" and "ID". NewRow wraps
' each inner row in an RGPOST01RowView, whose properties read and write through the view columns.
Imports System.ComponentModel

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.RGPO

  Partial Public Class RGPOST01View
    Inherits ObroFen.Data.Specialized.ModelView


#Region " Columns "

    ''' <summary>
    ''' View columns over the row table's OPSUMBTR and RGSUMBTR columns. They are assigned only in
    ''' CreateColumns and stay Nothing until it runs.
    ''' </summary>
    Protected _RGPOST01_OPSUMBTRColumn As ModelColumn(Of Decimal, Decimal)
    Protected _RGPOST01_RGSUMBTRColumn As ModelColumn(Of Decimal, Decimal)

    ''' <summary>
    ''' View columns over the five IDTable string columns. The row view shows VALUEDB under the
    ''' display name "ID" and VALUE under "ID_DESC", the same pairing RGPOST01Row uses for its ID
    ''' and ID_DESC properties.
    ''' </summary>
    Protected _ID_VALUEColumn As ModelColumn(Of String, String)
    Protected _ID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ID_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region " ModelView Implementation "


    ''' <summary>
    ''' Builds a view over the whole table, with no parent row. CreateView picks this overload when
    ''' it is given a Nothing parent.
    ''' </summary>
    Public Sub New(ByVal mt As RGPOST01Table)
      MyBase.New("RGPO_RGPOST01", mt)
    End Sub
    ''' <summary>
    ''' These four overloads accept the parent as a row view or as a raw row, either of RGPO or of
    ''' RGPOST01 itself. They differ only in the parent type, and CreateView dispatches to them by
    ''' runtime type; all pass the same view name and relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As RGPOView.RGPORowView, ByVal relation As ModelRelation)
      MyBase.New("RGPO_RGPOST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As RGPOView.RGPOTable.RGPORow, ByVal relation As ModelRelation)
      MyBase.New("RGPO_RGPOST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RGPOST01RowView, ByVal relation As ModelRelation)
      MyBase.New("RGPO_RGPOST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As RGPOST01Table.RGPOST01Row, ByVal relation As ModelRelation)
      MyBase.New("RGPO_RGPOST01", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Looks up both tables by name, so _tables must hold an RGPOST01Table under "RGPOST01" and an
    ''' IDTable under "ID". CType throws if the stored entry has another type. The order of the Add
    ''' calls sets the order of the view's columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim t As RGPOST01Table = CType(_tables("RGPOST01"), RGPOST01Table)
      Dim tb_ID As IDTable = CType(_tables("ID"), IDTable)

      ' The last argument is the column's default, 0D for both amounts, so an unset amount reads
      ' as zero rather than Nothing.
      Me._RGPOST01_OPSUMBTRColumn = New ModelColumn(Of Decimal, Decimal)("RGPOST01_OPSUMBTR", t.OPSUMBTRColumn, Nothing, 0D)
      Me.Columns.Add(_RGPOST01_OPSUMBTRColumn)

      Me._RGPOST01_RGSUMBTRColumn = New ModelColumn(Of Decimal, Decimal)("RGPOST01_RGSUMBTR", t.RGSUMBTRColumn, Nothing, 0D)
      Me.Columns.Add(_RGPOST01_RGSUMBTRColumn)


      ' String columns default to Nothing, not an empty string, so a missing ID child field reads
      ' as Nothing.
      Me._ID_VALUEColumn = New ModelColumn(Of String, String)("ID_VALUE", tb_ID.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_ID_VALUEColumn)

      Me._ID_VALUEFICColumn = New ModelColumn(Of String, String)("ID_VALUEFIC", tb_ID.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_ID_VALUEFICColumn)

      Me._ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ID_VALUEQMODE", tb_ID.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_ID_VALUEQMODEColumn)

      Me._ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ID_VALUEINFOCONDPARAM", tb_ID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_ID_VALUEINFOCONDPARAMColumn)

      Me._ID_VALUEDBColumn = New ModelColumn(Of String, String)("ID_VALUEDB", tb_ID.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_ID_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Returns the field filled by CreateColumns; before that call it returns Nothing.
    ''' </summary>
    Public ReadOnly Property RGPOST01_OPSUMBTRColumn() As ModelColumn(Of Decimal, Decimal)
      Get
        Return Me._RGPOST01_OPSUMBTRColumn
      End Get
    End Property

    Public ReadOnly Property RGPOST01_RGSUMBTRColumn() As ModelColumn(Of Decimal, Decimal)
      Get
        Return Me._RGPOST01_RGSUMBTRColumn
      End Get
    End Property

#End Region


    Public ReadOnly Property ID_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ID_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ID_VALUEFICColumn
      End Get
    End Property


    Public ReadOnly Property ID_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ID_VALUEQMODEColumn
      End Get
    End Property


    Public ReadOnly Property ID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ID_VALUEINFOCONDPARAMColumn
      End Get
    End Property


    Public ReadOnly Property ID_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ID_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException if the inner row is not an RGPOST01Row, so this view
    ''' can only wrap rows of its own table type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New RGPOST01RowView(Me, DirectCast(innerRow, RGPOST01Table.RGPOST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(RGPOST01RowView)
      End Get
    End Property

#Region " Tables "

    ''' <summary>
    ''' Holds the RGPOST01 rows as a List-kind table. The column fields are created with each
    ''' instance and registered in AddColumns. Every table built with a parent carries one ID child
    ''' table.
    ''' </summary>
    Public Class RGPOST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Marked as the primary key. InitRow fills it with the row's RowIdentifier, so new rows need
      ''' no key from the caller.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly OPSUMBTRColumn As New ModelColumn(Of Decimal)("OPSUMBTR", 0D)
      Public ReadOnly RGSUMBTRColumn As New ModelColumn(Of Decimal)("RGSUMBTR", 0D)

      ''' <summary>
      ''' Used only by Clone. It builds neither child tables nor the ID relation, so a clone has no
      ''' "RGPOST01_ID" link unless InitClone adds one.
      ''' </summary>
      Protected Sub New()
        MyBase.New("RGPOST01")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The order matters. CreateChildTables must run before CreateRelation, because the relation
      ''' resolves column "REFPKEY" of table "ID" through MyBase.Column. InitClass runs last, after
      ''' columns, children and relation exist.
      ''' </summary>
      Public Sub New(ByVal parentTable As RGPOView.RGPOTable)
        MyBase.New("RGPOST01", parentTable)
        AddColumns()
        CreateChildTables()
        ' Links this table's PKEY to the ID table's REFPKEY, the same key pair that ID_Row uses
        ' for its index lookup.
        MyBase.CreateRelation("RGPOST01_ID", MyBase.Columns.Column("PKEY"), MyBase.Column("ID", "REFPKEY"), True)
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New RGPOST01Table())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(REFPKEYMAINColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(OPSUMBTRColumn)
        MyBase.Columns.Add(RGSUMBTRColumn)
      End Sub

      ''' <summary>
      ''' The new IDTable is kept in no field. Its constructor receives Me as parent, and later code
      ''' reaches it only by the name "ID". The method is Overridable so subclasses can attach other
      ''' children.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim tb_ID As New IDTable(Me)
      End Sub

      ''' <summary>
      ''' Checks the row-view types before the raw row types and falls back to the base for any
      ''' other parent. For example, an RGPOST01Table.RGPOST01Row parent reaches the constructor
      ''' that takes that type, while a parent of an unrelated type goes to MyBase.CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim view As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          view = New RGPOST01View(Me)
        ElseIf TypeOf parentRow Is RGPOView.RGPORowView Then
          view = New RGPOST01View(DirectCast(parentRow, RGPOView.RGPORowView), parentRelation)
        ElseIf TypeOf parentRow Is RGPOView.RGPOTable.RGPORow Then
          view = New RGPOST01View(DirectCast(parentRow, RGPOView.RGPOTable.RGPORow), parentRelation)
        ElseIf TypeOf parentRow Is RGPOST01RowView Then
          view = New RGPOST01View(DirectCast(parentRow, RGPOST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is RGPOST01Table.RGPOST01Row Then
          view = New RGPOST01View(DirectCast(parentRow, RGPOST01Table.RGPOST01Row), parentRelation)
        Else
          view = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return view
      End Function

      ''' <summary>
      ''' Copies the row's own identifier into the primary-key column, so every row from NewRow
      ''' starts with a PKEY.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New RGPOST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(RGPOST01Row)
        End Get
      End Property

      ''' <summary>
      ''' List kind, as against the IDTable, which reports Field.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.List
        End Get
      End Property

      ''' <summary>
      ''' Each typed property casts _container to RGPOST01Table, so these accessors throw if the row
      ''' sits in a container of another type.
      ''' </summary>
      Public Class RGPOST01Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As RGPOST01Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(Me._container, RGPOST01Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, RGPOST01Table).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(Me._container, RGPOST01Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, RGPOST01Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN() As String
          Get
            Return Me.Get(DirectCast(Me._container, RGPOST01Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, RGPOST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(Me._container, RGPOST01Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(Me._container, RGPOST01Table).IDXColumn, value)
          End Set
        End Property

        Public Property OPSUMBTR() As Decimal
          Get
            Return Me.Get(DirectCast(Me._container, RGPOST01Table).OPSUMBTRColumn)
          End Get
          Set(ByVal value As Decimal)
            Me.Set(DirectCast(Me._container, RGPOST01Table).OPSUMBTRColumn, value)
          End Set
        End Property

        Public Property RGSUMBTR() As Decimal
          Get
            Return Me.Get(DirectCast(Me._container, RGPOST01Table).RGSUMBTRColumn)
          End Get
          Set(ByVal value As Decimal)
            Me.Set(DirectCast(Me._container, RGPOST01Table).RGSUMBTRColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The getter can write. If no ID row has REFPKEY equal to this row's PKEY, it creates one
        ''' and adds it to the child table, so even reading ID or ID_DESC grows the ID table on
        ''' first access. When several ID rows match, the first in the index result is used. If PKEY
        ''' changes later, the old child no longer matches, and the next access adds a new one.
        ''' </summary>
        Public ReadOnly Property ID_Row() As IDTable.IDRow
          Get
            Dim row As IDTable.IDRow
            Dim tb As IDTable = DirectCast(MyBase.GetSafeChildTableProperties("ID"), IDTable)
            ' Queries the child table's index on REFPKEY with this row's PKEY as the single key
            ' value.
            Dim rows As ModelRowCollection = tb.IndexContainer.GetIndex(New ModelColumn() {tb.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), IDTable.IDRow)
            Else
              row = DirectCast(tb.NewRow(), IDTable.IDRow)
              ' Replaces the RowIdentifier key that IDTable.InitRow set with a fresh GUID in "N"
              ' format: 32 hex digits, no hyphens.
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              tb.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Reads VALUEDB of the ID child. The With block evaluates ID_Row once, so the setter does
        ''' one lookup or creation. It writes only when Compare.String finds the values different,
        ''' and then sets both VALUEDB and VALUE, so ID_DESC shows the new value too.
        ''' </summary>
        Public Property ID() As String
          Get
            Return ID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With ID_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, the column that the ID setter keeps in step with VALUEDB.
        ''' </summary>
        Public ReadOnly Property ID_DESC() As String
          Get
            Return ID_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table named "ID", one per RGPOST01Table. Its public constructor accepts only an
    ''' RGPOST01Table parent, and it builds no children of its own.
    ''' </summary>
    Public Class IDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' InitRow makes this the RowIdentifier, but rows created through RGPOST01Row.ID_Row
      ''' overwrite it with a GUID string.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Used only by Clone; builds the table without a parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ID")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As RGPOST01Table)
        MyBase.New("ID", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New IDTable())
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
      ''' Sets the primary key from RowIdentifier, the same scheme as RGPOST01Table.InitRow.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New IDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(IDRow)
        End Get
      End Property

      ''' <summary>
      ''' Field kind, set apart from the List-kind RGPOST01Table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.Field
        End Get
      End Property

      ''' <summary>
      ''' As in RGPOST01Row, each property casts _container to IDTable, so an IDRow must live in an
      ''' IDTable.
      ''' </summary>
      Public Class IDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As IDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(Me._container, IDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, IDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(Me._container, IDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, IDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(Me._container, IDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(Me._container, IDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(Me._container, IDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, IDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(Me._container, IDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, IDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(Me._container, IDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, IDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(Me._container, IDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, IDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the value RGPOST01Row.ID reads and compares against before it writes.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(DirectCast(Me._container, IDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, IDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region " RowView "


    Partial Public Class RGPOST01RowView
      Inherits ModelRowView

      ''' <summary>
      ''' Every row-view property casts _container to RGPOST01View and goes through the matching
      ''' view column, which maps onto a table column picked in CreateColumns.
      ''' </summary>
      <DisplayName("OPSUMBTR")> _
      Public Property RGPOST01_OPSUMBTR() As Decimal
        Get
          Return Me.Get(DirectCast(Me._container, RGPOST01View).RGPOST01_OPSUMBTRColumn)
        End Get
        Set(ByVal value As Decimal)
          Me.Set(DirectCast(Me._container, RGPOST01View).RGPOST01_OPSUMBTRColumn, value)
        End Set
      End Property

      <DisplayName("RGSUMBTR")> _
      Public Property RGPOST01_RGSUMBTR() As Decimal
        Get
          Return Me.Get(DirectCast(Me._container, RGPOST01View).RGPOST01_RGSUMBTRColumn)
        End Get
        Set(ByVal value As Decimal)
          Me.Set(DirectCast(Me._container, RGPOST01View).RGPOST01_RGSUMBTRColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as "ID_DESC" because it maps to the VALUE column, which RGPOST01Row.ID_DESC also
      ''' reads.
      ''' </summary>
      <DisplayName("ID_DESC")> _
      Public Property ID_VALUE() As String
        Get
          Return Me.Get(DirectCast(Me._container, RGPOST01View).ID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(Me._container, RGPOST01View).ID_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("ID_VALUEFIC")> _
      Public Property ID_VALUEFIC() As String
        Get
          Return Me.Get(DirectCast(Me._container, RGPOST01View).ID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(Me._container, RGPOST01View).ID_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("ID_VALUEQMODE")> _
      Public Property ID_VALUEQMODE() As String
        Get
          Return Me.Get(DirectCast(Me._container, RGPOST01View).ID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(Me._container, RGPOST01View).ID_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("ID_VALUEINFOCONDPARAM")> _
      Public Property ID_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(DirectCast(Me._container, RGPOST01View).ID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(Me._container, RGPOST01View).ID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as "ID" because it maps to VALUEDB. Unlike the RGPOST01Row.ID setter, this setter
      ''' does not itself copy the value into ID_VALUE.
      ''' </summary>
      <DisplayName("ID")> _
      Public Property ID_VALUEDB() As String
        Get
          Return Me.Get(DirectCast(Me._container, RGPOST01View).ID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(Me._container, RGPOST01View).ID_VALUEDBColumn, value)
        End Set
      End Property


    End Class

#End Region

  End Class

End Namespace
