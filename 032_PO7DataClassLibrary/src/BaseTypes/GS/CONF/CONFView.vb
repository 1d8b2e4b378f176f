' Presents configuration records as a flat set of string columns: seven come from the main CONF
' table and ten from its CONFID child table, and each view column is named after its source table
' and column. CONFTable builds itself in a fixed order: it adds its columns, creates its three
' child tables, then links its PKEY to each child's REFPKEY. Its row type gives typed accessors.
' For the two single-row child tables it finds or creates the child row on demand, and that row's
' VALUEDB/VALUE pair backs LastModifiedBy and Author. CONFRowView exposes the flattened view
' columns as bindable properties.
Imports System.ComponentModel
Imports ObroFen.Collections.Generic
Imports ObroFen.Common.CommonFunctions.Compare
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.GS.CONF
  Partial Public Class CONFView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-level column fields, each wrapping one CONF column. They stay Nothing until
    ''' CreateColumns runs, so the matching read-only properties below return Nothing before then.
    ''' </summary>
    Protected _CONF_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _CONF_CATEGORYColumn As ModelColumn(Of String, String)
    Protected _CONF_CONFVALUEColumn As ModelColumn(Of String, String)
    Protected _CONF_FIRMColumn As ModelColumn(Of String, String)
    Protected _CONF_PKEYColumn As ModelColumn(Of String, String)
    Protected _CONF_TEXTColumn As ModelColumn(Of String, String)
    Protected _CONF_WORKSTATIONColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These fields wrap columns of the CONFID child table, whose type lives in CONFIDView. The
    ''' view reads them through the same row as the CONF columns.
    ''' </summary>
    Protected _CONFID_VALUEColumn As ModelColumn(Of String, String)
    Protected _CONFID_VALUE1Column As ModelColumn(Of String, String)
    Protected _CONFID_VALUE2Column As ModelColumn(Of String, String)
    Protected _CONFID_VALUE3Column As ModelColumn(Of String, String)
    Protected _CONFID_VALUE4Column As ModelColumn(Of String, String)
    Protected _CONFID_VALUE5Column As ModelColumn(Of String, String)
    Protected _CONFID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _CONFID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CONFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CONFID_VALUEQMODEColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a new CONFTable for the document, which creates its child tables and relations. It
    ''' then hands that table to the table-based constructor, so both paths end in the same base
    ''' call with the view name "CONF".
    ''' </summary>
    Public Sub New(document As CONFDocument)
      Me.New(New CONFTable(document))
    End Sub

    ''' <summary>
    ''' The view name "CONF" is also the key CreateColumns uses to fetch the main table from
    ''' _tables, so the two must stay in step.
    ''' </summary>
    Public Sub New(mt As CONFTable)
      MyBase.New("CONF", mt)
    End Sub

    ''' <summary>
    ''' Builds a view bound to a parent row view through a relation rather than to a whole table.
    ''' The view name is unchanged.
    ''' </summary>
    Public Sub New(parentRow As CONFRowView, relation As ModelRelation)
      MyBase.New("CONF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view overload, but the parent is a raw CONFRow instead of its view wrapper.
    ''' </summary>
    Public Sub New(parentRow As CONFTable.CONFRow, relation As ModelRelation)
      MyBase.New("CONF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Maps each view column onto a source column. The view name is the table name, an underscore
    ''' and the source column name, so BEZEICHNUNG of CONF becomes "CONF_BEZEICHNUNG". Both table
    ''' lookups use DirectCast, so an entry of another type under "CONF" or "CONFID" throws
    ''' InvalidCastException. The Columns.Add calls fix the order in which the view columns are
    ''' added.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim tabCONF As CONFTable = DirectCast(_tables.Value("CONF"), CONFTable)
      ' The CONFID table is created as a child of CONFTable in CreateChildTables. It is read here
      ' through the same _tables lookup as the main table.
      Dim tabCONFID As CONFIDView.CONFIDTable = DirectCast(_tables.Value("CONFID"), CONFIDView.CONFIDTable)

      _CONF_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("CONF_BEZEICHNUNG", tabCONF.BEZEICHNUNGColumn) : Columns.Add(_CONF_BEZEICHNUNGColumn)
      _CONF_CATEGORYColumn = New ModelColumn(Of String, String)("CONF_CATEGORY", tabCONF.CATEGORYColumn) : Columns.Add(_CONF_CATEGORYColumn)
      _CONF_CONFVALUEColumn = New ModelColumn(Of String, String)("CONF_CONFVALUE", tabCONF.CONFVALUEColumn) : Columns.Add(_CONF_CONFVALUEColumn)
      _CONF_FIRMColumn = New ModelColumn(Of String, String)("CONF_FIRM", tabCONF.FIRMColumn) : Columns.Add(_CONF_FIRMColumn)
      _CONF_PKEYColumn = New ModelColumn(Of String, String)("CONF_PKEY", tabCONF.PKEYColumn) : Columns.Add(_CONF_PKEYColumn)
      _CONF_TEXTColumn = New ModelColumn(Of String, String)("CONF_TEXT", tabCONF.TEXTColumn) : Columns.Add(_CONF_TEXTColumn)
      _CONF_WORKSTATIONColumn = New ModelColumn(Of String, String)("CONF_WORKSTATION", tabCONF.WORKSTATIONColumn) : Columns.Add(_CONF_WORKSTATIONColumn)


      ' The CONFID columns are mapped by the same naming rule, e.g. VALUEDB of CONFID becomes
      ' "CONFID_VALUEDB". Renaming a column here also means changing the matching field, property
      ' and CONFRowView property.
      _CONFID_VALUEColumn = New ModelColumn(Of String, String)("CONFID_VALUE", tabCONFID.VALUEColumn) : Columns.Add(_CONFID_VALUEColumn)
      _CONFID_VALUE1Column = New ModelColumn(Of String, String)("CONFID_VALUE1", tabCONFID.VALUE1Column) : Columns.Add(_CONFID_VALUE1Column)
      _CONFID_VALUE2Column = New ModelColumn(Of String, String)("CONFID_VALUE2", tabCONFID.VALUE2Column) : Columns.Add(_CONFID_VALUE2Column)
      _CONFID_VALUE3Column = New ModelColumn(Of String, String)("CONFID_VALUE3", tabCONFID.VALUE3Column) : Columns.Add(_CONFID_VALUE3Column)
      _CONFID_VALUE4Column = New ModelColumn(Of String, String)("CONFID_VALUE4", tabCONFID.VALUE4Column) : Columns.Add(_CONFID_VALUE4Column)
      _CONFID_VALUE5Column = New ModelColumn(Of String, String)("CONFID_VALUE5", tabCONFID.VALUE5Column) : Columns.Add(_CONFID_VALUE5Column)
      _CONFID_VALUEDBColumn = New ModelColumn(Of String, String)("CONFID_VALUEDB", tabCONFID.VALUEDBColumn) : Columns.Add(_CONFID_VALUEDBColumn)
      _CONFID_VALUEFICColumn = New ModelColumn(Of String, String)("CONFID_VALUEFIC", tabCONFID.VALUEFICColumn) : Columns.Add(_CONFID_VALUEFICColumn)
      _CONFID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONFID_VALUEINFOCONDPARAM", tabCONFID.VALUEINFOCONDPARAMColumn) : Columns.Add(_CONFID_VALUEINFOCONDPARAMColumn)
      _CONFID_VALUEQMODEColumn = New ModelColumn(Of String, String)("CONFID_VALUEQMODE", tabCONFID.VALUEQMODEColumn) : Columns.Add(_CONFID_VALUEQMODEColumn)

    End Sub

    ''' <summary>
    ''' Each read-only property returns the field that CreateColumns filled in. CONFRowView reads
    ''' and writes its values through these properties.
    ''' </summary>
    Public ReadOnly Property CONF_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      Get
        Return _CONF_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property CONF_CATEGORYColumn As ModelColumn(Of String, String)
      Get
        Return _CONF_CATEGORYColumn
      End Get
    End Property

    Public ReadOnly Property CONF_CONFVALUEColumn As ModelColumn(Of String, String)
      Get
        Return _CONF_CONFVALUEColumn
      End Get
    End Property

    Public ReadOnly Property CONF_FIRMColumn As ModelColumn(Of String, String)
      Get
        Return _CONF_FIRMColumn
      End Get
    End Property

    Public ReadOnly Property CONF_PKEYColumn As ModelColumn(Of String, String)
      Get
        Return _CONF_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property CONF_TEXTColumn As ModelColumn(Of String, String)
      Get
        Return _CONF_TEXTColumn
      End Get
    End Property

    Public ReadOnly Property CONF_WORKSTATIONColumn As ModelColumn(Of String, String)
      Get
        Return _CONF_WORKSTATIONColumn
      End Get
    End Property

    Public ReadOnly Property CONFID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _CONFID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property CONFID_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _CONFID_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property CONFID_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _CONFID_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property CONFID_VALUE3Column As ModelColumn(Of String, String)
      Get
        Return _CONFID_VALUE3Column
      End Get
    End Property

    Public ReadOnly Property CONFID_VALUE4Column As ModelColumn(Of String, String)
      Get
        Return _CONFID_VALUE4Column
      End Get
    End Property

    Public ReadOnly Property CONFID_VALUE5Column As ModelColumn(Of String, String)
      Get
        Return _CONFID_VALUE5Column
      End Get
    End Property

    Public ReadOnly Property CONFID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _CONFID_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property CONFID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _CONFID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property CONFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _CONFID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property CONFID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _CONFID_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' Runs the base registration first and then also hooks the CONFID table to this view. The
    ''' view's columns come from both tables, so loading CONFID must reach the view as well.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)
      MyBase.AddLoadedHandler(loadable)
      ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("CONFID"))

    End Sub

    ''' <summary>
    ''' Wraps each inner row in a CONFRowView. The DirectCast requires the inner row to be a
    ''' CONFTable.CONFRow, otherwise InvalidCastException is thrown.
    ''' </summary>
    Protected Overrides Function [NewRow](innerRow As ModelRowBase) As ModelRowBase
      Return New CONFRowView(Me, DirectCast(innerRow, CONFTable.CONFRow))
    End Function

    ''' <summary>
    ''' Uses the VB idiom of assigning to the property name as the return value. The result must
    ''' agree with the row type that NewRow produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        RowType = GetType(CONFRowView)
      End Get
    End Property

    ''' <summary>
    ''' Main table of the group, holding seven string columns with PKEY as primary key. The child
    ''' tables are keyed back to it through their REFPKEY column.
    ''' </summary>
    Public Class CONFTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is flagged as primary key. It is the value the child tables' REFPKEY must match, both
      ''' in the relations and in the row lookups of CONFRow.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly CONFVALUEColumn As New ModelColumn(Of String)("CONFVALUE", Nothing)
      Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      Public ReadOnly CATEGORYColumn As New ModelColumn(Of String)("CATEGORY", Nothing)
      Public ReadOnly TEXTColumn As New ModelColumn(Of String)("TEXT", Nothing)
      Public ReadOnly FIRMColumn As New ModelColumn(Of String)("FIRM", Nothing)
      Public ReadOnly WORKSTATIONColumn As New ModelColumn(Of String)("WORKSTATION", Nothing)

      ''' <summary>
      ''' Parameterless constructor used by Clone. It adds the columns and runs InitClass, but does
      ''' not itself create child tables or relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CONF")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Order matters here. Columns must exist before CreateRelation looks up PKEY. The child
      ''' tables must exist before the three relations refer to them by name, each linking this
      ''' table's PKEY to the child's REFPKEY. InitClass runs last, after the whole structure is in
      ''' place.
      ''' </summary>
      Public Sub New(document As CONFDocument)
        MyBase.New("CONF", document)
        AddColumns()
        CreateChildTables()
        CreateRelation("CONF_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("CONF_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("CONF_CONFID", Columns.Column("PKEY"), Column("CONFID", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parameterless constructor, so the new instance starts with columns
      ''' only. InitClone then completes it from this table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New CONFTable())
      End Function

      ''' <summary>
      ''' Adds the shared column instances in a fixed order. Both constructors call it, so a clone
      ''' and an original get the same column set.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(CONFVALUEColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(CATEGORYColumn)
        Columns.Add(TEXTColumn)
        Columns.Add(FIRMColumn)
        Columns.Add(WORKSTATIONColumn)
      End Sub

      ''' <summary>
      ''' Each child table is constructed with Me as its parent table. The names they are created
      ''' under are the ones the relations in the document constructor use. Being Overridable, a
      ''' subclass can change which child tables exist, but the relation calls still expect all
      ''' three names.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim userDataEnTable As New USERDATAENIDBERTable(Me)
        Dim userDatZuTable As New USERDATZUIDBERTable(Me)
        Dim confIdTable As New CONFIDView.CONFIDTable(Me)
      End Sub

      ''' <summary>
      ''' Ignores both the relation and the parent row. It always returns a view over this whole
      ''' table.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New CONFView(Me)
      End Function

      ''' <summary>
      ''' Sets the primary key of a new row to initialPrimaryKeyValue. The child tables differ here,
      ''' seeding their key from the row's RowIdentifier instead.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Every new CONFRow passes through InitRow before it is returned, so its key is seeded
      ''' before the caller sets other values.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New CONFRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CONFRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as the main table. Both child tables defined here report ReferenceTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.MainTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of CONFTable. Every accessor casts _container to CONFTable, so a CONFRow only
      ''' works while held by a CONFTable.
      ''' </summary>
      Public Class CONFRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As CONFTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY is also the lookup value the child-row properties below pass to the REFPKEY index.
        ''' Changing it makes existing children no longer match.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CONFTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CONFTable).PKEYColumn, value)
          End Set
        End Property

        Public Property CONFVALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CONFTable).CONFVALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CONFTable).CONFVALUEColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CONFTable).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CONFTable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        Public Property CATEGORY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CONFTable).CATEGORYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CONFTable).CATEGORYColumn, value)
          End Set
        End Property

        Public Property TEXT As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CONFTable).TEXTColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CONFTable).TEXTColumn, value)
          End Set
        End Property

        Public Property FIRM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CONFTable).FIRMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CONFTable).FIRMColumn, value)
          End Set
        End Property

        Public Property WORKSTATION As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CONFTable).WORKSTATIONColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CONFTable).WORKSTATIONColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Finds or creates the single USERDATAENIDBER child of this row. It queries the child
        ''' table's REFPKEY index with this row's PKEY and returns the first match if any, so
        ''' further matches are never used. If none matches, it creates, links and adds a new child.
        ''' A plain read can therefore add a row to the child table.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
            Dim childTable As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              row = DirectCast(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
              ' The "N" format gives 32 hex digits with no hyphens. It replaces the RowIdentifier
              ' key that the child table's InitRow had put there.
              row.PKEY = Guid.NewGuid().ToString("N")
              ' Setting REFPKEY before AddRow means the next lookup through the REFPKEY index
              ' finds this row, so a second read does not create another.
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Reads the stored value from VALUEDB of the USERDATAENIDBER child, creating that child if
        ''' it is missing. The setter writes the same value into VALUEDB and VALUE, but only when
        ''' Compare.String reports the old and new values as different. Setting an equal value
        ''' therefore leaves the row untouched.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With USERDATAENIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, which holds whatever the LastModifiedBy setter mirrored or whatever was
        ''' loaded into it. Like the getter, reading it creates the child row when missing.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create pattern as USERDATAENIDBER_Row, here for the USERDATZUIDBER child
        ''' that backs Author. Reading it can add a row; when several rows match, only the first is
        ''' used.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
            Dim childTable As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              row = DirectCast(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Author is stored in VALUEDB of the USERDATZUIDBER child. The setter writes both VALUEDB
        ''' and VALUE, and only when Compare.String reports a difference.
        ''' </summary>
        Public Property Author As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With USERDATZUIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the USERDATZUIDBER child, creating that child if it does not exist yet.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Default indexed property over the CONFID children whose REFPKEY equals this row's PKEY.
        ''' If the index holds more than rowIndex rows, it returns the one at rowIndex. Otherwise,
        ''' with ensureRow False it returns Nothing. With ensureRow True it appends rows until the
        ''' count passes rowIndex and returns the last one. For example, with one existing child and
        ''' rowIndex 2, it adds two rows with IDX 1 and 2 and returns the second.
        ''' </summary>
        Default Public ReadOnly Property CONFID_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As CONFIDView.CONFIDTable.CONFIDRow
          Get
            Dim row As CONFIDView.CONFIDTable.CONFIDRow
            Dim childTable As CONFIDView.CONFIDTable = DirectCast(GetSafeChildTableProperties("CONFID"), CONFIDView.CONFIDTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count > rowIndex Then
              row = DirectCast(rows(rowIndex), CONFIDView.CONFIDTable.CONFIDRow)
            ElseIf ensureRow Then
              ' The loop re-reads rows.Count after each AddRow. It relies on the index's row
              ' collection growing as rows are added to the child table.
              Do
                row = DirectCast(childTable.NewRow(), CONFIDView.CONFIDTable.CONFIDRow)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = PKEY
                ' IDX takes the count before the add, which is the new row's zero-based position.
                ' With two existing children, the new row gets IDX 2.
                row.IDX = rows.Count
                childTable.AddRow(row)
              Loop While rows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Returns every CONFID child whose REFPKEY equals this row's PKEY. Unlike CONFID_Row it
        ''' never creates rows, so it is empty when none match.
        ''' </summary>
        Public ReadOnly Property CONFID_Rows As IEnumerable(Of CONFIDView.CONFIDTable.CONFIDRow)
          Get
            Dim childTable As CONFIDView.CONFIDTable = DirectCast(GetSafeChildTableProperties("CONFID"), CONFIDView.CONFIDTable)
            Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of CONFIDView.CONFIDTable.CONFIDRow)()
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table under CONFTable that holds one row per CONF row in practice. That row's VALUEDB
    ''' and VALUE back LastModifiedBy and LastModifiedBy_DESC. It has thirteen columns: key, parent
    ''' reference, position, and ID and VALUE variants.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY holds the parent CONF row's PKEY. CONFRow looks up this table through an index on
      ''' this single column.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is the only Integer column here. It is declared with 0 where the string columns pass
      ''' Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Parameterless constructor used by Clone. It adds columns without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Passes the parent table to the base. This is the constructor CreateChildTables uses.
      ''' </summary>
      Public Sub New(parentTable As CONFTable)
        MyBase.New("USERDATAENIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parameterless constructor; InitClone fills in the rest.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATAENIDBERTable())
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Seeds the primary key from the row's RowIdentifier. CONFRow overwrites it with a GUID
      ''' string when it creates the child itself.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this as a reference table, unlike the main CONFTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ReferenceTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose accessors cast _container to USERDATAENIDBERTable, so it only works inside
      ''' that table.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Structurally identical to USERDATAENIDBERTable, with the same columns, constructors and key
    ''' seeding. Only the table name and row type differ. Its VALUEDB and VALUE back Author and
    ''' Author_DESC on CONFRow.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' As in the other child table, PKEY is the row's own key and REFPKEY points to the parent
      ''' CONF row.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Parameterless constructor used by Clone. It does not link to a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used by CONFTable.CreateChildTables. It registers the table under the name
      ''' "USERDATZUIDBER", which CONFTable's relation and row lookups expect.
      ''' </summary>
      Public Sub New(parentTable As CONFTable)
        MyBase.New("USERDATZUIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATZUIDBERTable())
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Seeds the primary key from RowIdentifier. CONFRow.USERDATZUIDBER_Row replaces it with a
      ''' GUID string when it creates the row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reference table, like the other child table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ReferenceTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose accessors cast _container to USERDATZUIDBERTable.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class CONFRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Each CONFRowView property reads and writes through the matching column of its CONFView.
      ''' The DirectCast of _container means a row view only works inside a CONFView. DisplayName
      ''' gives the label shown where the row is bound, without the table prefix for the CONF
      ''' columns.
      ''' </summary>
      <DisplayName("BEZEICHNUNG")>
      Public Property CONF_BEZEICHNUNG As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONF_BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONF_BEZEICHNUNGColumn, value)
        End Set
      End Property

      <DisplayName("CATEGORY")>
      Public Property CONF_CATEGORY As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONF_CATEGORYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONF_CATEGORYColumn, value)
        End Set
      End Property

      <DisplayName("CONFVALUE")>
      Public Property CONF_CONFVALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONF_CONFVALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONF_CONFVALUEColumn, value)
        End Set
      End Property

      <DisplayName("FIRM")>
      Public Property CONF_FIRM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONF_FIRMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONF_FIRMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The view's PKEY maps straight to CONFTable.PKEY. Writing through it changes the key that
      ''' child lookups use.
      ''' </summary>
      <DisplayName("PKEY")>
      Public Property CONF_PKEY As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONF_PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONF_PKEYColumn, value)
        End Set
      End Property

      <DisplayName("TEXT")>
      Public Property CONF_TEXT As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONF_TEXTColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONF_TEXTColumn, value)
        End Set
      End Property

      <DisplayName("WORKSTATION")>
      Public Property CONF_WORKSTATION As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONF_WORKSTATIONColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONF_WORKSTATIONColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE is labelled "CONFID_DESC" while VALUEDB below is labelled "CONFID". This mirrors
      ''' CONFRow, where VALUEDB is the stored value and VALUE backs the _DESC property.
      ''' </summary>
      <DisplayName("CONFID_DESC")>
      Public Property CONFID_VALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONFID_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONFID_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("CONFID_VALUE1")>
      Public Property CONFID_VALUE1 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONFID_VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONFID_VALUE1Column, value)
        End Set
      End Property

      <DisplayName("CONFID_VALUE2")>
      Public Property CONFID_VALUE2 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONFID_VALUE2Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONFID_VALUE2Column, value)
        End Set
      End Property

      <DisplayName("CONFID_VALUE3")>
      Public Property CONFID_VALUE3 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONFID_VALUE3Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONFID_VALUE3Column, value)
        End Set
      End Property

      <DisplayName("CONFID_VALUE4")>
      Public Property CONFID_VALUE4 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONFID_VALUE4Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONFID_VALUE4Column, value)
        End Set
      End Property

      <DisplayName("CONFID_VALUE5")>
      Public Property CONFID_VALUE5 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONFID_VALUE5Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONFID_VALUE5Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled plainly "CONFID" because VALUEDB carries the stored CONFID value. The description
      ''' lives in CONFID_VALUE.
      ''' </summary>
      <DisplayName("CONFID")>
      Public Property CONFID_VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONFID_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONFID_VALUEDBColumn, value)
        End Set
      End Property

      <DisplayName("CONFID_VALUEFIC")>
      Public Property CONFID_VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONFID_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONFID_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("CONFID_VALUEINFOCONDPARAM")>
      Public Property CONFID_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONFID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONFID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The last of the ten CONFID columns. Adding another needs a field, a CreateColumns mapping,
      ''' a view property and a row-view property like these.
      ''' </summary>
      <DisplayName("CONFID_VALUEQMODE")>
      Public Property CONFID_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, CONFView).CONFID_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, CONFView).CONFID_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class

  End Class
End Namespace
