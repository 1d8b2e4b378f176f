' Models BIBLST09 records as a parent table with three child tables (BIBLST09ST01, BIBLST09ST02
' and FAMAPLAND), and a view that flattens selected parent and FAMAPLAND fields into one column
' set. A child row points at its parent when the child's REFPKEY equals the parent's PKEY. Row
' objects find their children by looking up that REFPKEY in the child table's index, and some
' accessors create the missing child row on demand. BIBLST09RowView reads and writes through the
' view columns that CreateColumns builds. A table must be built with its parent table so that its
' child tables and relations exist before views or row accessors use them.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.BIBL
  Partial Public Class BIBLST09View
    Inherits ObroFen.Data.Specialized.ModelView

    'BIBLST09
    Protected _BIBLST09_FAMAPDATEColumn As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' These view columns hold BIBLST09 fields. They are assigned only in CreateColumns, so until
    ''' that override runs, they and the properties that return them are Nothing.
    ''' </summary>
    Protected _BIBLST09_FAMAPKINDColumn As ModelColumn(Of String, String)
    Protected _BIBLST09_FAMAPNUMBERColumn As ModelColumn(Of String, String)
    'BIBLST09ST01
    'BIBLST09ST02
    'FAMAPLAND
    Protected _FAMAPLAND_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These view columns hold FAMAPLAND fields from the one-per-parent child row, and are filled
    ''' in CreateColumns like the BIBLST09 ones.
    ''' </summary>
    Protected _FAMAPLAND_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FAMAPLAND_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FAMAPLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FAMAPLAND_VALUEQMODEColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Binds the view directly to a BIBLST09Table. CreateView below picks this overload when it
    ''' gets no parent row. Every constructor hands the same view name, "BIBL_BIBLST09", to the
    ''' base.
    ''' </summary>
    Public Sub New(mt As BIBLST09Table)
      MyBase.New("BIBL_BIBLST09", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads let CreateView pass each accepted parent type after a
    ''' DirectCast: a row view or a raw row of either BIBL or BIBLST09, together with the relation
    ''' that links it.
    ''' </summary>
    Public Sub New(parentRow As BIBLView.BIBLRowView, relation As ModelRelation)
      MyBase.New("BIBL_BIBLST09", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLView.BIBLTable.BIBLRow, relation As ModelRelation)
      MyBase.New("BIBL_BIBLST09", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLST09RowView, relation As ModelRelation)
      MyBase.New("BIBL_BIBLST09", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLST09Table.BIBLST09Row, relation As ModelRelation)
      MyBase.New("BIBL_BIBLST09", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's column set by mapping view columns onto columns of two underlying tables.
    ''' The order of the Add calls is the order of Columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' Both tables are fetched from _tables by their Tablename constants. The FAMAPLAND entry is
      ' the child table that BIBLST09Table's parent-aware constructor creates, so the view expects
      ' a table built that way.
      Dim mtBIBLST09 As BIBLST09Table = _tables.Value(BIBLST09Table.Tablename)
      Dim mtFAMAPLAND As FAMAPLANDTable = _tables.Value(FAMAPLANDTable.Tablename)

      ' Each view column is named from its source table, an underscore and its source column:
      ' FAMAPDATE of BIBLST09 becomes "BIBLST09_FAMAPDATE". BIBLST09RowView relies on these fields
      ' through the properties below.
      _BIBLST09_FAMAPDATEColumn = New ModelColumn(Of Date, Date)("BIBLST09_FAMAPDATE", mtBIBLST09.FAMAPDATEColumn, Nothing)
      Columns.Add(_BIBLST09_FAMAPDATEColumn)
      _BIBLST09_FAMAPKINDColumn = New ModelColumn(Of String, String)("BIBLST09_FAMAPKIND", mtBIBLST09.FAMAPKINDColumn, Nothing)
      Columns.Add(_BIBLST09_FAMAPKINDColumn)
      _BIBLST09_FAMAPNUMBERColumn = New ModelColumn(Of String, String)("BIBLST09_FAMAPNUMBER", mtBIBLST09.FAMAPNUMBERColumn, Nothing)
      Columns.Add(_BIBLST09_FAMAPNUMBERColumn)
      ' Only five FAMAPLAND columns are mapped, and their order here (VALUE, VALUEDB, VALUEFIC,
      ' VALUEINFOCONDPARAM, VALUEQMODE) differs from the order FAMAPLANDTable.AddColumns uses.
      ' Changing either order does not affect the other.
      _FAMAPLAND_VALUEColumn = New ModelColumn(Of String, String)("FAMAPLAND_VALUE", mtFAMAPLAND.VALUEColumn, Nothing)
      Columns.Add(_FAMAPLAND_VALUEColumn)
      _FAMAPLAND_VALUEDBColumn = New ModelColumn(Of String, String)("FAMAPLAND_VALUEDB", mtFAMAPLAND.VALUEDBColumn, Nothing)
      Columns.Add(_FAMAPLAND_VALUEDBColumn)
      _FAMAPLAND_VALUEFICColumn = New ModelColumn(Of String, String)("FAMAPLAND_VALUEFIC", mtFAMAPLAND.VALUEFICColumn, Nothing)
      Columns.Add(_FAMAPLAND_VALUEFICColumn)
      _FAMAPLAND_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FAMAPLAND_VALUEINFOCONDPARAM", mtFAMAPLAND.VALUEINFOCONDPARAMColumn, Nothing)
      Columns.Add(_FAMAPLAND_VALUEINFOCONDPARAMColumn)
      _FAMAPLAND_VALUEQMODEColumn = New ModelColumn(Of String, String)("FAMAPLAND_VALUEQMODE", mtFAMAPLAND.VALUEQMODEColumn, Nothing)
      Columns.Add(_FAMAPLAND_VALUEQMODEColumn)
    End Sub

    'BIBLST09
    Public ReadOnly Property BIBLST09_FAMAPDATEColumn As ModelColumn(Of Date, Date)
      Get
        ' These read-only accessors expose the fields built in CreateColumns, so that
        ' BIBLST09RowView can pass them to Get and Set.
        Return _BIBLST09_FAMAPDATEColumn
      End Get
    End Property
    Public ReadOnly Property BIBLST09_FAMAPKINDColumn As ModelColumn(Of String, String)
      Get
        Return _BIBLST09_FAMAPKINDColumn
      End Get
    End Property
    Public ReadOnly Property BIBLST09_FAMAPNUMBERColumn As ModelColumn(Of String, String)
      Get
        Return _BIBLST09_FAMAPNUMBERColumn
      End Get
    End Property
    'BIBLST09ST01
    'BIBLST09ST02
    'FAMAPLAND
    Public ReadOnly Property FAMAPLAND_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _FAMAPLAND_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property FAMAPLAND_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _FAMAPLAND_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property FAMAPLAND_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _FAMAPLAND_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property FAMAPLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _FAMAPLAND_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property FAMAPLAND_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _FAMAPLAND_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row of the bound table in a BIBLST09RowView. The DirectCast throws
    ''' InvalidCastException if the inner row is not a BIBLST09Row.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New BIBLST09RowView(Me, DirectCast(innerRow, BIBLST09Table.BIBLST09Row))
    End Function
    ''' <summary>
    ''' Reports BIBLST09RowView as the row type, matching what NewRow above produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BIBLST09RowView)
      End Get
    End Property
    ''' <summary>
    ''' Holds BIBLST09 rows and owns the child tables and relations keyed on PKEY. The column
    ''' objects are per-instance fields, and AddColumns registers them in Columns.
    ''' </summary>
    Public Class BIBLST09Table : Inherits ObroFen.Data.Specialized.ModelTable
      Public Const Tablename As String = "BIBLST09"

      ''' <summary>
      ''' PKEY is flagged as the primary key. InitRow fills it with the row identifier, and child
      ''' tables match their REFPKEY against it.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {
          .IsPKey = True
      }
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER")
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER")
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN")
      ''' <summary>
      ''' IDXColumn is built with 0 as its second argument and FAMAPDATEColumn with Nothing. The
      ''' others take only a name.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly FAMAPNUMBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("FAMAPNUMBER")
      Public ReadOnly FAMAPDATEColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("FAMAPDATE", Nothing)
      Public ReadOnly FAMAPKINDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("FAMAPKIND")

      ''' <summary>
      ''' Used by Clone: it adds columns but creates no child tables or relations. A clone therefore
      ''' lacks the children that the row accessors look up.
      ''' </summary>
      Protected Sub New()
        MyBase.New(Tablename)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds a table linked under a BIBL parent table. Columns come first, then child tables,
      ''' then the relations that refer to those child tables, and InitClass runs last.
      ''' </summary>
      Public Sub New(parentTable As BIBLView.BIBLTable)
        MyBase.New(Tablename, parentTable)
        AddColumns()
        ' This must run before the CreateRelation calls below, because Column("BIBLST09ST01",
        ' "REFPKEY") and the others look up child tables by name.
        CreateChildTables()
        ' Each relation links this table's PKEY to a child's REFPKEY. These are the same keys the
        ' row accessors later query through IndexContainer.
        CreateRelation("BIBLST09_BIBLST09ST01", Columns.Column("PKEY"), Column("BIBLST09ST01", "REFPKEY"), True)
        CreateRelation("BIBLST09_BIBLST09ST02", Columns.Column("PKEY"), Column("BIBLST09ST02", "REFPKEY"), True)
        CreateRelation("BIBLST09_FAMAPLAND", Columns.Column("PKEY"), Column("FAMAPLAND", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the protected constructor and hands the fresh instance to InitClone. The
      ''' relations and child tables made by the public constructor are not rebuilt here.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BIBLST09Table())
      End Function

      Protected Sub AddColumns()
        'BIBLST09
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(FAMAPNUMBERColumn)
        Columns.Add(FAMAPDATEColumn)
        Columns.Add(FAMAPKINDColumn)
      End Sub
      ''' <summary>
      ''' The child table objects are only constructed with Me as their parent, and the locals are
      ''' not read afterwards. An override must still create all three, since the relations and row
      ''' accessors name them.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        'BIBLST09ST01
        Dim mtBIBLST09ST01 As New BIBLST09ST01View.BIBLST09ST01Table(Me)
        'BIBLST09ST02
        Dim mtBIBLST09ST02 As New BIBLST09ST02View.BIBLST09ST02Table(Me)
        'FAMAPLAND
        Dim mtFAMAPLAND As New FAMAPLANDTable(Me)
      End Sub

      ''' <summary>
      ''' Picks a view constructor from the runtime type of parentRow. A null parentRow yields a
      ''' view bound to this table. BIBL and BIBLST09 row views and raw rows each get the matching
      ''' parent overload.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then Return New BIBLST09View(Me)
        If TypeOf parentRow Is BIBLView.BIBLRowView Then Return New BIBLST09View(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
        If TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then Return New BIBLST09View(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
        If TypeOf parentRow Is BIBLST09RowView Then Return New BIBLST09View(DirectCast(parentRow, BIBLST09RowView), parentRelation)
        If TypeOf parentRow Is BIBLST09Table.BIBLST09Row Then Return New BIBLST09View(DirectCast(parentRow, BIBLST09Table.BIBLST09Row), parentRelation)
        ' Any other parent row type is left to the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Sets the primary key to the row's RowIdentifier before the row is returned. Child rows
      ''' created by the accessors later overwrite PKEY with a GUID string.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Every new row goes through InitRow, so a row from here already has a PKEY.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BIBLST09Row(Me))
      End Function
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BIBLST09Row)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.BaseData
        End Get
      End Property

      ''' <summary>
      ''' Typed row for BIBLST09. Each property reads or writes its column through the owning table,
      ''' and the child accessors use PKEY to find related rows.
      ''' </summary>
      Public Class BIBLST09Row : Inherits ObroFen.Data.ModelRow
        Public Sub New(table As BIBLST09Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' The getter casts _container to BIBLST09Table on each access, so a row must stay
            ' owned by a table of that type. The other typed properties work the same way.
            Return MyBase.Get(DirectCast(_container, BIBLST09Table).PKEYColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, BIBLST09Table).PKEYColumn, value)
          End Set
        End Property
        Public Property USERDATZUIDBER As String
          Get
            Return MyBase.Get(DirectCast(_container, BIBLST09Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, BIBLST09Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        Public Property USERDATAENIDBER As String
          Get
            Return MyBase.Get(DirectCast(_container, BIBLST09Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, BIBLST09Table).USERDATAENIDBERColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return MyBase.Get(DirectCast(_container, BIBLST09Table).REFPKEYColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, BIBLST09Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEYMAIN As String
          Get
            Return MyBase.Get(DirectCast(_container, BIBLST09Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, BIBLST09Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return MyBase.Get(DirectCast(_container, BIBLST09Table).IDXColumn)
          End Get
          Set(value As Integer)
            MyBase.Set(DirectCast(_container, BIBLST09Table).IDXColumn, value)
          End Set
        End Property
        Public Property FAMAPNUMBER As String
          Get
            Return MyBase.Get(DirectCast(_container, BIBLST09Table).FAMAPNUMBERColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, BIBLST09Table).FAMAPNUMBERColumn, value)
          End Set
        End Property
        Public Property FAMAPDATE As Date
          Get
            Return MyBase.Get(DirectCast(_container, BIBLST09Table).FAMAPDATEColumn)
          End Get
          Set(value As Date)
            MyBase.Set(DirectCast(_container, BIBLST09Table).FAMAPDATEColumn, value)
          End Set
        End Property
        Public Property FAMAPKIND As String
          Get
            Return MyBase.Get(DirectCast(_container, BIBLST09Table).FAMAPKINDColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, BIBLST09Table).FAMAPKINDColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' This is the default property, so row(i) or row(i, True) returns the i-th BIBLST09ST01
        ''' child. Without ensureRow it returns Nothing when fewer than i+1 children exist.
        ''' </summary>
        Default Public ReadOnly Property BIBLST09ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BIBLST09ST01View.BIBLST09ST01Table.BIBLST09ST01Row
          Get
            Dim mt As BIBLST09ST01View.BIBLST09ST01Table = GetSafeChildTableProperties("BIBLST09ST01")
            ' Collects the children by looking up this row's PKEY in the child table's REFPKEY
            ' index. Positions follow the order of that collection.
            Dim rows As ModelRowCollection = mt.IndexContainer.GetIndex(mt.REFPKEYColumn).Rows(PKEY)

            ' rowIndex is zero-based, so a collection of 2 rows serves indexes 0 and 1.
            If rows.Count > rowIndex Then
              Return DirectCast(rows(rowIndex), BIBLST09ST01View.BIBLST09ST01Table.BIBLST09ST01Row)
            ElseIf ensureRow Then
              Dim result As BIBLST09ST01View.BIBLST09ST01Table.BIBLST09ST01Row = Nothing
              ' Appends children until rowIndex exists, which depends on rows growing as mt.AddRow
              ' adds rows that carry this REFPKEY. With rows.Count = 1 and rowIndex = 3, it adds
              ' rows with IDX 1, 2 and 3.
              Do
                result = mt.NewRow()
                ' The "N" format gives 32 hex digits without hyphens. This replaces the PKEY that
                ' NewRow assigned through InitRow.
                result.PKEY = System.Guid.NewGuid().ToString("N")
                result.REFPKEY = PKEY
                ' IDX is set to the count before the add, so each new row takes the next position:
                ' 0 for the first child.
                result.IDX = rows.Count
                mt.AddRow(result)
              Loop While rows.Count <= rowIndex
              ' The last row created is the one at rowIndex, so it is returned without another
              ' lookup.
              Return result
            Else
              ' A missing child is reported as Nothing only when ensureRow is False. Nothing is
              ' created in that case.
              Return Nothing
            End If
          End Get
        End Property
        ''' <summary>
        ''' Enumerates all BIBLST09ST01 children found through the REFPKEY index. It never creates
        ''' rows, and it yields nothing when no child matches.
        ''' </summary>
        Public ReadOnly Property BIBLST09ST01_Rows As IEnumerable(Of BIBLST09ST01View.BIBLST09ST01Table.BIBLST09ST01Row)
          Get
            Dim mt As BIBLST09ST01View.BIBLST09ST01Table = GetSafeChildTableProperties("BIBLST09ST01")
            Dim rows As ModelRowCollection = mt.IndexContainer.GetIndex(mt.REFPKEYColumn).Rows(PKEY)
            Return rows.AsEnumerable(Of BIBLST09ST01View.BIBLST09ST01Table.BIBLST09ST01Row)
          End Get
        End Property
        ''' <summary>
        ''' Works like BIBLST09ST01_Row but over BIBLST09ST02. It is not the default property, so it
        ''' needs its name to be called.
        ''' </summary>
        Public ReadOnly Property BIBLST09ST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row
          Get
            Dim mt As BIBLST09ST02View.BIBLST09ST02Table = GetSafeChildTableProperties("BIBLST09ST02")
            Dim rows As ModelRowCollection = mt.IndexContainer.GetIndex(mt.REFPKEYColumn).Rows(PKEY)

            If rows.Count > rowIndex Then
              Return DirectCast(rows(rowIndex), BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row)
            ElseIf ensureRow Then
              Dim result As BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row = Nothing
              Do
                result = mt.NewRow()
                result.PKEY = System.Guid.NewGuid().ToString("N")
                result.REFPKEY = PKEY
                result.IDX = rows.Count
                mt.AddRow(result)
              Loop While rows.Count <= rowIndex
              Return result
            Else
              Return Nothing
            End If
          End Get
        End Property
        ''' <summary>
        ''' Enumerates BIBLST09ST02 children through the same REFPKEY lookup, without creating any
        ''' rows.
        ''' </summary>
        Public ReadOnly Property BIBLST09ST02_Rows As IEnumerable(Of BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row)
          Get
            Dim mt As BIBLST09ST02View.BIBLST09ST02Table = GetSafeChildTableProperties("BIBLST09ST02")
            Dim rows As ModelRowCollection = mt.IndexContainer.GetIndex(mt.REFPKEYColumn).Rows(PKEY)
            Return rows.AsEnumerable(Of BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row)
          End Get
        End Property
        ''' <summary>
        ''' Returns the single FAMAPLAND child of this row and creates it when absent, so even a
        ''' read can add a row to the child table.
        ''' </summary>
        Public ReadOnly Property FAMAPLAND_Row As FAMAPLANDTable.FAMAPLANDRow
          Get
            Dim mt As FAMAPLANDTable = GetSafeChildTableProperties(FAMAPLANDTable.Tablename)
            Dim rows As ModelRowCollection = mt.IndexContainer.GetIndex(mt.REFPKEYColumn).Rows(PKEY)

            ' Only the first match is used, so if more than one FAMAPLAND row carries this
            ' REFPKEY, the others are ignored here.
            If rows.Count <> 0 Then
              Return DirectCast(rows(0), FAMAPLANDTable.FAMAPLANDRow)
            Else
              ' The new child gets a GUID PKEY and this row's key as REFPKEY. IDX is not assigned
              ' here.
              Dim result As FAMAPLANDTable.FAMAPLANDRow = mt.NewRow()
              result.PKEY = System.Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              mt.AddRow(result)
              Return result
            End If
          End Get
        End Property
        ''' <summary>
        ''' Exposes the FAMAPLAND value. The getter reads VALUEDB, and because it goes through
        ''' FAMAPLAND_Row, it can create the child row.
        ''' </summary>
        Public Property FAMAPLAND As String
          Get
            Return FAMAPLAND_Row.VALUEDB
          End Get
          Set(value As String)
            With FAMAPLAND_Row
              ' Writes happen only when CommonFunctions.Compare.String reports a difference, so
              ' assigning an equal value leaves both columns untouched.
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE is set to the same string as VALUEDB. After a set, FAMAPLAND_DESC
                ' therefore returns the assigned value.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE, not VALUEDB. Like FAMAPLAND, it goes through FAMAPLAND_Row and may create
        ''' the child row.
        ''' </summary>
        Public ReadOnly Property FAMAPLAND_DESC As String
          Get
            Return FAMAPLAND_Row.VALUE
          End Get
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Child table of BIBLST09 that the row accessors treat as holding one row per parent, linked
    ''' by REFPKEY. It has no child tables or relations of its own.
    ''' </summary>
    Public Class FAMAPLANDTable : Inherits ObroFen.Data.Specialized.ModelTable
      Public Const Tablename As String = "FAMAPLAND"

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {
          .IsPKey = True
      }
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

      Protected Sub New()
        MyBase.New(Tablename)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' This is the parent-aware constructor that BIBLST09Table.CreateChildTables calls with Me.
      ''' It only adds columns and runs InitClass.
      ''' </summary>
      Public Sub New(parentTable As BIBLST09Table)
        MyBase.New(Tablename, parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the protected constructor and InitClone, as BIBLST09Table does.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FAMAPLANDTable())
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
      ''' Fills the primary key from RowIdentifier. BIBLST09Row.FAMAPLAND_Row then replaces it with
      ''' a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FAMAPLANDRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FAMAPLANDRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports IndexData, while the parent table reports BaseData.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.IndexData
        End Get
      End Property

      ''' <summary>
      ''' Typed FAMAPLAND row. Each property casts _container to FAMAPLANDTable on every access and
      ''' reads or writes the matching column.
      ''' </summary>
      Public Class FAMAPLANDRow : Inherits ObroFen.Data.ModelRow
        Public Sub New(table As FAMAPLANDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return MyBase.Get(DirectCast(_container, FAMAPLANDTable).PKEYColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, FAMAPLANDTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return MyBase.Get(DirectCast(_container, FAMAPLANDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, FAMAPLANDTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return MyBase.Get(DirectCast(_container, FAMAPLANDTable).IDXColumn)
          End Get
          Set(value As Integer)
            MyBase.Set(DirectCast(_container, FAMAPLANDTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return MyBase.Get(DirectCast(_container, FAMAPLANDTable).VALUEColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, FAMAPLANDTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return MyBase.Get(DirectCast(_container, FAMAPLANDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, FAMAPLANDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return MyBase.Get(DirectCast(_container, FAMAPLANDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, FAMAPLANDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return MyBase.Get(DirectCast(_container, FAMAPLANDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, FAMAPLANDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return MyBase.Get(DirectCast(_container, FAMAPLANDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            MyBase.Set(DirectCast(_container, FAMAPLANDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class

    Partial Public Class BIBLST09RowView : Inherits ModelRowView
      'BIBLST09
      <System.ComponentModel.DisplayName("FAMAPDATE")>
      Public Property BIBLST09_FAMAPDATE As Date
        Get
          ' Each row-view property reaches its column through the owning BIBLST09View. This
          ' requires CreateColumns to have run, or the column passed is Nothing.
          Return [Get](DirectCast(_container, BIBLST09View).BIBLST09_FAMAPDATEColumn)
        End Get
        Set(value As Date)
          [Set](DirectCast(_container, BIBLST09View).BIBLST09_FAMAPDATEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The property names keep the view-column prefix, while DisplayName drops it, so
      ''' component-model consumers see FAMAPKIND rather than BIBLST09_FAMAPKIND.
      ''' </summary>
      <System.ComponentModel.DisplayName("FAMAPKIND")>
      Public Property BIBLST09_FAMAPKIND As String
        Get
          Return [Get](DirectCast(_container, BIBLST09View).BIBLST09_FAMAPKINDColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, BIBLST09View).BIBLST09_FAMAPKINDColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FAMAPNUMBER")>
      Public Property BIBLST09_FAMAPNUMBER As String
        Get
          Return [Get](DirectCast(_container, BIBLST09View).BIBLST09_FAMAPNUMBERColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, BIBLST09View).BIBLST09_FAMAPNUMBERColumn, value)
        End Set
      End Property
      'BIBLST09ST01
      'BIBLST09ST02
      'FAMAPLAND
      <System.ComponentModel.DisplayName("FAMAPLAND_DESC")>
      Public Property FAMAPLAND_VALUE As String
        Get
          Return [Get](DirectCast(_container, BIBLST09View).FAMAPLAND_VALUEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, BIBLST09View).FAMAPLAND_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' FAMAPLAND_VALUEDB is displayed as "FAMAPLAND" and FAMAPLAND_VALUE as "FAMAPLAND_DESC".
      ''' This matches the row properties FAMAPLAND, which reads VALUEDB, and FAMAPLAND_DESC, which
      ''' reads VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("FAMAPLAND")>
      Public Property FAMAPLAND_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BIBLST09View).FAMAPLAND_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, BIBLST09View).FAMAPLAND_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The remaining FAMAPLAND properties keep their full view-column name as their display name.
      ''' </summary>
      <System.ComponentModel.DisplayName("FAMAPLAND_VALUEFIC")>
      Public Property FAMAPLAND_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BIBLST09View).FAMAPLAND_VALUEFICColumn)
        End Get
        Set(value As String)
          ' Setting a value here writes through the view column. Unlike BIBLST09Row.FAMAPLAND,
          ' these setters make no equality check and do not mirror VALUEDB into VALUE.
          [Set](DirectCast(_container, BIBLST09View).FAMAPLAND_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FAMAPLAND_VALUEINFOCONDPARAM")>
      Public Property FAMAPLAND_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BIBLST09View).FAMAPLAND_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, BIBLST09View).FAMAPLAND_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FAMAPLAND_VALUEQMODE")>
      Public Property FAMAPLAND_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BIBLST09View).FAMAPLAND_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, BIBLST09View).FAMAPLAND_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class

  End Class
End Namespace
