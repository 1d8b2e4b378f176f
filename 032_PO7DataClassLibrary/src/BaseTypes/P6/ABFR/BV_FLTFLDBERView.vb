' Builds an in-memory model for BV_FLTFLDBER records that sit under ABFR rows. The table holds
' PKEY, REFPKEY and IDX, plus seven embedded child tables. Each child stores one value set (VALUE,
' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB) and points back to its parent row through
' REFPKEY. The constructor creates the children first and then one PKEY-to-REFPKEY relation per
' child. Typed row properties find a child row through a REFPKEY index and add one when none
' matches, so a plain read can grow a child table. The view flattens the child columns into one
' row shape that its row view reads and writes.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.ABFR
  Partial Public Class BV_FLTFLDBERView : Inherits ObroFen.Data.Specialized.ModelView
    ' property table version
    Public Class BV_FLTFLDBERTable : Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' Reports the interface kind for this table. Each of the seven child tables below reports
      ''' embedded instead, and that is the only place the shown code tells the two levels apart by
      ''' kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.[interface]
        End Get
      End Property
      ''' <summary>
      ''' Picks the BV_FLTFLDBERView constructor from the runtime type of parentRow. The types are
      ''' tested in the listed order and the first match wins. A Nothing parent gives a view over
      ''' this whole table. ABFR row views and rows, and BV_FLTFLDBER row views and rows, give a
      ''' view bound to that parent through parentRelation. Any other parent type falls through to
      ''' the base CreateView, so a new parent kind needs its own branch and constructor to get this
      ''' view type.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim result As ObroFen.Data.ModelView
        ' With no parent row the view is built from the table alone, so parentRelation is not used
        ' on this path even when it is set.
        If parentRow Is Nothing Then
          result = New BV_FLTFLDBERView(Me)
        ElseIf TypeOf parentRow Is ABFRView.ABFRRowView Then
          ' The TypeOf test just above has already checked this type, so the DirectCast cannot
          ' fail. The parent and the relation are passed on unchanged.
          result = New BV_FLTFLDBERView(DirectCast(parentRow, ABFRView.ABFRRowView), parentRelation)
        ElseIf TypeOf parentRow Is ABFRView.ABFRTable.ABFRRow Then
          result = New BV_FLTFLDBERView(DirectCast(parentRow, ABFRView.ABFRTable.ABFRRow), parentRelation)
        ElseIf TypeOf parentRow Is BV_FLTFLDBERView.BV_FLTFLDBERRowView Then
          ' A BV_FLTFLDBER row view can itself be the parent, so a view of this table can be
          ' nested under one of its own rows.
          result = New BV_FLTFLDBERView(DirectCast(parentRow, BV_FLTFLDBERView.BV_FLTFLDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow Then
          ' Covers the plain table row of this same table, as opposed to the row view handled just
          ' above.
          result = New BV_FLTFLDBERView(DirectCast(parentRow, BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow), parentRelation)
        Else
          ' Unknown parent types go to the base implementation, so the result is typed only as the
          ' general ModelView.
          result = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return result
      End Function
      ''' <summary>
      ''' Copies the row's RowIdentifier into the column the base exposes as PrimaryKeyColumn, then
      ''' runs the base initialisation. PKEY is the only column flagged IsPKey in this table. The
      ''' key is set first so the base step already sees the row with that value.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return MyBase.InitRow(result)
      End Function
      ''' <summary>
      ''' Builds a BV_FLTFLDBERRow bound to this table, passes it to MyBase.InitRow and returns that
      ''' result. The find-or-create accessors in the row class use the same NewRow pattern on their
      ''' child tables, then set PKEY and REFPKEY and call AddRow explicitly.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New BV_FLTFLDBERRow(Me))
      End Function
      ''' <summary>
      ''' Gives the base class the concrete row type. It names the same class NewRow creates, so a
      ''' change to one must be made to the other.
      ''' </summary>
      Public Overloads Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_FLTFLDBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Typed row of the BV_FLTFLDBER table. Its own stored data is only PKEY, REFPKEY and IDX.
      ''' Every other property reaches into one of the seven child tables, using this row's PKEY as
      ''' the REFPKEY value to find, or create, the one child row that holds that value set.
      ''' </summary>
      Public Class BV_FLTFLDBERRow : Inherits ObroFen.Data.ModelRow
        ''' <summary>
        ''' Binds the row to its table. Every accessor below expects _container to be a
        ''' BV_FLTFLDBERTable and casts it to reach the column objects.
        ''' </summary>
        Public Sub New(ByVal table As BV_FLTFLDBERTable)
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' Primary key of the row. The child accessors also search each child's REFPKEY column for
        ''' this value, so the children a row reaches depend on what PKEY holds at the moment of
        ''' each call.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, BV_FLTFLDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, BV_FLTFLDBERTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Plain stored string column. Nothing in this file writes it, unlike the children's
        ''' REFPKEY, which the accessors below set to this row's PKEY.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, BV_FLTFLDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, BV_FLTFLDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Integer column read and written as is. The table builds its column with 0 as the extra
        ''' constructor argument, and nothing in this file assigns it.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, BV_FLTFLDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](DirectCast(_container, BV_FLTFLDBERTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Returns the FLTFLDBER child row for this row, creating it on first use. It fetches the
        ''' child table by name, asks its index container for the index on REFPKEY alone, and takes
        ''' the rows whose REFPKEY equals this PKEY. With a match, the first row is returned and any
        ''' further matches are ignored. With none, a new row is built, keyed, linked to this PKEY
        ''' and added. So a caller that only reads can still add a row to the child table.
        ''' </summary>
        Public ReadOnly Property FLTFLDBER_Row As FLTFLDBERTable.FLTFLDBERRow
          Get
            Dim result As FLTFLDBERTable.FLTFLDBERRow
            ' The name must match the one the FLTFLDBERTable constructor registers. If the lookup
            ' yields a different table type, DirectCast throws InvalidCastException.
            Dim table As FLTFLDBERTable = DirectCast(GetSafeChildTableProperties("FLTFLDBER"), FLTFLDBERTable)
            ' The index key is a one-element column array and the lookup value a one-element
            ' object array, matched position by position. Adding a column to one array means
            ' adding its value to the other.
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' Count zero is the only case that creates a row. One match or several all take the
            ' branch that returns rows(0).
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), FLTFLDBERTable.FLTFLDBERRow)
            Else
              ' The new row is filled with both keys before AddRow, so it enters the table already
              ' linked to this row.
              result = DirectCast(table.NewRow(), FLTFLDBERTable.FLTFLDBERRow)
              ' Guid.ToString("N") gives 32 hexadecimal digits with no hyphens, for example
              ' 3f2504e04f8941d39a0c0305e82c3301. This value replaces whatever key the row held
              ' after the child's NewRow.
              result.PKEY = Guid.NewGuid().ToString("N")
              ' Setting REFPKEY to this row's PKEY is what lets the index lookup above match this
              ' child on later calls. Without it, the lookup would keep finding no row.
              result.REFPKEY = PKEY
              table.AddRow(result)
            End If
            Return result
          End Get
        End Property
        ''' <summary>
        ''' Raw value of the FLTFLDBER child, read from its VALUEDB column. Both the getter and the
        ''' setter go through FLTFLDBER_Row, so either one can create the child row.
        ''' </summary>
        Public Property FLTFLD As String
          Get
            Return FLTFLDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' The With block evaluates FLTFLDBER_Row once, so the compare and both writes act on
            ' the same child row and the lookup runs once per set.
            With FLTFLDBER_Row
              ' Writes happen only when the compare function returns False for the stored VALUEDB
              ' and the new value. A value it treats as equal leaves both columns untouched.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE receives the same string, so after a set FLTFLD_DESC returns exactly what
                ' FLTFLD holds. For example, setting "A" leaves VALUEDB = "A" and VALUE = "A", and
                ' any text VALUE held before is overwritten.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns the child's VALUE column. It differs from FLTFLD only after VALUE has been
        ''' written some other way, for example through the row view's FLTFLDBER_VALUE property.
        ''' </summary>
        Public ReadOnly Property FLTFLD_DESC As String
          Get
            Return FLTFLDBER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Same find-or-create lookup as FLTFLDBER_Row, against the FILTERINHBIS child table. It
        ''' uses the index on REFPKEY with this PKEY as the value, returns the first match, and
        ''' otherwise adds a new row with a fresh 32-digit GUID key.
        ''' </summary>
        Public ReadOnly Property FILTERINHBIS_Row As FILTERINHBISTable.FILTERINHBISRow
          Get
            Dim result As FILTERINHBISTable.FILTERINHBISRow
            ' The name FILTERINHBIS must match both the child table's constructor name and the
            ' table named in the BV_FLTFLDBER_FILTERINHBIS relation.
            Dim table As FILTERINHBISTable = DirectCast(GetSafeChildTableProperties("FILTERINHBIS"), FILTERINHBISTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), FILTERINHBISTable.FILTERINHBISRow)
            Else
              ' Creating the row here means that reading FILTERINHBIS or FILTERINHBIS_DESC on a
              ' row with no such child still adds one. Its VALUE and VALUEDB are whatever the
              ' child's NewRow left in them.
              result = DirectCast(table.NewRow(), FILTERINHBISTable.FILTERINHBISRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            End If
            Return result
          End Get
        End Property
        ''' <summary>
        ''' Same pattern as FLTFLD: the getter returns the child's VALUEDB, and the setter writes
        ''' VALUEDB and VALUE together when the compare says they differ.
        ''' </summary>
        Public Property FILTERINHBIS As String
          Get
            Return FILTERINHBIS_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With FILTERINHBIS_Row
              ' Keeping both writes inside this guard, and together, is what keeps
              ' FILTERINHBIS_DESC equal to FILTERINHBIS after a set.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns the child's VALUE, not VALUEDB. The row view exposes the same column under the
        ''' display name FILTERINHBIS_DESC.
        ''' </summary>
        Public ReadOnly Property FILTERINHBIS_DESC As String
          Get
            Return FILTERINHBIS_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Find-or-create accessor for the FILTERINHID child. Each accessor runs its own lookup, so
        ''' touching all seven value properties on a row with no children adds seven child rows, one
        ''' in each child table.
        ''' </summary>
        Public ReadOnly Property FILTERINHID_Row As FILTERINHIDTable.FILTERINHIDRow
          Get
            Dim result As FILTERINHIDTable.FILTERINHIDRow
            Dim table As FILTERINHIDTable = DirectCast(GetSafeChildTableProperties("FILTERINHID"), FILTERINHIDTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), FILTERINHIDTable.FILTERINHIDRow)
            Else
              result = DirectCast(table.NewRow(), FILTERINHIDTable.FILTERINHIDRow)
              ' Each new child gets its own GUID, so the seven children of one row have different
              ' PKEY values even though they all carry the same REFPKEY.
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            End If
            Return result
          End Get
        End Property
        ''' <summary>
        ''' Raw FILTERINHID value. For a child the getter has just created, it returns whatever the
        ''' child's NewRow and column setup left in VALUEDB.
        ''' </summary>
        Public Property FILTERINHID As String
          Get
            Return FILTERINHID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With FILTERINHID_Row
              ' What happens for a Nothing value is decided by the compare function; this setter
              ' has no special case for it.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Description side of FILTERINHID, taken from the child's VALUE column. It goes through
        ''' the same find-or-create accessor, so it can add a row too.
        ''' </summary>
        Public ReadOnly Property FILTERINHID_DESC As String
          Get
            Return FILTERINHID_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Find-or-create accessor for FILTERINHVON. Trace on a fresh row with PKEY p: the lookup
        ''' for REFPKEY = p finds 0 rows, so a new row gets key g and REFPKEY p and is added. The
        ''' next call looks up p again and can then match that row.
        ''' </summary>
        Public ReadOnly Property FILTERINHVON_Row As FILTERINHVONTable.FILTERINHVONRow
          Get
            Dim result As FILTERINHVONTable.FILTERINHVONRow
            Dim table As FILTERINHVONTable = DirectCast(GetSafeChildTableProperties("FILTERINHVON"), FILTERINHVONTable)
            ' The REFPKEY index is requested from the index container on every call. Nothing here
            ' caches the index or the row, so each property access repeats the lookup.
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), FILTERINHVONTable.FILTERINHVONRow)
            Else
              result = DirectCast(table.NewRow(), FILTERINHVONTable.FILTERINHVONRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            End If
            Return result
          End Get
        End Property
        ''' <summary>
        ''' Raw FILTERINHVON value, read from the child's VALUEDB. The setter updates VALUEDB and
        ''' VALUE together.
        ''' </summary>
        Public Property FILTERINHVON As String
          Get
            Return FILTERINHVON_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With FILTERINHVON_Row
              ' An unchanged value skips both writes, so repeated sets of the same value do not
              ' touch the child row.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns the FILTERINHVON child's VALUE. It matches FILTERINHVON after any set through
        ''' the typed property, because that setter writes both columns.
        ''' </summary>
        Public ReadOnly Property FILTERINHVON_DESC As String
          Get
            Return FILTERINHVON_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Find-or-create accessor for the UABFR child. It follows the same steps as the six other
        ''' accessors; only the table name and the row type differ.
        ''' </summary>
        Public ReadOnly Property UABFR_Row As UABFRTable.UABFRRow
          Get
            Dim result As UABFRTable.UABFRRow
            ' The cast fixes the table type as UABFRTable, so the NewRow result below can be cast
            ' to UABFRRow.
            Dim table As UABFRTable = DirectCast(GetSafeChildTableProperties("UABFR"), UABFRTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), UABFRTable.UABFRRow)
            Else
              result = DirectCast(table.NewRow(), UABFRTable.UABFRRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            End If
            Return result
          End Get
        End Property
        ''' <summary>
        ''' Raw UABFR value held in the child's VALUEDB. Reading it on a row without a UABFR child
        ''' creates that child.
        ''' </summary>
        Public Property UABFR As String
          Get
            Return UABFR_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With UABFR_Row
              ' The old value comes first and the new value second in this compare, matching the
              ' other six setters.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Description side of UABFR, taken from the child's VALUE column.
        ''' </summary>
        Public ReadOnly Property UABFR_DESC As String
          Get
            Return UABFR_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Find-or-create accessor for the UABFRDIALOG child, keyed like the others by this row's
        ''' PKEY in the child's REFPKEY column.
        ''' </summary>
        Public ReadOnly Property UABFRDIALOG_Row As UABFRDIALOGTable.UABFRDIALOGRow
          Get
            Dim result As UABFRDIALOGTable.UABFRDIALOGRow
            ' This name must match the UABFRDIALOG child table and the BV_FLTFLDBER_UABFRDIALOG
            ' relation, or the lookup or the cast fails.
            Dim table As UABFRDIALOGTable = DirectCast(GetSafeChildTableProperties("UABFRDIALOG"), UABFRDIALOGTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), UABFRDIALOGTable.UABFRDIALOGRow)
            Else
              result = DirectCast(table.NewRow(), UABFRDIALOGTable.UABFRDIALOGRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            End If
            Return result
          End Get
        End Property
        ''' <summary>
        ''' Raw UABFRDIALOG value from VALUEDB. A set writes both VALUEDB and VALUE when the new
        ''' value differs.
        ''' </summary>
        Public Property UABFRDIALOG As String
          Get
            Return UABFRDIALOG_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With UABFRDIALOG_Row
              ' Both writes are skipped when the compare reports no change, leaving a separately
              ' edited VALUE intact in that case.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns the UABFRDIALOG child's VALUE, the column the row view labels UABFRDIALOG_DESC.
        ''' </summary>
        Public ReadOnly Property UABFRDIALOG_DESC As String
          Get
            Return UABFRDIALOG_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Find-or-create accessor for VERGLOPER, the last of the seven children. A row read
        ''' through all the accessors ends with one child row in each table.
        ''' </summary>
        Public ReadOnly Property VERGLOPER_Row As VERGLOPERTable.VERGLOPERRow
          Get
            Dim result As VERGLOPERTable.VERGLOPERRow
            ' Like the other six lookups, this relies on CreateChildTables having built the
            ' VERGLOPER table for this table.
            Dim table As VERGLOPERTable = DirectCast(GetSafeChildTableProperties("VERGLOPER"), VERGLOPERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), VERGLOPERTable.VERGLOPERRow)
            Else
              result = DirectCast(table.NewRow(), VERGLOPERTable.VERGLOPERRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            End If
            Return result
          End Get
        End Property
        ''' <summary>
        ''' Raw VERGLOPER value from the child's VALUEDB. Both the getter and the setter go through
        ''' VERGLOPER_Row.
        ''' </summary>
        Public Property VERGLOPER As String
          Get
            Return VERGLOPER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With VERGLOPER_Row
              ' A change rewrites both columns of the VERGLOPER child, so VERGLOPER_DESC follows
              ' the new value.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Description side of VERGLOPER, taken from the child's VALUE column.
        ''' </summary>
        Public ReadOnly Property VERGLOPER_DESC As String
          Get
            Return VERGLOPER_Row.VALUE
          End Get
        End Property
      End Class

      ''' <summary>
      ''' Parameterless constructor used by Clone. It names the table BV_FLTFLDBER and builds the
      ''' same three columns as the parent constructor, but does not call CreateChildTables or any
      ''' CreateRelation.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_FLTFLDBER")
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ' REFPKEY is an ordinary string column; IsPKey is set only on PKEY just above.
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        ' IDX is the only Integer column and the only one given an extra constructor argument, 0.
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        ' AddColumns must follow the three assignments. The fields are ReadOnly and start as
        ' Nothing, so calling it earlier would add Nothing to Columns.
        AddColumns()
        ' InitClass runs last, once every column is in Columns.
        InitClass()
      End Sub
      ''' <summary>
      ''' Creates a blank table through the protected constructor and lets the base InitClone fill
      ''' it from this one. The result is returned as the base table type.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_FLTFLDBERTable)
      End Function
      ''' <summary>
      ''' Main constructor. It registers the table as BV_FLTFLDBER under an ABFR table, then builds
      ''' its columns, the child tables, the seven relations and finally calls InitClass, in that
      ''' order.
      ''' </summary>
      Public Sub New(ByVal parentTable As ABFRView.ABFRTable)
        MyBase.New("BV_FLTFLDBER", parentTable)
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        ' The table's own columns are added before the children exist, because each CreateRelation
        ' below takes PKEY from Columns by name.
        AddColumns()
        ' The children must be built here, before the relation calls, which refer to each child's
        ' REFPKEY column through the child's table name.
        CreateChildTables()
        ' Links this table's PKEY to the FLTFLDBER child's REFPKEY under the name
        ' BV_FLTFLDBER_FLTFLDBER. The six calls that follow repeat the pattern for the other
        ' children with the same True last argument. A child added in CreateChildTables needs its
        ' own line here as well.
        CreateRelation("BV_FLTFLDBER_FLTFLDBER", Columns.Column("PKEY"), Column("FLTFLDBER", "REFPKEY"), True)
        CreateRelation("BV_FLTFLDBER_FILTERINHBIS", Columns.Column("PKEY"), Column("FILTERINHBIS", "REFPKEY"), True)
        CreateRelation("BV_FLTFLDBER_FILTERINHID", Columns.Column("PKEY"), Column("FILTERINHID", "REFPKEY"), True)
        CreateRelation("BV_FLTFLDBER_FILTERINHVON", Columns.Column("PKEY"), Column("FILTERINHVON", "REFPKEY"), True)
        CreateRelation("BV_FLTFLDBER_UABFR", Columns.Column("PKEY"), Column("UABFR", "REFPKEY"), True)
        CreateRelation("BV_FLTFLDBER_UABFRDIALOG", Columns.Column("PKEY"), Column("UABFRDIALOG", "REFPKEY"), True)
        ' Relation names follow the form BV_FLTFLDBER_ plus the child name, and the child column
        ' is always REFPKEY. A new child table must carry a column named REFPKEY for such a call
        ' to refer to.
        CreateRelation("BV_FLTFLDBER_VERGLOPER", Columns.Column("PKEY"), Column("VERGLOPER", "REFPKEY"), True)
        ' InitClass comes after all relations, so it runs with columns, children and relations in
        ' place.
        InitClass()
      End Sub
      ''' <summary>
      ''' Adds the three own columns in the fixed order PKEY, REFPKEY, IDX. Both constructors call
      ''' it right after assigning the fields. It is Protected but not Overridable.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
      End Sub
      ''' <summary>
      ''' Builds the seven child tables, each given this table as its parent. The method is
      ''' Overridable, but the constructor's CreateRelation calls still ask for all seven children
      ''' by name.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim newFLTFLDBER As FLTFLDBERTable = New FLTFLDBERTable(Me)
        Dim newFILTERINHBIS As FILTERINHBISTable = New FILTERINHBISTable(Me)
        Dim newFILTERINHID As FILTERINHIDTable = New FILTERINHIDTable(Me)
        Dim newFILTERINHVON As FILTERINHVONTable = New FILTERINHVONTable(Me)
        Dim newUABFR As UABFRTable = New UABFRTable(Me)
        Dim newUABFRDIALOG As UABFRDIALOGTable = New UABFRDIALOGTable(Me)
        Dim newVERGLOPER As VERGLOPERTable = New VERGLOPERTable(Me)
      End Sub
      ''' <summary>
      ''' Column objects for the table's own three columns. They are ReadOnly, so only the
      ''' constructors assign them, and the row class reaches them through _container to get and set
      ''' values.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    End Class

    ' property row version
    Partial Public Class BV_FLTFLDBERRowView : Inherits ModelRowView
      ''' <summary>
      ''' Each child has five row-view properties. The display name gives the VALUE column the _DESC
      ''' label and the VALUEDB column the bare child name, so anything that reads DisplayName shows
      ''' FLTFLDBER_DESC for VALUE and FLTFLDBER for VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("FLTFLDBER_DESC")>
      Public Property FLTFLDBER_VALUE As String
        Get
          ' Reads through the view's flattened column, which wraps the FLTFLDBER child's VALUE
          ' column. The cast requires this row view's _container to be a BV_FLTFLDBERView.
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FLTFLDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          ' Writing here changes VALUE only. Unlike the table row's FLTFLD setter it does not
          ' touch VALUEDB, so the two columns can differ afterwards.
          [Set](DirectCast(_container, BV_FLTFLDBERView).FLTFLDBER_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their own names as display names.
      ''' BV_FLTFLDBERRow has no shortcut for these three, so outside the child row itself the row
      ''' view is the shown way to reach them.
      ''' </summary>
      <System.ComponentModel.DisplayName("FLTFLDBER_VALUEFIC")>
      Public Property FLTFLDBER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FLTFLDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FLTFLDBER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FLTFLDBER_VALUEQMODE")>
      Public Property FLTFLDBER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FLTFLDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FLTFLDBER_VALUEQMODEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Like VALUEFIC and VALUEQMODE, this is a plain pass-through to the flattened column, with
      ''' no compare and no second write.
      ''' </summary>
      <System.ComponentModel.DisplayName("FLTFLDBER_VALUEINFOCONDPARAM")>
      Public Property FLTFLDBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FLTFLDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FLTFLDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Reads and writes the same child column that the table row's FLTFLD property uses. A set
      ''' here skips the compare and leaves VALUE unchanged.
      ''' </summary>
      <System.ComponentModel.DisplayName("FLTFLDBER")>
      Public Property FLTFLDBER_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FLTFLDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FLTFLDBER_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' FILTERINHBIS group, in the same five-property layout as FLTFLDBER: VALUE shown as
      ''' FILTERINHBIS_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("FILTERINHBIS_DESC")>
      Public Property FILTERINHBIS_VALUE As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHBIS_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHBIS_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FILTERINHBIS_VALUEFIC")>
      Public Property FILTERINHBIS_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHBIS_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHBIS_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FILTERINHBIS_VALUEQMODE")>
      Public Property FILTERINHBIS_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHBIS_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHBIS_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FILTERINHBIS_VALUEINFOCONDPARAM")>
      Public Property FILTERINHBIS_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHBIS_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHBIS_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The stored FILTERINHBIS value, labelled with the bare child name. A write here does not
      ''' mirror into VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("FILTERINHBIS")>
      Public Property FILTERINHBIS_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHBIS_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHBIS_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' FILTERINHID group starts here, with the same five-property layout; this property maps to
      ''' the child's VALUE column.
      ''' </summary>
      <System.ComponentModel.DisplayName("FILTERINHID_DESC")>
      Public Property FILTERINHID_VALUE As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHID_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FILTERINHID_VALUEFIC")>
      Public Property FILTERINHID_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHID_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FILTERINHID_VALUEQMODE")>
      Public Property FILTERINHID_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHID_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FILTERINHID_VALUEINFOCONDPARAM")>
      Public Property FILTERINHID_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Stored FILTERINHID value. It is the same column the table row's FILTERINHID property reads
      ''' and writes.
      ''' </summary>
      <System.ComponentModel.DisplayName("FILTERINHID")>
      Public Property FILTERINHID_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHID_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' FILTERINHVON group: VALUE under the label FILTERINHVON_DESC, routed through the flattened
      ''' FILTERINHVON_VALUE column.
      ''' </summary>
      <System.ComponentModel.DisplayName("FILTERINHVON_DESC")>
      Public Property FILTERINHVON_VALUE As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHVON_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHVON_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FILTERINHVON_VALUEFIC")>
      Public Property FILTERINHVON_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHVON_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHVON_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FILTERINHVON_VALUEQMODE")>
      Public Property FILTERINHVON_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHVON_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHVON_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FILTERINHVON_VALUEINFOCONDPARAM")>
      Public Property FILTERINHVON_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHVON_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHVON_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Stored FILTERINHVON value. A direct write here can leave FILTERINHVON_VALUE holding an
      ''' older text.
      ''' </summary>
      <System.ComponentModel.DisplayName("FILTERINHVON")>
      Public Property FILTERINHVON_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).FILTERINHVON_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).FILTERINHVON_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' UABFR group, same five properties; VALUE is labelled UABFR_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("UABFR_DESC")>
      Public Property UABFR_VALUE As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).UABFR_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).UABFR_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("UABFR_VALUEFIC")>
      Public Property UABFR_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).UABFR_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).UABFR_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("UABFR_VALUEQMODE")>
      Public Property UABFR_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).UABFR_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).UABFR_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("UABFR_VALUEINFOCONDPARAM")>
      Public Property UABFR_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).UABFR_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).UABFR_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Stored UABFR value, labelled UABFR. It maps to the child's VALUEDB through the view column
      ''' built in CreateColumns.
      ''' </summary>
      <System.ComponentModel.DisplayName("UABFR")>
      Public Property UABFR_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).UABFR_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).UABFR_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' UABFRDIALOG group; VALUE appears under the label UABFRDIALOG_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("UABFRDIALOG_DESC")>
      Public Property UABFRDIALOG_VALUE As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).UABFRDIALOG_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).UABFRDIALOG_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("UABFRDIALOG_VALUEFIC")>
      Public Property UABFRDIALOG_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).UABFRDIALOG_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).UABFRDIALOG_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("UABFRDIALOG_VALUEQMODE")>
      Public Property UABFRDIALOG_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).UABFRDIALOG_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).UABFRDIALOG_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("UABFRDIALOG_VALUEINFOCONDPARAM")>
      Public Property UABFRDIALOG_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).UABFRDIALOG_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).UABFRDIALOG_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Stored UABFRDIALOG value. The table row's UABFRDIALOG setter writes this column together
      ''' with VALUE, while this setter writes it alone.
      ''' </summary>
      <System.ComponentModel.DisplayName("UABFRDIALOG")>
      Public Property UABFRDIALOG_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).UABFRDIALOG_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).UABFRDIALOG_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VERGLOPER group, the last of the seven; VALUE appears as VERGLOPER_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("VERGLOPER_DESC")>
      Public Property VERGLOPER_VALUE As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).VERGLOPER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).VERGLOPER_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VERGLOPER_VALUEFIC")>
      Public Property VERGLOPER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).VERGLOPER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).VERGLOPER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VERGLOPER_VALUEQMODE")>
      Public Property VERGLOPER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).VERGLOPER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).VERGLOPER_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VERGLOPER_VALUEINFOCONDPARAM")>
      Public Property VERGLOPER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).VERGLOPER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).VERGLOPER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Stored VERGLOPER value, the final flattened column CreateColumns adds.
      ''' </summary>
      <System.ComponentModel.DisplayName("VERGLOPER")>
      Public Property VERGLOPER_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BV_FLTFLDBERView).VERGLOPER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](DirectCast(_container, BV_FLTFLDBERView).VERGLOPER_VALUEDBColumn, value)
        End Set
      End Property
    End Class

    ''' <summary>
    ''' Builds the view straight over a BV_FLTFLDBERTable with no parent row, which is the path
    ''' CreateView takes for a Nothing parent. Every constructor passes the name ABFR_BV_FLTFLDBER,
    ''' so all views of this type share it whatever their parent.
    ''' </summary>
    Public Sub New(ByVal mt As BV_FLTFLDBERTable)
      MyBase.New("ABFR_BV_FLTFLDBER", mt)
    End Sub
    ''' <summary>
    ''' Parent-bound constructors. Each of the four overloads forwards its parent and relation
    ''' unchanged with the shared view name; they differ only in the parent's declared type,
    ''' matching the four branches in CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As ABFRView.ABFRRowView, ByVal relation As ModelRelation)
      MyBase.New("ABFR_BV_FLTFLDBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ABFRView.ABFRTable.ABFRRow, ByVal relation As ModelRelation)
      MyBase.New("ABFR_BV_FLTFLDBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_FLTFLDBERView.BV_FLTFLDBERRowView, ByVal relation As ModelRelation)
      MyBase.New("ABFR_BV_FLTFLDBER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow, ByVal relation As ModelRelation)
      MyBase.New("ABFR_BV_FLTFLDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Wraps an inner table row in a BV_FLTFLDBERRowView for this view. The DirectCast requires a
    ''' BV_FLTFLDBERRow: any other row type throws InvalidCastException, and Nothing passes through
    ''' as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_FLTFLDBERRowView(Me, DirectCast(innerRow, BV_FLTFLDBERTable.BV_FLTFLDBERRow))
    End Function

    ''' <summary>
    ''' Row type for the view side. It names the row view class that NewRow produces, not the
    ''' table's row class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BV_FLTFLDBERRowView)
      End Get
    End Property
    ' property field definitions
    Protected _FLTFLDBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Backing fields for the flattened view columns, five per child table, in the same child order
    ''' as CreateChildTables. They stay Nothing until CreateColumns runs, and the public Column
    ''' properties below return them as they are.
    ''' </summary>
    Protected _FLTFLDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FLTFLDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FLTFLDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FLTFLDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FILTERINHBIS_VALUEColumn As ModelColumn(Of String, String)
    Protected _FILTERINHBIS_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FILTERINHBIS_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FILTERINHBIS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FILTERINHBIS_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FILTERINHID_VALUEColumn As ModelColumn(Of String, String)
    Protected _FILTERINHID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FILTERINHID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FILTERINHID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FILTERINHID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FILTERINHVON_VALUEColumn As ModelColumn(Of String, String)
    Protected _FILTERINHVON_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FILTERINHVON_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FILTERINHVON_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FILTERINHVON_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _UABFR_VALUEColumn As ModelColumn(Of String, String)
    Protected _UABFR_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UABFR_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UABFR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UABFR_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _UABFRDIALOG_VALUEColumn As ModelColumn(Of String, String)
    Protected _UABFRDIALOG_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UABFRDIALOG_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UABFRDIALOG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UABFRDIALOG_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _VERGLOPER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VERGLOPER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VERGLOPER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VERGLOPER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VERGLOPER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Flattens the child tables into this view. It takes each child table from _tables by name.
    ''' For every child it wraps the VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB
    ''' columns in a view column named child_column and adds it to Columns, 35 in all. Child PKEY,
    ''' REFPKEY and IDX are not wrapped, so the row view cannot reach them.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' All seven child tables are fetched before any column is built, and each name must match
      ' the name that child's constructor registers.
      Dim embFLTFLDBER As FLTFLDBERTable = DirectCast(_tables.Value("FLTFLDBER"), FLTFLDBERTable)
      Dim embFILTERINHBIS As FILTERINHBISTable = DirectCast(_tables.Value("FILTERINHBIS"), FILTERINHBISTable)
      Dim embFILTERINHID As FILTERINHIDTable = DirectCast(_tables.Value("FILTERINHID"), FILTERINHIDTable)
      Dim embFILTERINHVON As FILTERINHVONTable = DirectCast(_tables.Value("FILTERINHVON"), FILTERINHVONTable)
      Dim embUABFR As UABFRTable = DirectCast(_tables.Value("UABFR"), UABFRTable)
      Dim embUABFRDIALOG As UABFRDIALOGTable = DirectCast(_tables.Value("UABFRDIALOG"), UABFRDIALOGTable)
      Dim embVERGLOPER As VERGLOPERTable = DirectCast(_tables.Value("VERGLOPER"), VERGLOPERTable)
      ' Each view column gets the flattened name and the child's column object. For example,
      ' FLTFLDBER_VALUE wraps embFLTFLDBER.VALUEColumn, and the row view's FLTFLDBER_VALUE
      ' property reads and writes through this wrapper.
      _FLTFLDBER_VALUEColumn = New ModelColumn(Of String, String)("FLTFLDBER_VALUE", embFLTFLDBER.VALUEColumn)
      ' Each field assignment is followed by its Columns.Add, so the public accessor and the
      ' Columns collection hold the same object.
      Columns.Add(_FLTFLDBER_VALUEColumn)
      _FLTFLDBER_VALUEFICColumn = New ModelColumn(Of String, String)("FLTFLDBER_VALUEFIC", embFLTFLDBER.VALUEFICColumn)
      Columns.Add(_FLTFLDBER_VALUEFICColumn)
      _FLTFLDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FLTFLDBER_VALUEQMODE", embFLTFLDBER.VALUEQMODEColumn)
      Columns.Add(_FLTFLDBER_VALUEQMODEColumn)
      _FLTFLDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FLTFLDBER_VALUEINFOCONDPARAM", embFLTFLDBER.VALUEINFOCONDPARAMColumn)
      Columns.Add(_FLTFLDBER_VALUEINFOCONDPARAMColumn)
      _FLTFLDBER_VALUEDBColumn = New ModelColumn(Of String, String)("FLTFLDBER_VALUEDB", embFLTFLDBER.VALUEDBColumn)
      Columns.Add(_FLTFLDBER_VALUEDBColumn)
      ' The FILTERINHBIS block starts here, repeating the five wraps against embFILTERINHBIS.
      _FILTERINHBIS_VALUEColumn = New ModelColumn(Of String, String)("FILTERINHBIS_VALUE", embFILTERINHBIS.VALUEColumn)
      Columns.Add(_FILTERINHBIS_VALUEColumn)
      _FILTERINHBIS_VALUEFICColumn = New ModelColumn(Of String, String)("FILTERINHBIS_VALUEFIC", embFILTERINHBIS.VALUEFICColumn)
      Columns.Add(_FILTERINHBIS_VALUEFICColumn)
      _FILTERINHBIS_VALUEQMODEColumn = New ModelColumn(Of String, String)("FILTERINHBIS_VALUEQMODE", embFILTERINHBIS.VALUEQMODEColumn)
      Columns.Add(_FILTERINHBIS_VALUEQMODEColumn)
      _FILTERINHBIS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FILTERINHBIS_VALUEINFOCONDPARAM", embFILTERINHBIS.VALUEINFOCONDPARAMColumn)
      Columns.Add(_FILTERINHBIS_VALUEINFOCONDPARAMColumn)
      _FILTERINHBIS_VALUEDBColumn = New ModelColumn(Of String, String)("FILTERINHBIS_VALUEDB", embFILTERINHBIS.VALUEDBColumn)
      Columns.Add(_FILTERINHBIS_VALUEDBColumn)
      ' The FILTERINHID block: five columns wrapped with the FILTERINHID_ prefix.
      _FILTERINHID_VALUEColumn = New ModelColumn(Of String, String)("FILTERINHID_VALUE", embFILTERINHID.VALUEColumn)
      Columns.Add(_FILTERINHID_VALUEColumn)
      _FILTERINHID_VALUEFICColumn = New ModelColumn(Of String, String)("FILTERINHID_VALUEFIC", embFILTERINHID.VALUEFICColumn)
      Columns.Add(_FILTERINHID_VALUEFICColumn)
      _FILTERINHID_VALUEQMODEColumn = New ModelColumn(Of String, String)("FILTERINHID_VALUEQMODE", embFILTERINHID.VALUEQMODEColumn)
      Columns.Add(_FILTERINHID_VALUEQMODEColumn)
      _FILTERINHID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FILTERINHID_VALUEINFOCONDPARAM", embFILTERINHID.VALUEINFOCONDPARAMColumn)
      Columns.Add(_FILTERINHID_VALUEINFOCONDPARAMColumn)
      _FILTERINHID_VALUEDBColumn = New ModelColumn(Of String, String)("FILTERINHID_VALUEDB", embFILTERINHID.VALUEDBColumn)
      Columns.Add(_FILTERINHID_VALUEDBColumn)
      ' The FILTERINHVON block, in the same column order as the child's AddColumns.
      _FILTERINHVON_VALUEColumn = New ModelColumn(Of String, String)("FILTERINHVON_VALUE", embFILTERINHVON.VALUEColumn)
      Columns.Add(_FILTERINHVON_VALUEColumn)
      _FILTERINHVON_VALUEFICColumn = New ModelColumn(Of String, String)("FILTERINHVON_VALUEFIC", embFILTERINHVON.VALUEFICColumn)
      Columns.Add(_FILTERINHVON_VALUEFICColumn)
      _FILTERINHVON_VALUEQMODEColumn = New ModelColumn(Of String, String)("FILTERINHVON_VALUEQMODE", embFILTERINHVON.VALUEQMODEColumn)
      Columns.Add(_FILTERINHVON_VALUEQMODEColumn)
      _FILTERINHVON_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FILTERINHVON_VALUEINFOCONDPARAM", embFILTERINHVON.VALUEINFOCONDPARAMColumn)
      Columns.Add(_FILTERINHVON_VALUEINFOCONDPARAMColumn)
      _FILTERINHVON_VALUEDBColumn = New ModelColumn(Of String, String)("FILTERINHVON_VALUEDB", embFILTERINHVON.VALUEDBColumn)
      Columns.Add(_FILTERINHVON_VALUEDBColumn)
      ' The UABFR block; its names must match the UABFR_ properties of the row view.
      _UABFR_VALUEColumn = New ModelColumn(Of String, String)("UABFR_VALUE", embUABFR.VALUEColumn)
      Columns.Add(_UABFR_VALUEColumn)
      _UABFR_VALUEFICColumn = New ModelColumn(Of String, String)("UABFR_VALUEFIC", embUABFR.VALUEFICColumn)
      Columns.Add(_UABFR_VALUEFICColumn)
      _UABFR_VALUEQMODEColumn = New ModelColumn(Of String, String)("UABFR_VALUEQMODE", embUABFR.VALUEQMODEColumn)
      Columns.Add(_UABFR_VALUEQMODEColumn)
      _UABFR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UABFR_VALUEINFOCONDPARAM", embUABFR.VALUEINFOCONDPARAMColumn)
      Columns.Add(_UABFR_VALUEINFOCONDPARAMColumn)
      _UABFR_VALUEDBColumn = New ModelColumn(Of String, String)("UABFR_VALUEDB", embUABFR.VALUEDBColumn)
      Columns.Add(_UABFR_VALUEDBColumn)
      ' The UABFRDIALOG block, wrapping columns of the embUABFRDIALOG table.
      _UABFRDIALOG_VALUEColumn = New ModelColumn(Of String, String)("UABFRDIALOG_VALUE", embUABFRDIALOG.VALUEColumn)
      Columns.Add(_UABFRDIALOG_VALUEColumn)
      _UABFRDIALOG_VALUEFICColumn = New ModelColumn(Of String, String)("UABFRDIALOG_VALUEFIC", embUABFRDIALOG.VALUEFICColumn)
      Columns.Add(_UABFRDIALOG_VALUEFICColumn)
      _UABFRDIALOG_VALUEQMODEColumn = New ModelColumn(Of String, String)("UABFRDIALOG_VALUEQMODE", embUABFRDIALOG.VALUEQMODEColumn)
      Columns.Add(_UABFRDIALOG_VALUEQMODEColumn)
      _UABFRDIALOG_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UABFRDIALOG_VALUEINFOCONDPARAM", embUABFRDIALOG.VALUEINFOCONDPARAMColumn)
      Columns.Add(_UABFRDIALOG_VALUEINFOCONDPARAMColumn)
      _UABFRDIALOG_VALUEDBColumn = New ModelColumn(Of String, String)("UABFRDIALOG_VALUEDB", embUABFRDIALOG.VALUEDBColumn)
      Columns.Add(_UABFRDIALOG_VALUEDBColumn)
      ' The VERGLOPER block, the last of the seven.
      _VERGLOPER_VALUEColumn = New ModelColumn(Of String, String)("VERGLOPER_VALUE", embVERGLOPER.VALUEColumn)
      Columns.Add(_VERGLOPER_VALUEColumn)
      _VERGLOPER_VALUEFICColumn = New ModelColumn(Of String, String)("VERGLOPER_VALUEFIC", embVERGLOPER.VALUEFICColumn)
      Columns.Add(_VERGLOPER_VALUEFICColumn)
      _VERGLOPER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERGLOPER_VALUEQMODE", embVERGLOPER.VALUEQMODEColumn)
      Columns.Add(_VERGLOPER_VALUEQMODEColumn)
      _VERGLOPER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERGLOPER_VALUEINFOCONDPARAM", embVERGLOPER.VALUEINFOCONDPARAMColumn)
      Columns.Add(_VERGLOPER_VALUEINFOCONDPARAMColumn)
      _VERGLOPER_VALUEDBColumn = New ModelColumn(Of String, String)("VERGLOPER_VALUEDB", embVERGLOPER.VALUEDBColumn)
      ' After this line Columns holds all 35 flattened columns, in the same order as the backing
      ' fields.
      Columns.Add(_VERGLOPER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Public read-only access to the flattened columns, used by the row view's casts. Each one
    ''' returns Nothing if read before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property FLTFLDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _FLTFLDBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property FLTFLDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _FLTFLDBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property FLTFLDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _FLTFLDBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property FLTFLDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _FLTFLDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property FLTFLDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _FLTFLDBER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' The FILTERINHBIS accessors, in the same order as their fields.
    ''' </summary>
    Public ReadOnly Property FILTERINHBIS_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHBIS_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property FILTERINHBIS_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHBIS_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property FILTERINHBIS_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHBIS_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property FILTERINHBIS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHBIS_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property FILTERINHBIS_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHBIS_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' The FILTERINHID accessors; the row view's FILTERINHID_ properties read these.
    ''' </summary>
    Public ReadOnly Property FILTERINHID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHID_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property FILTERINHID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHID_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property FILTERINHID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHID_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property FILTERINHID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property FILTERINHID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHID_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' The FILTERINHVON accessors, each returning its backing field unchanged.
    ''' </summary>
    Public ReadOnly Property FILTERINHVON_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHVON_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property FILTERINHVON_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHVON_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property FILTERINHVON_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHVON_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property FILTERINHVON_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHVON_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property FILTERINHVON_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _FILTERINHVON_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' The UABFR accessors, set once by CreateColumns.
    ''' </summary>
    Public ReadOnly Property UABFR_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _UABFR_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property UABFR_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _UABFR_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property UABFR_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _UABFR_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property UABFR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _UABFR_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property UABFR_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _UABFR_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' The UABFRDIALOG accessors, read by the matching row-view properties.
    ''' </summary>
    Public ReadOnly Property UABFRDIALOG_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _UABFRDIALOG_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property UABFRDIALOG_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _UABFRDIALOG_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property UABFRDIALOG_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _UABFRDIALOG_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property UABFRDIALOG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _UABFRDIALOG_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property UABFRDIALOG_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _UABFRDIALOG_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' The VERGLOPER accessors, the last group of flattened columns.
    ''' </summary>
    Public ReadOnly Property VERGLOPER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _VERGLOPER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property VERGLOPER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _VERGLOPER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property VERGLOPER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VERGLOPER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property VERGLOPER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VERGLOPER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property VERGLOPER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _VERGLOPER_VALUEDBColumn
      End Get
    End Property
    ' child table references
    Public Class FLTFLDBERTable : Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' Embedded kind, as for every child table here; only the outer BV_FLTFLDBER table reports
      ''' interface.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.embedded
        End Get
      End Property
      ''' <summary>
      ''' Sets the primary-key column from RowIdentifier before base initialisation, matching the
      ''' outer table's InitRow.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return MyBase.InitRow(result)
      End Function
      ''' <summary>
      ''' Creates a FLTFLDBERRow bound to this table. The FLTFLDBER_Row accessor calls this, then
      ''' sets PKEY to a GUID and REFPKEY to the parent row's PKEY before AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New FLTFLDBERRow(Me))
      End Function
      Public Overloads Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FLTFLDBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Typed row of the FLTFLDBER child. It holds one value set plus keys and is reached from its
      ''' parent row through FLTFLDBER_Row.
      ''' </summary>
      Public Class FLTFLDBERRow : Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As FLTFLDBERTable)
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' Child primary key. When FLTFLDBER_Row creates the row, it holds a 32-digit GUID.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, FLTFLDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FLTFLDBERTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' PKEY of the owning BV_FLTFLDBER row. The parent accessors search this column through the
        ''' REFPKEY index.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, FLTFLDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FLTFLDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, FLTFLDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](DirectCast(_container, FLTFLDBERTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Text that the parent exposes as FLTFLD_DESC and that the parent's FLTFLD setter
        ''' overwrites along with VALUEDB.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, FLTFLDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FLTFLDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, FLTFLDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FLTFLDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, FLTFLDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FLTFLDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, FLTFLDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FLTFLDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Value that the parent exposes as FLTFLD. The parent's setter compares against this
        ''' column before writing.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, FLTFLDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FLTFLDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

      ''' <summary>
      ''' Parameterless constructor used by Clone. It builds all eight columns but is given no
      ''' parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FLTFLDBER")
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Builds an empty FLTFLDBERTable through the protected constructor and lets InitClone copy
      ''' into it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New FLTFLDBERTable)
      End Function
      ''' <summary>
      ''' Child constructor called from CreateChildTables with the BV_FLTFLDBER table as parent,
      ''' under the name FLTFLDBER that the lookups and relations use.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_FLTFLDBERTable)
        MyBase.New("FLTFLDBER", parentTable)
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Fixed column order: PKEY, REFPKEY, IDX, then the five value columns. Every child table
      ''' uses the same order.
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
      End Sub
      ''' <summary>
      ''' Column objects for this child. CreateColumns wraps the last five of them, and
      ''' BV_FLTFLDBERRow reads REFPKEYColumn to find its index.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
    End Class
    Public Class FILTERINHBISTable : Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' Embedded kind for the FILTERINHBIS child, the same as its sibling tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.embedded
        End Get
      End Property
      ''' <summary>
      ''' Fills the key column from RowIdentifier before the base step, as in every table of this
      ''' file.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return MyBase.InitRow(result)
      End Function
      ''' <summary>
      ''' Creates a FILTERINHBISRow bound to this table. The FILTERINHBIS_Row accessor of the parent
      ''' row is where this gets called.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New FILTERINHBISRow(Me))
      End Function
      Public Overloads Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FILTERINHBISRow)
        End Get
      End Property
      ''' <summary>
      ''' Typed row of the FILTERINHBIS child, with the same eight properties as every child row
      ''' here.
      ''' </summary>
      Public Class FILTERINHBISRow : Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As FILTERINHBISTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, FILTERINHBISTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHBISTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Holds the parent row's PKEY. The parent's lookup depends on this value matching exactly.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, FILTERINHBISTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHBISTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, FILTERINHBISTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](DirectCast(_container, FILTERINHBISTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, FILTERINHBISTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHBISTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, FILTERINHBISTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHBISTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, FILTERINHBISTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHBISTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, FILTERINHBISTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHBISTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Column the parent row exposes as FILTERINHBIS and compares against in its setter.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, FILTERINHBISTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHBISTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

      ''' <summary>
      ''' Clone-only constructor for FILTERINHBIS, with no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FILTERINHBIS")
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New FILTERINHBISTable)
      End Function
      ''' <summary>
      ''' Parent-bound constructor for FILTERINHBIS. Unlike the outer table, it creates no children
      ''' and no relations of its own.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_FLTFLDBERTable)
        MyBase.New("FILTERINHBIS", parentTable)
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Adds the eight FILTERINHBIS columns after the constructor has assigned every ReadOnly
      ''' field.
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
      End Sub
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
    End Class
    Public Class FILTERINHIDTable : Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' Embedded kind for the FILTERINHID child.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.embedded
        End Get
      End Property
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return MyBase.InitRow(result)
      End Function
      ''' <summary>
      ''' Creates a FILTERINHIDRow. The parent's FILTERINHID_Row then assigns its keys and adds it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New FILTERINHIDRow(Me))
      End Function
      Public Overloads Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FILTERINHIDRow)
        End Get
      End Property
      ''' <summary>
      ''' Typed row of the FILTERINHID child.
      ''' </summary>
      Public Class FILTERINHIDRow : Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As FILTERINHIDTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, FILTERINHIDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHIDTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, FILTERINHIDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHIDTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, FILTERINHIDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](DirectCast(_container, FILTERINHIDTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Description text, read by the parent's FILTERINHID_DESC and by the row view as
        ''' FILTERINHID_DESC.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, FILTERINHIDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHIDTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, FILTERINHIDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHIDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, FILTERINHIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, FILTERINHIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Stored value behind the parent's FILTERINHID property.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, FILTERINHIDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHIDTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

      Protected Sub New()
        MyBase.New("FILTERINHID")
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New FILTERINHIDTable)
      End Function
      ''' <summary>
      ''' Parent-bound constructor for FILTERINHID, called from CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_FLTFLDBERTable)
        MyBase.New("FILTERINHID", parentTable)
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Adds the eight FILTERINHID columns in the standard order.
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
      End Sub
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
    End Class
    Public Class FILTERINHVONTable : Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' Embedded kind for the FILTERINHVON child.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.embedded
        End Get
      End Property
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return MyBase.InitRow(result)
      End Function
      ''' <summary>
      ''' Creates a FILTERINHVONRow bound to this table and returns it after the base InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New FILTERINHVONRow(Me))
      End Function
      Public Overloads Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FILTERINHVONRow)
        End Get
      End Property
      ''' <summary>
      ''' Typed row of the FILTERINHVON child.
      ''' </summary>
      Public Class FILTERINHVONRow : Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As FILTERINHVONTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, FILTERINHVONTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHVONTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, FILTERINHVONTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHVONTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Integer index column. The parent accessors neither read nor set it.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, FILTERINHVONTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](DirectCast(_container, FILTERINHVONTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, FILTERINHVONTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHVONTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, FILTERINHVONTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHVONTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, FILTERINHVONTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHVONTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, FILTERINHVONTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHVONTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Stored value behind the parent's FILTERINHVON property.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, FILTERINHVONTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, FILTERINHVONTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

      Protected Sub New()
        MyBase.New("FILTERINHVON")
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New FILTERINHVONTable)
      End Function
      ''' <summary>
      ''' Parent-bound constructor for FILTERINHVON. Its name must match the one the parent's lookup
      ''' and relation use.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_FLTFLDBERTable)
        MyBase.New("FILTERINHVON", parentTable)
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Adds the eight FILTERINHVON columns.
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
      End Sub
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
    End Class
    Public Class UABFRTable : Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' Embedded kind for the UABFR child.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.embedded
        End Get
      End Property
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return MyBase.InitRow(result)
      End Function
      ''' <summary>
      ''' Creates a UABFRRow for the parent's UABFR_Row find-or-create path.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New UABFRRow(Me))
      End Function
      Public Overloads Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(UABFRRow)
        End Get
      End Property
      ''' <summary>
      ''' Typed row of the UABFR child.
      ''' </summary>
      Public Class UABFRRow : Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As UABFRTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, UABFRTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, UABFRTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, UABFRTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](DirectCast(_container, UABFRTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, UABFRTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRTable).VALUEColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEFIC has no shortcut on the parent row; the row view reaches it as UABFR_VALUEFIC.
        ''' </summary>
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, UABFRTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, UABFRTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, UABFRTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Stored value behind the parent's UABFR property.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, UABFRTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

      Protected Sub New()
        MyBase.New("UABFR")
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New UABFRTable)
      End Function
      ''' <summary>
      ''' Parent-bound constructor for UABFR, registered under the name UABFR.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_FLTFLDBERTable)
        MyBase.New("UABFR", parentTable)
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Adds the eight UABFR columns.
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
      End Sub
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
    End Class
    Public Class UABFRDIALOGTable : Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' Embedded kind for the UABFRDIALOG child.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.embedded
        End Get
      End Property
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return MyBase.InitRow(result)
      End Function
      ''' <summary>
      ''' Creates a UABFRDIALOGRow; keys are assigned afterwards by the parent accessor.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New UABFRDIALOGRow(Me))
      End Function
      Public Overloads Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(UABFRDIALOGRow)
        End Get
      End Property
      ''' <summary>
      ''' Typed row of the UABFRDIALOG child.
      ''' </summary>
      Public Class UABFRDIALOGRow : Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As UABFRDIALOGTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, UABFRDIALOGTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRDIALOGTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, UABFRDIALOGTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRDIALOGTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, UABFRDIALOGTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](DirectCast(_container, UABFRDIALOGTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, UABFRDIALOGTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRDIALOGTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, UABFRDIALOGTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRDIALOGTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, UABFRDIALOGTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRDIALOGTable).VALUEQMODEColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Reached from the view as UABFRDIALOG_VALUEINFOCONDPARAM; the parent table row has no
        ''' property for it.
        ''' </summary>
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, UABFRDIALOGTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRDIALOGTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Stored value behind the parent's UABFRDIALOG property.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, UABFRDIALOGTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, UABFRDIALOGTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

      Protected Sub New()
        MyBase.New("UABFRDIALOG")
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New UABFRDIALOGTable)
      End Function
      ''' <summary>
      ''' Parent-bound constructor for UABFRDIALOG.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_FLTFLDBERTable)
        MyBase.New("UABFRDIALOG", parentTable)
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Adds the eight UABFRDIALOG columns.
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
      End Sub
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
    End Class
    Public Class VERGLOPERTable : Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' Embedded kind for the VERGLOPER child, the last of the seven.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.embedded
        End Get
      End Property
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return MyBase.InitRow(result)
      End Function
      ''' <summary>
      ''' Creates a VERGLOPERRow for the parent's VERGLOPER_Row accessor.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New VERGLOPERRow(Me))
      End Function
      Public Overloads Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VERGLOPERRow)
        End Get
      End Property
      ''' <summary>
      ''' Typed row of the VERGLOPER child.
      ''' </summary>
      Public Class VERGLOPERRow : Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As VERGLOPERTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, VERGLOPERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, VERGLOPERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, VERGLOPERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, VERGLOPERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, VERGLOPERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](DirectCast(_container, VERGLOPERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, VERGLOPERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, VERGLOPERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, VERGLOPERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, VERGLOPERTable).VALUEFICColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Reached from the view as VERGLOPER_VALUEQMODE; the parent table row has no property for
        ''' it.
        ''' </summary>
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, VERGLOPERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, VERGLOPERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, VERGLOPERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, VERGLOPERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Stored value behind the parent's VERGLOPER property.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, VERGLOPERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](DirectCast(_container, VERGLOPERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

      Protected Sub New()
        MyBase.New("VERGLOPER")
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New VERGLOPERTable)
      End Function
      ''' <summary>
      ''' Parent-bound constructor for VERGLOPER, the last child CreateChildTables builds.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_FLTFLDBERTable)
        MyBase.New("VERGLOPER", parentTable)
        ' property columns initialization
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Adds the eight VERGLOPER columns in the standard order.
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
      End Sub
      ''' <summary>
      ''' Column objects for VERGLOPER. CreateColumns wraps the five value columns into the view.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
    End Class
  End Class
End Namespace
