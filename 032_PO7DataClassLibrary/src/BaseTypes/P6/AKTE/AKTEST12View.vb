' Defines a view that flattens a master-detail pair of tables: AKTEST12 rows, owned by an AKTEVIEW
' parent table, and a child AMTID table whose REFPKEY points at the AKTEST12 PKEY. The parented
' table constructor adds its columns, then creates the AMTID child table, then registers the
' AKTEST12_AMTID relation, and only then calls InitClass, because the relation looks up the
' child's column by name. CreateView picks a view constructor from the runtime type of the parent
' row. The view's CreateColumns maps two main-table columns and five AMTID columns into one flat
' column set, which AKTEST12RowView reads and writes. On a table row, AMTID reads and writes go
' through AMTID_Row, which returns the first linked detail row or creates one.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.AKTE
  Partial Public Class AKTEST12View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-level columns over the two AKTEST12 value columns. They stay Nothing until
    ''' CreateColumns assigns them.
    ''' </summary>
    Protected _AKTEST12_AMTAZColumn As ModelColumn(Of String, String)
    Protected _AKTEST12_AMTDTColumn As ModelColumn(Of Date, Date)

    ''' <summary>
    ''' View-level columns over the AMTID value columns. PKEY, REFPKEY and IDX of AMTID get no view
    ''' column.
    ''' </summary>
    Protected _AMTID_VALUEColumn As ModelColumn(Of String, String)
    Protected _AMTID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AMTID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AMTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AMTID_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Root view with no parent row. CreateView uses it when parentRow is Nothing.
    ''' </summary>
    Public Sub New(mt As AKTEST12View.AKTEST12Table)
      MyBase.New("AKTE_AKTEST12", mt)
    End Sub

    ''' <summary>
    ''' Each parented overload passes the same view name with a parent row and relation. The four
    ''' overloads match the four types that AKTEST12Table.CreateView tests, in the same order.
    ''' </summary>
    Public Sub New(parentRow As AKTEVIEW.AKTERowView, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST12", parentRow, relation)
    End Sub
    Public Sub New(parentRow As AKTEVIEW.AKTETable.AKTERow, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST12", parentRow, relation)
    End Sub
    Public Sub New(parentRow As AKTEST12View.AKTEST12RowView, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST12", parentRow, relation)
    End Sub
    Public Sub New(parentRow As AKTEST12View.AKTEST12Table.AKTEST12Row, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST12", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the flat column set from the two source tables held in _tables. It relies on both the
    ''' "AKTEST12" and "AMTID" keys being present there.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      Dim mainT As AKTEST12View.AKTEST12Table = _tables.Value("AKTEST12")
      Dim AMTIDT As AKTEST12View.AMTIDTable = _tables.Value("AMTID")

      ' Each view column pairs a prefixed name with its source column, so AMTAZ of AKTEST12
      ' appears as AKTEST12_AMTAZ. The prefix keeps names from the two tables apart in one Columns
      ' collection.
      _AKTEST12_AMTAZColumn = New ModelColumn(Of String, String)("AKTEST12_AMTAZ", mainT.AMTAZColumn)
      Columns.Add(_AKTEST12_AMTAZColumn)
      _AKTEST12_AMTDTColumn = New ModelColumn(Of Date, Date)("AKTEST12_AMTDT", mainT.AMTDTColumn)
      Columns.Add(_AKTEST12_AMTDTColumn)

      ' The order of the Add calls sets the order of the AMTID columns in Columns, after the two
      ' main-table columns.
      _AMTID_VALUEColumn = New ModelColumn(Of String, String)("AMTID_VALUE", AMTIDT.VALUEColumn)
      Columns.Add(_AMTID_VALUEColumn)
      _AMTID_VALUEFICColumn = New ModelColumn(Of String, String)("AMTID_VALUEFIC", AMTIDT.VALUEFICColumn)
      Columns.Add(_AMTID_VALUEFICColumn)
      _AMTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTID_VALUEQMODE", AMTIDT.VALUEQMODEColumn)
      Columns.Add(_AMTID_VALUEQMODEColumn)
      _AMTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTID_VALUEINFOCONDPARAM", AMTIDT.VALUEINFOCONDPARAMColumn)
      Columns.Add(_AMTID_VALUEINFOCONDPARAMColumn)
      _AMTID_VALUEDBColumn = New ModelColumn(Of String, String)("AMTID_VALUEDB", AMTIDT.VALUEDBColumn)
      Columns.Add(_AMTID_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' These properties return the fields set by CreateColumns. Before that call they return
    ''' Nothing.
    ''' </summary>
    Public ReadOnly Property AKTEST12_AMTAZColumn As ModelColumn(Of String, String)
      Get
        Return _AKTEST12_AMTAZColumn
      End Get
    End Property
    Public ReadOnly Property AKTEST12_AMTDTColumn As ModelColumn(Of Date, Date)
      Get
        Return _AKTEST12_AMTDTColumn
      End Get
    End Property

    Public ReadOnly Property AMTID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _AMTID_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property AMTID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _AMTID_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property AMTID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _AMTID_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property AMTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _AMTID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property AMTID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _AMTID_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in the typed row view. DirectCast throws InvalidCastException if innerRow
    ''' is not an AKTEST12Row.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New AKTEST12View.AKTEST12RowView(Me, DirectCast(innerRow, AKTEST12View.AKTEST12Table.AKTEST12Row))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow creates, so code that checks RowType agrees with the rows
    ''' it receives.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(AKTEST12View.AKTEST12RowView)
      End Get
    End Property


    ''' <summary>
    ''' Master table of the pair. Its rows carry REFPKEY and REFPKEYMAIN toward the parent side, and
    ''' its PKEY is what AMTID rows point back to.
    ''' </summary>
    Public Class AKTEST12Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Column fields are ReadOnly and assigned only in the constructors. AddColumns registers
      ''' them in declaration order.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly AMTAZColumn As ModelColumn(Of String)
      Public ReadOnly AMTDTColumn As ModelColumn(Of Date)

      ''' <summary>
      ''' Parameterless constructor used by Clone. It builds and adds columns but creates no child
      ''' table and no relation.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AKTEST12")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Int32)("IDX")
        AMTAZColumn = New ModelColumn(Of String)("AMTAZ")
        AMTDTColumn = New ModelColumn(Of Date)("AMTDT")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The order of steps matters: columns must be in Columns before the relation's
      ''' Columns.Column("PKEY") lookup, and the child table must exist before Column("AMTID",
      ''' "REFPKEY") is resolved.
      ''' </summary>
      Public Sub New(parentTable As AKTEVIEW.AKTETable)

        MyBase.New("AKTEST12", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Int32)("IDX")
        AMTAZColumn = New ModelColumn(Of String)("AMTAZ")
        AMTDTColumn = New ModelColumn(Of Date)("AMTDT")

        AddColumns()
        CreateChildTables()

        ' Links this table's PKEY to the AMTID REFPKEY column. AMTID_Row relies on the same
        ' pairing when it sets REFPKEY = PKEY.
        CreateRelation("AKTEST12_AMTID", Columns.Column("PKEY"), Column("AMTID", "REFPKEY"), True)

        InitClass()

      End Sub

      ''' <summary>
      ''' Clones start from the parameterless constructor, so a clone gets no child table or
      ''' relation from this class's own code.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKTEST12View.AKTEST12Table)
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(AMTAZColumn)
        Columns.Add(AMTDTColumn)
      End Sub

      ''' <summary>
      ''' The child table is held only in a local. The AMTIDTable constructor receives Me as its
      ''' parent table, and the later lookups by the name "AMTID" go through that parent link. Being
      ''' Overridable, a subclass can replace or extend the set of child tables.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim AMTIDT As AKTEST12View.AMTIDTable = New AKTEST12View.AMTIDTable(Me)
      End Sub

      ''' <summary>
      ''' Dispatches on the runtime type of parentRow. For example, an AKTERowView parent gives the
      ''' view overload taking AKTEVIEW.AKTERowView. Nothing gives the root view. Any type not
      ''' listed falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST12View(Me)
        ElseIf TypeOf parentRow Is AKTEVIEW.AKTERowView Then
          Return New AKTEST12View(DirectCast(parentRow, AKTEVIEW.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEVIEW.AKTETable.AKTERow Then
          Return New AKTEST12View(DirectCast(parentRow, AKTEVIEW.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST12View.AKTEST12RowView Then
          Return New AKTEST12View(DirectCast(parentRow, AKTEST12View.AKTEST12RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST12View.AKTEST12Table.AKTEST12Row Then
          Return New AKTEST12View(DirectCast(parentRow, AKTEST12View.AKTEST12Table.AKTEST12Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Seeds the primary key with the row's RowIdentifier, so every row from NewRow has a key
      ''' before any field is set.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates and key-seeds a row but does not add it to the table. Callers such as AMTID_Row
      ''' call AddRow themselves.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST12View.AKTEST12Table.AKTEST12Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(AKTEST12View.AKTEST12Table.AKTEST12Row)
        End Get
      End Property

      ''' <summary>
      ''' This is the MasterDetail side of the pair. AMTIDTable reports Detail.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.MasterDetail
        End Get
      End Property

      ''' <summary>
      ''' Typed row for AKTEST12Table. Each property reaches its column by casting _container to
      ''' AKTEST12Table, so the row must belong to that table type or the cast throws.
      ''' </summary>
      Public Class AKTEST12Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As AKTEST12View.AKTEST12Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY is first set by InitRow. AMTID_Row uses it as the lookup key and copies it into
        ''' REFPKEY of a new detail row.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is Int32. These accessors neither set nor read it to order anything.
        ''' </summary>
        Public Property IDX As Int32
          Get
            Return Me.Get(Of Int32)(DirectCast(_container, AKTEST12View.AKTEST12Table).IDXColumn)
          End Get
          Set(value As Int32)
            Me.Set(Of Int32)(DirectCast(_container, AKTEST12View.AKTEST12Table).IDXColumn, value)
          End Set
        End Property

        Public Property AMTAZ As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).AMTAZColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST12View.AKTEST12Table).AMTAZColumn, value)
          End Set
        End Property

        Public Property AMTDT As Date
          Get
            Return Me.Get(Of Date)(DirectCast(_container, AKTEST12View.AKTEST12Table).AMTDTColumn)
          End Get
          Set(value As Date)
            Me.Set(Of Date)(DirectCast(_container, AKTEST12View.AKTEST12Table).AMTDTColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Finds the detail row through the AMTID index on REFPKEY, keyed by this row's PKEY. With
        ''' several matches, only the first is returned. With none, reading this property creates a
        ''' row and adds it, so even a plain read can grow the AMTID table by one row.
        ''' </summary>
        Public ReadOnly Property AMTID_Row As AKTEST12View.AMTIDTable.AMTIDRow
          Get
            Dim AMTIDT As AKTEST12View.AMTIDTable = GetSafeChildTableProperties("AMTID")

            Dim rlo As ObroFen.Data.Collections.ModelRowCollection = AMTIDT.IndexContainer.GetIndex(AMTIDT.REFPKEYColumn).Rows(Me.PKEY)
            If rlo.Count > 0 Then
              Return DirectCast(rlo(0), AKTEST12View.AMTIDTable.AMTIDRow)
            Else
              Dim R As AKTEST12View.AMTIDTable.AMTIDRow = DirectCast(AMTIDT.NewRow(), AKTEST12View.AMTIDTable.AMTIDRow)
              ' Replaces the RowIdentifier key that InitRow put in the new row with a fresh GUID.
              ' The "N" format gives 32 hex digits with no hyphens.
              R.PKEY = Guid.NewGuid.ToString("N")
              ' Setting REFPKEY to this PKEY makes the next index lookup find this row instead of
              ' creating another.
              R.REFPKEY = PKEY
              ' The row must be added before returning, or the next read would not find it and
              ' would create a second one.
              AMTIDT.AddRow(R)
              Return R
            End If
          End Get
        End Property
        ''' <summary>
        ''' AMTID is stored in the detail row's VALUEDB column. Reading it goes through AMTID_Row,
        ''' so it can create the detail row.
        ''' </summary>
        Public Property AMTID As String
          Get
            Return Me.AMTID_Row.VALUEDB
          End Get
          Set(value As String)
            With Me.AMTID_Row
              ' Writes only when the library comparison reports the strings differ, so setting the
              ' value it already holds leaves both columns untouched. When it does write, VALUE
              ' gets the same text as VALUEDB, so AMTID_DESC matches AMTID until VALUE is changed
              ' elsewhere.
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, [value]) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads the VALUE column of the same detail row and, like AMTID, may create that row.
        ''' </summary>
        Public ReadOnly Property AMTID_DESC As String
          Get
            Return AMTID_Row.VALUE
          End Get
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Detail table of the pair. Its REFPKEY holds the PKEY of an AKTEST12 row, and it has no child
    ''' tables or relations of its own.
    ''' </summary>
    Public Class AMTIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor used by Clone. It builds the same columns as the parented
      ''' constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AMTID")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Int32)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Unlike the master table, this constructor creates no child tables or relations. The
      ''' AKTEST12_AMTID relation is registered by the parent after this runs.
      ''' </summary>
      Public Sub New(parentTable As AKTEST12View.AKTEST12Table)

        MyBase.New("AMTID", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Int32)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKTEST12View.AMTIDTable)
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
      ''' Same key seeding as the master table. AMTID_Row then overwrites that key with a GUID for
      ''' rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST12View.AMTIDTable.AMTIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(AKTEST12View.AMTIDTable.AMTIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.Detail
        End Get
      End Property

      ''' <summary>
      ''' Typed row for AMTIDTable. Each property casts _container to AMTIDTable to reach its
      ''' column.
      ''' </summary>
      Public Class AMTIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As AKTEST12View.AMTIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Int32
          Get
            Return Me.Get(Of Int32)(DirectCast(_container, AKTEST12View.AMTIDTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.Set(Of Int32)(DirectCast(_container, AKTEST12View.AMTIDTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is the column that AKTEST12Row.AMTID_DESC returns, and that the AMTID setter fills
        ''' along with VALUEDB.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the column that AKTEST12Row.AMTID reads. Its setter compares against this
        ''' column before writing.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEST12View.AMTIDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class

    Partial Public Class AKTEST12RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Flat row properties over the view's columns. VB names are case-insensitive, so
      ''' AKTEST12VIEW is the enclosing AKTEST12View. Each cast requires the row's container to be
      ''' that view.
      ''' </summary>
      <System.ComponentModel.DisplayName("AMTAZ")>
      Public Property AKTEST12_AMTAZ As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, AKTEST12VIEW).AKTEST12_AMTAZColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, AKTEST12VIEW).AKTEST12_AMTAZColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("AMTDT")>
      Public Property AKTEST12_AMTDT As Date
        Get
          Return Me.Get(Of Date)(DirectCast(_container, AKTEST12VIEW).AKTEST12_AMTDTColumn)
        End Get
        Set(value As Date)
          Me.Set(Of Date)(DirectCast(_container, AKTEST12VIEW).AKTEST12_AMTDTColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' This property reads AMTID VALUE but is displayed as AMTID_DESC, matching the AKTEST12Row
      ''' property that also returns VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("AMTID_DESC")>
      Public Property AMTID_VALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, AKTEST12VIEW).AMTID_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, AKTEST12VIEW).AMTID_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("AMTID_VALUEFIC")>
      Public Property AMTID_VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, AKTEST12VIEW).AMTID_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, AKTEST12VIEW).AMTID_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("AMTID_VALUEQMODE")>
      Public Property AMTID_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, AKTEST12VIEW).AMTID_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, AKTEST12VIEW).AMTID_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("AMTID_VALUEINFOCONDPARAM")>
      Public Property AMTID_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, AKTEST12VIEW).AMTID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, AKTEST12VIEW).AMTID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' This property reads AMTID VALUEDB but is displayed as AMTID, matching the AKTEST12Row
      ''' property that also returns VALUEDB. Writing here sets only VALUEDB and leaves VALUE as it
      ''' was.
      ''' </summary>
      <System.ComponentModel.DisplayName("AMTID")>
      Public Property AMTID_VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, AKTEST12VIEW).AMTID_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, AKTEST12VIEW).AMTID_VALUEDBColumn, value)
        End Set
      End Property

    End Class
  End Class
End Namespace
