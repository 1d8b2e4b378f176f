' Wraps a K421 master table, two child tables and their row types in a view whose rows can be read
' and edited through typed string properties. K421Table creates fourteen string columns and
' registers them with AddColumns. When built from a document, it also creates the USERDATAENIDBER
' and USERDATZUIDBER tables and relates its PKEY to each child's REFPKEY. K421View.CreateColumns
' maps every table column to a view column prefixed "K421_", and NewRow wraps each table row in a
' K421RowView. K421Row derives LastModifiedBy and Author from one child row per child table, found
' by REFPKEY or created on first access.
Namespace BaseTypes.P6.K421
Partial Public Class K421View
  Inherits Global.ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' View-side twin of the table's BEZEICHNUNG column, named K421_BEZEICHNUNG; it stays Nothing
  ''' until CreateColumns assigns it, so the matching property returns Nothing before then.
  ''' </summary>
  Protected _K421_BEZEICHNUNGColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

  ''' <summary>
  ''' This and the next three fields mirror BEZEICHNUNG01 to BEZEICHNUNG04 of K421Table one to one;
  ''' the digit in the field name is the digit of the source column.
  ''' </summary>
  Protected _K421_BEZEICHNUNG01Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

  Protected _K421_BEZEICHNUNG02Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

  Protected _K421_BEZEICHNUNG03Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

  Protected _K421_BEZEICHNUNG04Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

  ''' <summary>
  ''' Mirrors the table's key column, the same column K421Row matches against REFPKEY when it looks
  ''' up its child rows.
  ''' </summary>
  Protected _K421_PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

  ''' <summary>
  ''' These four fields pair with the RT_FIPASPRID fields below by their trailing digit: field 1
  ''' here mirrors RT_FIPASPRBEZEICHNUNG1Column, and so on up to 4.
  ''' </summary>
  Protected _K421_RT_FIPASPRBEZEICHNUNG1Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

  Protected _K421_RT_FIPASPRBEZEICHNUNG2Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

  Protected _K421_RT_FIPASPRBEZEICHNUNG3Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

  Protected _K421_RT_FIPASPRBEZEICHNUNG4Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

  ''' <summary>
  ''' Mirror RT_FIPASPRID1 to RT_FIPASPRID4; in K421Table each of these is registered directly
  ''' before the RT_FIPASPRBEZEICHNUNG column with the same digit.
  ''' </summary>
  Protected _K421_RT_FIPASPRID1Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

  Protected _K421_RT_FIPASPRID2Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

  Protected _K421_RT_FIPASPRID3Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

  Protected _K421_RT_FIPASPRID4Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

#Region "constructors"
  ''' <summary>
  ''' Builds its own K421Table through the document constructor, so a view made this way gets the
  ''' two child tables and both relations, then continues as a master view.
  ''' </summary>
  Public Sub New(ByVal document As K421Document)
    ' Chains to the K421Table overload below rather than to the base, so both master entry points
    ' share one path.
    MyClass.New(New K421Table(document))
  End Sub

  ' construktor is used when the view is used as master
  Public Sub New(ByVal mt As K421Table)
    ' CreateColumns reads _tables("K421") and casts it to K421Table, so this name and the table
    ' passed here have to stay in step.
    MyBase.New("K421", mt)
  End Sub

  ' construktor is used when the view is used as detailview
  Public Sub New(ByVal parentRow As K421RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
    ' Detail-view entry point for a parent given as a K421RowView; the same "K421" name is passed,
    ' so the lookup in CreateColumns uses the same key as in master mode.
    MyBase.New("K421", parentRow, relation)
  End Sub

  ' construktor is used when the view is used as detailview
  Public Sub New(ByVal parentRow As K421Table.K421Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
    ' Same as the previous overload, but takes the parent as a raw K421Row from the nested table
    ' instead of its view wrapper.
    MyBase.New("K421", parentRow, relation)
  End Sub
#End Region

#Region "create columns"
  ''' <summary>
  ''' Builds the view's fourteen columns, each named with a "K421_" prefix and bound to the
  ''' K421Table column of the same base name, and adds them to Columns in this order. The order
  ''' differs from K421Table.AddColumns: PKEY is added sixth here but first in the table, and all
  ''' four RT_FIPASPRBEZEICHNUNG columns come before all four RT_FIPASPRID columns instead of
  ''' alternating with them, so positional access differs between view and table.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    ' CType throws an InvalidCastException if the entry under "K421" is not a K421Table; if it
    ' yields Nothing, the first mt member access below throws a NullReferenceException.
    Dim mt = CType(_tables("K421"), K421Table)

    ' Both type arguments are String, so no type change is declared between the table column and
    ' its view column.
    _K421_BEZEICHNUNGColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_BEZEICHNUNG", mt.BEZEICHNUNGColumn)
    ' Each field is assigned before its Columns.Add, so the property getters below and the
    ' collection hold the same instance.
    Columns.Add(_K421_BEZEICHNUNGColumn)

    _K421_BEZEICHNUNG01Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_BEZEICHNUNG01", mt.BEZEICHNUNG01Column)
    Columns.Add(_K421_BEZEICHNUNG01Column)

    _K421_BEZEICHNUNG02Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_BEZEICHNUNG02", mt.BEZEICHNUNG02Column)
    Columns.Add(_K421_BEZEICHNUNG02Column)

    _K421_BEZEICHNUNG03Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_BEZEICHNUNG03", mt.BEZEICHNUNG03Column)
    Columns.Add(_K421_BEZEICHNUNG03Column)

    _K421_BEZEICHNUNG04Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_BEZEICHNUNG04", mt.BEZEICHNUNG04Column)
    Columns.Add(_K421_BEZEICHNUNG04Column)

    ' The key column is mapped like any other; nothing here marks the view column as key, and
    ' IsPKey is set only on the table-side column.
    _K421_PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_PKEY", mt.PKEYColumn)
    Columns.Add(_K421_PKEYColumn)

    _K421_RT_FIPASPRBEZEICHNUNG1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_RT_FIPASPRBEZEICHNUNG1", mt.RT_FIPASPRBEZEICHNUNG1Column)
    Columns.Add(_K421_RT_FIPASPRBEZEICHNUNG1Column)

    _K421_RT_FIPASPRBEZEICHNUNG2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_RT_FIPASPRBEZEICHNUNG2", mt.RT_FIPASPRBEZEICHNUNG2Column)
    Columns.Add(_K421_RT_FIPASPRBEZEICHNUNG2Column)

    _K421_RT_FIPASPRBEZEICHNUNG3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_RT_FIPASPRBEZEICHNUNG3", mt.RT_FIPASPRBEZEICHNUNG3Column)
    Columns.Add(_K421_RT_FIPASPRBEZEICHNUNG3Column)

    _K421_RT_FIPASPRBEZEICHNUNG4Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_RT_FIPASPRBEZEICHNUNG4", mt.RT_FIPASPRBEZEICHNUNG4Column)
    Columns.Add(_K421_RT_FIPASPRBEZEICHNUNG4Column)

    ' The RT_FIPASPRID columns are mapped after all four RT_FIPASPRBEZEICHNUNG columns, which puts
    ' K421_RT_FIPASPRID1 at view position 11 and K421_RT_FIPASPRID4 at 14, counting from 1.
    _K421_RT_FIPASPRID1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_RT_FIPASPRID1", mt.RT_FIPASPRID1Column)
    Columns.Add(_K421_RT_FIPASPRID1Column)

    _K421_RT_FIPASPRID2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_RT_FIPASPRID2", mt.RT_FIPASPRID2Column)
    Columns.Add(_K421_RT_FIPASPRID2Column)

    _K421_RT_FIPASPRID3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_RT_FIPASPRID3", mt.RT_FIPASPRID3Column)
    Columns.Add(_K421_RT_FIPASPRID3Column)

    _K421_RT_FIPASPRID4Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)("K421_RT_FIPASPRID4", mt.RT_FIPASPRID4Column)
    Columns.Add(_K421_RT_FIPASPRID4Column)

  End Sub

  ''' <summary>
  ''' Exposes the column CreateColumns stored; it is read-only, so callers cannot swap the instance
  ''' held in Columns.
  ''' </summary>
  Public ReadOnly Property K421_BEZEICHNUNGColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_BEZEICHNUNGColumn
    End Get
  End Property

  ''' <summary>
  ''' Same pattern for BEZEICHNUNG01; the getter returns Nothing if read before CreateColumns has
  ''' run.
  ''' </summary>
  Public ReadOnly Property K421_BEZEICHNUNG01Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_BEZEICHNUNG01Column
    End Get
  End Property

  ''' <summary>
  ''' Returns the K421_BEZEICHNUNG02 view column bound to BEZEICHNUNG02Column of the table.
  ''' </summary>
  Public ReadOnly Property K421_BEZEICHNUNG02Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_BEZEICHNUNG02Column
    End Get
  End Property

  ''' <summary>
  ''' Returns the K421_BEZEICHNUNG03 view column, the fourth one added to Columns.
  ''' </summary>
  Public ReadOnly Property K421_BEZEICHNUNG03Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_BEZEICHNUNG03Column
    End Get
  End Property

  ''' <summary>
  ''' Returns the K421_BEZEICHNUNG04 view column, the last of the BEZEICHNUNG group in view order.
  ''' </summary>
  Public ReadOnly Property K421_BEZEICHNUNG04Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_BEZEICHNUNG04Column
    End Get
  End Property

  ''' <summary>
  ''' Returns the view column bound to the table's key column; its name is K421_PKEY, not PKEY.
  ''' </summary>
  Public ReadOnly Property K421_PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_PKEYColumn
    End Get
  End Property

  ''' <summary>
  ''' The four RT_FIPASPRBEZEICHNUNG getters return the fields set in CreateColumns, which occupy
  ''' view positions 7 to 10.
  ''' </summary>
  Public ReadOnly Property K421_RT_FIPASPRBEZEICHNUNG1Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_RT_FIPASPRBEZEICHNUNG1Column
    End Get
  End Property

  Public ReadOnly Property K421_RT_FIPASPRBEZEICHNUNG2Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_RT_FIPASPRBEZEICHNUNG2Column
    End Get
  End Property

  Public ReadOnly Property K421_RT_FIPASPRBEZEICHNUNG3Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_RT_FIPASPRBEZEICHNUNG3Column
    End Get
  End Property

  ''' <summary>
  ''' Returns the K421_RT_FIPASPRBEZEICHNUNG4 view column; in the table its source column sits last,
  ''' at index 13.
  ''' </summary>
  Public ReadOnly Property K421_RT_FIPASPRBEZEICHNUNG4Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_RT_FIPASPRBEZEICHNUNG4Column
    End Get
  End Property

  ''' <summary>
  ''' The four RT_FIPASPRID getters return the columns at view positions 11 to 14, although in the
  ''' table each one precedes its RT_FIPASPRBEZEICHNUNG partner.
  ''' </summary>
  Public ReadOnly Property K421_RT_FIPASPRID1Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_RT_FIPASPRID1Column
    End Get
  End Property

  Public ReadOnly Property K421_RT_FIPASPRID2Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_RT_FIPASPRID2Column
    End Get
  End Property

  Public ReadOnly Property K421_RT_FIPASPRID3Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_RT_FIPASPRID3Column
    End Get
  End Property

  ''' <summary>
  ''' Returns the last column CreateColumns adds to the view.
  ''' </summary>
  Public ReadOnly Property K421_RT_FIPASPRID4Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
    Get
      Return _K421_RT_FIPASPRID4Column
    End Get
  End Property

#End Region

#Region "create view row"
  ''' <summary>
  ''' Wraps a row from the underlying table in a K421RowView tied to this view; the CType throws if
  ''' the inner row is not a K421Table.K421Row, for example a row of one of the child tables.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
    Return New K421RowView(Me, CType(innerRow, K421Table.K421Row))
  End Function

  ''' <summary>
  ''' Reports the same type NewRow creates; keep the two in step when changing the row view class.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(K421RowView)
    End Get
  End Property

#End Region

#Region "K421Table"
  ''' <summary>
  ''' Master table named "K421" with fourteen string columns; nested inside K421View, so other code
  ''' reaches it as K421View.K421Table.
  ''' </summary>
  Public Class K421Table
    Inherits Global.ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Key column, marked IsPKey in both constructors; K421Row uses its value to find child rows by
    ''' their REFPKEY.
    ''' </summary>
    Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    ''' <summary>
    ''' ReadOnly fields can only be assigned in a constructor of this class, so each constructor
    ''' creates the whole set itself, and AddColumns only registers them.
    ''' </summary>
    Public ReadOnly BEZEICHNUNGColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    ''' <summary>
    ''' BEZEICHNUNG01 to BEZEICHNUNG04 are the numbered siblings of BEZEICHNUNG, registered right
    ''' after it.
    ''' </summary>
    Public ReadOnly BEZEICHNUNG01Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly BEZEICHNUNG02Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly BEZEICHNUNG03Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly BEZEICHNUNG04Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    ''' <summary>
    ''' RT_FIPASPRID and RT_FIPASPRBEZEICHNUNG are declared in alternating pairs with matching
    ''' digits, the same order AddColumns registers them in.
    ''' </summary>
    Public ReadOnly RT_FIPASPRID1Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly RT_FIPASPRID2Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly RT_FIPASPRID3Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly RT_FIPASPRID4Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

#Region "constructors"
    ''' <summary>
    ''' Bare constructor used by Clone: it gives the table its name and columns but no document, no
    ''' child tables and no relations, since CreateChildTables and CreateRelation are not called
    ''' here.
    ''' </summary>
    Protected Sub New()
      MyBase.New("K421")

      ' create all columns
      PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("PKEY", Nothing)
      ' Flags PKEY as the key before the column is added to Columns.
      PKEYColumn.IsPKey = True

      ' The second argument is Nothing for every string column here; only the Int32 IDX columns of
      ' the child tables pass 0.
      BEZEICHNUNGColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("BEZEICHNUNG", Nothing)

      BEZEICHNUNG01Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("BEZEICHNUNG01", Nothing)

      BEZEICHNUNG02Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("BEZEICHNUNG02", Nothing)

      BEZEICHNUNG03Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("BEZEICHNUNG03", Nothing)

      BEZEICHNUNG04Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("BEZEICHNUNG04", Nothing)

      RT_FIPASPRID1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRID1", Nothing)

      RT_FIPASPRBEZEICHNUNG1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRBEZEICHNUNG1", Nothing)

      RT_FIPASPRID2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRID2", Nothing)

      RT_FIPASPRBEZEICHNUNG2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRBEZEICHNUNG2", Nothing)

      RT_FIPASPRID3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRID3", Nothing)

      RT_FIPASPRBEZEICHNUNG3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRBEZEICHNUNG3", Nothing)

      RT_FIPASPRID4Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRID4", Nothing)

      RT_FIPASPRBEZEICHNUNG4Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRBEZEICHNUNG4", Nothing)

      ' Runs only after every field is assigned; called earlier, it would add Nothing entries for
      ' the columns not yet created.
      AddColumns()
      ' Both constructors end with InitClass, after all columns are registered.
      InitClass()
    End Sub

    ''' <summary>
    ''' Constructor for use with a document: passes the document to the base, then adds the same
    ''' columns as the bare constructor plus the two child tables and their relations.
    ''' </summary>
    Public Sub New(ByVal document As K421Document)
      MyBase.New("K421", document)

      ' create all columns
      PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("PKEY", Nothing)
      PKEYColumn.IsPKey = True

      BEZEICHNUNGColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("BEZEICHNUNG", Nothing)

      BEZEICHNUNG01Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("BEZEICHNUNG01", Nothing)

      BEZEICHNUNG02Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("BEZEICHNUNG02", Nothing)

      BEZEICHNUNG03Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("BEZEICHNUNG03", Nothing)

      BEZEICHNUNG04Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("BEZEICHNUNG04", Nothing)

      RT_FIPASPRID1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRID1", Nothing)

      RT_FIPASPRBEZEICHNUNG1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRBEZEICHNUNG1", Nothing)

      RT_FIPASPRID2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRID2", Nothing)

      RT_FIPASPRBEZEICHNUNG2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRBEZEICHNUNG2", Nothing)

      RT_FIPASPRID3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRID3", Nothing)

      RT_FIPASPRBEZEICHNUNG3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRBEZEICHNUNG3", Nothing)

      RT_FIPASPRID4Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRID4", Nothing)

      RT_FIPASPRBEZEICHNUNG4Column = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("RT_FIPASPRBEZEICHNUNG4", Nothing)

      ' Columns must be registered before the relations are built, because CreateRelation below
      ' reads PKEY back through Columns.Column("PKEY").
      AddColumns()
      ' Child tables are created before the relations, since each relation names its REFPKEY
      ' column through Column with the child table's name.
      CreateChildTables()
      ' Relates this table's PKEY to USERDATAENIDBER.REFPKEY under the name K421_USERDATAENIDBER;
      ' USERDATAENIDBER_Row in K421Row uses the same key pairing when it searches the child table.
      CreateRelation("K421_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
      ' Same pairing for the second child table, named K421_USERDATZUIDBER, which
      ' USERDATZUIDBER_Row relies on.
      CreateRelation("K421_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
      InitClass()
    End Sub

    ''' <summary>
    ''' Clone goes through the bare constructor, so the new table has the fourteen columns but none
    ''' of the child tables or relations the document constructor adds; the new table is then handed
    ''' to InitClone.
    ''' </summary>
    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      Return MyBase.InitClone(New K421Table())
    End Function

    ''' <summary>
    ''' Registers columns in declaration order: PKEY at index 0, BEZEICHNUNG at 1, BEZEICHNUNG01 to
    ''' 04 at 2 to 5, then the pairs, with RT_FIPASPRID1 at 6 and RT_FIPASPRBEZEICHNUNG4 at 13,
    ''' counting from 0.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(BEZEICHNUNGColumn)
      Columns.Add(BEZEICHNUNG01Column)
      Columns.Add(BEZEICHNUNG02Column)
      Columns.Add(BEZEICHNUNG03Column)
      Columns.Add(BEZEICHNUNG04Column)
      Columns.Add(RT_FIPASPRID1Column)
      Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
      Columns.Add(RT_FIPASPRID2Column)
      Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
      Columns.Add(RT_FIPASPRID3Column)
      Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
      Columns.Add(RT_FIPASPRID4Column)
      Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)
    End Sub

    ''' <summary>
    ''' Overridable so a subclass can change which child tables exist. The two tables are passed Me
    ''' but not stored in fields; later code reaches them by name through Column and
    ''' GetSafeChildTableProperties.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      ' USERDATAENIDBER
      Dim userdataenidberChild As New USERDATAENIDBERTable(Me)
      ' USERDATZUIDBER
      Dim userdatzuidberChild As New USERDATZUIDBERTable(Me)
    End Sub

    ''' <summary>
    ''' Ignores both arguments and always returns a master view over this table, never a detail view
    ''' bound to parentRow.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
      Return New K421View(Me)
    End Function

    ''' <summary>
    ''' Every new K421 row gets the same shared initialPrimaryKeyValue as its key, unlike the child
    ''' tables, whose InitRow uses each row's RowIdentifier.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = Global.ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
      Return result
    End Function

    ''' <summary>
    ''' Creates the typed row and runs it through InitRow, so the key is set before any caller sees
    ''' the row.
    ''' </summary>
    Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
      Return InitRow(New K421Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(K421Row)
      End Get
    End Property

    ''' <summary>
    ''' Master here; both child tables report Cascading.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Master
      End Get
    End Property

#End Region

#Region "K421Table.K421Row"
    ''' <summary>
    ''' Typed row of K421Table; every property reads or writes through the container cast to
    ''' K421Table, so a K421Row must belong to that table type.
    ''' </summary>
    Public Class K421Row
      Inherits Global.ObroFen.Data.ModelRow

      Public Sub New(ByVal table As K421Table)
        MyBase.New(table)

      End Sub

      ''' <summary>
      ''' Also the value the two child-row accessors below match against REFPKEY, so changing it
      ''' points those accessors at different child rows.
      ''' </summary>
      Public Property PKEY As System.String
        Get
          ' _container is cast on every access; the cast throws if the row is held by a table of
          ' another type.
          Return [Get](CType(_container, K421Table).PKEYColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).PKEYColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Plain pass-through to BEZEICHNUNGColumn; no validation or trimming happens here.
      ''' </summary>
      Public Property BEZEICHNUNG As System.String
        Get
          Return [Get](CType(_container, K421Table).BEZEICHNUNGColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).BEZEICHNUNGColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' BEZEICHNUNG01 to BEZEICHNUNG04 follow the same pass-through pattern, each with its own
      ''' column.
      ''' </summary>
      Public Property BEZEICHNUNG01 As System.String
        Get
          Return [Get](CType(_container, K421Table).BEZEICHNUNG01Column)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).BEZEICHNUNG01Column, Value)
        End Set
      End Property

      Public Property BEZEICHNUNG02 As System.String
        Get
          Return [Get](CType(_container, K421Table).BEZEICHNUNG02Column)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).BEZEICHNUNG02Column, Value)
        End Set
      End Property

      Public Property BEZEICHNUNG03 As System.String
        Get
          Return [Get](CType(_container, K421Table).BEZEICHNUNG03Column)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).BEZEICHNUNG03Column, Value)
        End Set
      End Property

      Public Property BEZEICHNUNG04 As System.String
        Get
          Return [Get](CType(_container, K421Table).BEZEICHNUNG04Column)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).BEZEICHNUNG04Column, Value)
        End Set
      End Property

      ''' <summary>
      ''' RT_FIPASPRID1 is stored apart from RT_FIPASPRBEZEICHNUNG1; nothing in this class keeps the
      ''' pair consistent, and the same holds for digits 2 to 4.
      ''' </summary>
      Public Property RT_FIPASPRID1 As System.String
        Get
          Return [Get](CType(_container, K421Table).RT_FIPASPRID1Column)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).RT_FIPASPRID1Column, Value)
        End Set
      End Property

      Public Property RT_FIPASPRBEZEICHNUNG1 As System.String
        Get
          Return [Get](CType(_container, K421Table).RT_FIPASPRBEZEICHNUNG1Column)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).RT_FIPASPRBEZEICHNUNG1Column, Value)
        End Set
      End Property

      Public Property RT_FIPASPRID2 As System.String
        Get
          Return [Get](CType(_container, K421Table).RT_FIPASPRID2Column)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).RT_FIPASPRID2Column, Value)
        End Set
      End Property

      Public Property RT_FIPASPRBEZEICHNUNG2 As System.String
        Get
          Return [Get](CType(_container, K421Table).RT_FIPASPRBEZEICHNUNG2Column)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).RT_FIPASPRBEZEICHNUNG2Column, Value)
        End Set
      End Property

      Public Property RT_FIPASPRID3 As System.String
        Get
          Return [Get](CType(_container, K421Table).RT_FIPASPRID3Column)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).RT_FIPASPRID3Column, Value)
        End Set
      End Property

      Public Property RT_FIPASPRBEZEICHNUNG3 As System.String
        Get
          Return [Get](CType(_container, K421Table).RT_FIPASPRBEZEICHNUNG3Column)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).RT_FIPASPRBEZEICHNUNG3Column, Value)
        End Set
      End Property

      Public Property RT_FIPASPRID4 As System.String
        Get
          Return [Get](CType(_container, K421Table).RT_FIPASPRID4Column)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).RT_FIPASPRID4Column, Value)
        End Set
      End Property

      ''' <summary>
      ''' The last plain column property; the members after it are derived from child rows rather
      ''' than from K421 columns.
      ''' </summary>
      Public Property RT_FIPASPRBEZEICHNUNG4 As System.String
        Get
          Return [Get](CType(_container, K421Table).RT_FIPASPRBEZEICHNUNG4Column)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, K421Table).RT_FIPASPRBEZEICHNUNG4Column, Value)
        End Set
      End Property

      ''' <summary>
      ''' Access to chidrenrecord of the foreignkeyconstraint;K421_USERDATAENIDBER
      ''' </summary>
      Public ReadOnly Property USERDATAENIDBER_Row As Global.PO7DataClassLibrary.BaseTypes.P6.K421.K421View.USERDATAENIDBERTable.USERDATAENIDBERRow
        Get
          ' Finds the USERDATAENIDBER row whose REFPKEY equals this row's PKEY, creating and
          ' adding one when none exists, so callers always get a row.
          Dim result As Global.PO7DataClassLibrary.BaseTypes.P6.K421.K421View.USERDATAENIDBERTable.USERDATAENIDBERRow
          ' Looks the child table up by name; the cast throws if a table of another type is
          ' registered under that name.
          Dim currTable As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
          ' Fetches the index over REFPKEY and the rows whose REFPKEY equals PKEY; a new column
          ' array is built on every call.
          Dim rows As Global.ObroFen.Data.Collections.ModelRowCollection = currTable.IndexContainer.GetIndex(New Global.ObroFen.Data.ModelColumn() {currTable.REFPKEYColumn}).Rows(PKEY)

          ' When several rows match, only the first one is used; the others are never read or
          ' changed here.
          If (rows.Count <> 0) Then
            result = CType(rows(0), Global.PO7DataClassLibrary.BaseTypes.P6.K421.K421View.USERDATAENIDBERTable.USERDATAENIDBERRow)
          Else
            ' create a new detail record, not found in the table
            result = CType(currTable.NewRow(), Global.PO7DataClassLibrary.BaseTypes.P6.K421.K421View.USERDATAENIDBERTable.USERDATAENIDBERRow)
            ' Replaces the RowIdentifier key that InitRow put in with a new GUID in "N" format: 32
            ' hex digits without hyphens.
            result.PKEY = System.Guid.NewGuid.ToString("N") ' create new reference
            ' Links the new child to this row; this PKEY value is what the index lookup above
            ' searches on.
            result.REFPKEY = PKEY ' reference of the detail
            ' AddRow makes even a plain read a write: reading LastModifiedBy or
            ' LastModifiedBy_DESC on a row without a child adds one to the child table. Because
            ' the match uses PKEY alone, K421 rows that share a PKEY, such as new rows still
            ' holding initialPrimaryKeyValue, resolve to the same child row.
            currTable.AddRow(result)
          End If

          Return result
        End Get
      End Property

      ''' <summary>
      ''' Stored value of the pair, read from the child's VALUEDB; the getter goes through
      ''' USERDATAENIDBER_Row, so it may create the child row.
      ''' </summary>
      Public Property LastModifiedBy As System.String
        Get
          Return USERDATAENIDBER_Row.VALUEDB
        End Get
        Set(ByVal Value As System.String)
          ' The With block evaluates USERDATAENIDBER_Row once, so the child row is looked up, and
          ' created if needed, only one time per assignment.
          With USERDATAENIDBER_Row

            ' Writes only when Compare.String reports a difference: setting "x" over a VALUEDB of
            ' "x" changes nothing, while setting "y" writes "y" to both VALUEDB and VALUE.
            If Not Global.ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
              .VALUEDB = Value

              ' VALUE is overwritten with the same string, so right after a change
              ' LastModifiedBy_DESC equals LastModifiedBy.
              .VALUE = Value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE, which equals VALUEDB after a change through LastModifiedBy but can differ
      ''' if VALUE is written directly on the child row.
      ''' </summary>
      Public ReadOnly Property LastModifiedBy_DESC As System.String
        Get
          Return USERDATAENIDBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Access to chidrenrecord of the foreignkeyconstraint;K421_USERDATZUIDBER
      ''' </summary>
      Public ReadOnly Property USERDATZUIDBER_Row As Global.PO7DataClassLibrary.BaseTypes.P6.K421.K421View.USERDATZUIDBERTable.USERDATZUIDBERRow
        Get
          ' Same find-or-create lookup as USERDATAENIDBER_Row, against the USERDATZUIDBER table
          ' and its REFPKEY index.
          Dim result As Global.PO7DataClassLibrary.BaseTypes.P6.K421.K421View.USERDATZUIDBERTable.USERDATZUIDBERRow
          Dim currTable As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
          Dim rows As Global.ObroFen.Data.Collections.ModelRowCollection = currTable.IndexContainer.GetIndex(New Global.ObroFen.Data.ModelColumn() {currTable.REFPKEYColumn}).Rows(PKEY)

          ' The first match wins if more than one child row carries this PKEY.
          If (rows.Count <> 0) Then
            result = CType(rows(0), Global.PO7DataClassLibrary.BaseTypes.P6.K421.K421View.USERDATZUIDBERTable.USERDATZUIDBERRow)
          Else
            ' create a new detail record, not found in the table
            result = CType(currTable.NewRow(), Global.PO7DataClassLibrary.BaseTypes.P6.K421.K421View.USERDATZUIDBERTable.USERDATZUIDBERRow)
            ' The new child gets a GUID key in "N" format, replacing the RowIdentifier from
            ' InitRow.
            result.PKEY = System.Guid.NewGuid.ToString("N") ' create new reference
            result.REFPKEY = PKEY ' reference of the detail
            ' The added row stays in the child table, so one read of Author or Author_DESC can
            ' grow that table by one row.
            currTable.AddRow(result)
          End If

          Return result
        End Get
      End Property

      ''' <summary>
      ''' Mirror of LastModifiedBy over the USERDATZUIDBER child row: reads VALUEDB, and the setter
      ''' writes VALUEDB and VALUE together only when the value changes.
      ''' </summary>
      Public Property Author As System.String
        Get
          Return USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(ByVal Value As System.String)
          ' USERDATZUIDBER_Row is evaluated once for the whole block, so at most one child row is
          ' created per assignment.
          With USERDATZUIDBER_Row

            ' Same change test as LastModifiedBy: an equal value leaves both child columns
            ' untouched.
            If Not Global.ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
              .VALUEDB = Value

              .VALUE = Value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' VALUE of the USERDATZUIDBER child; it tracks Author after each change made through Author.
      ''' </summary>
      Public ReadOnly Property Author_DESC As System.String
        Get
          Return USERDATZUIDBER_Row.VALUE
        End Get
      End Property


    End Class

#End Region

  End Class

#End Region

#Region "USERDATAENIDBERTable"
  ''' <summary>
  ''' Child table named USERDATAENIDBER, linked to K421 by REFPKEY; each K421 row uses only the
  ''' first of its matching rows, through K421Row.USERDATAENIDBER_Row.
  ''' </summary>
  Public Class USERDATAENIDBERTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Key column, set by InitRow to the row's RowIdentifier and replaced with a GUID when K421Row
    ''' creates the row.
    ''' </summary>
    Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    ''' <summary>
    ''' Holds the PKEY of the owning K421 row; K421Row searches it through an index, and it is the
    ''' child side of relation K421_USERDATAENIDBER.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    ''' <summary>
    ''' The only Int32 column of the table, created with 0 as second argument where the string
    ''' columns pass Nothing.
    ''' </summary>
    Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.Int32)

    ''' <summary>
    ''' The ID and VALUE columns form parallel groups with the same suffixes; of these, K421Row
    ''' reads and writes only VALUE and VALUEDB.
    ''' </summary>
    Public ReadOnly IDColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly IDFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly IDQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly IDINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly IDDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

#Region "constructors"
    ''' <summary>
    ''' Bare constructor for Clone; the table gets its columns but no parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("USERDATAENIDBER")

      ' create all columns
      PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("PKEY", Nothing)
      PKEYColumn.IsPKey = True

      REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("REFPKEY", Nothing)

      IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.Int32)("IDX", 0)

      IDColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("ID", Nothing)

      IDFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDFIC", Nothing)

      IDQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDQMODE", Nothing)

      IDINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDINFOCONDPARAM", Nothing)

      IDDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDDB", Nothing)

      VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUE", Nothing)

      VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEFIC", Nothing)

      VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEQMODE", Nothing)

      VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEINFOCONDPARAM", Nothing)

      VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEDB", Nothing)

      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Called from K421Table.CreateChildTables with the parent table, so this child is built inside
    ''' the parent's document constructor.
    ''' </summary>
    Public Sub New(ByVal parentTable As K421Table)
      MyBase.New("USERDATAENIDBER", parentTable)

      ' create all columns
      PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("PKEY", Nothing)
      PKEYColumn.IsPKey = True

      REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("REFPKEY", Nothing)

      IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.Int32)("IDX", 0)

      IDColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("ID", Nothing)

      IDFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDFIC", Nothing)

      IDQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDQMODE", Nothing)

      IDINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDINFOCONDPARAM", Nothing)

      IDDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDDB", Nothing)

      VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUE", Nothing)

      VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEFIC", Nothing)

      VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEQMODE", Nothing)

      VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEINFOCONDPARAM", Nothing)

      VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEDB", Nothing)

      ' Registers the columns after all are assigned, as in K421Table.
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Clone goes through the bare constructor, so the copy gets no parent table.
    ''' </summary>
    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      Return MyBase.InitClone(New USERDATAENIDBERTable())
    End Function

    ''' <summary>
    ''' Order: PKEY at 0, REFPKEY at 1, IDX at 2, the five ID columns at 3 to 7 and the five VALUE
    ''' columns at 8 to 12, counting from 0.
    ''' </summary>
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
    ''' Seeds the key with the row's own RowIdentifier rather than a shared constant, unlike K421
    ''' rows, which all start with initialPrimaryKeyValue.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Typed row creation with InitRow applied; the accessor in K421Row relies on this returning a
    ''' USERDATAENIDBERRow for its cast.
    ''' </summary>
    Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
      Return InitRow(New USERDATAENIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(USERDATAENIDBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Cascading, in contrast to the Master kind of K421Table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Cascading
      End Get
    End Property

#End Region

#Region "USERDATAENIDBERRow"
    ''' <summary>
    ''' Typed row of USERDATAENIDBERTable; each property casts _container to that table on every
    ''' access.
    ''' </summary>
    Public Class USERDATAENIDBERRow
      Inherits Global.ObroFen.Data.ModelRow

      Public Sub New(ByVal table As USERDATAENIDBERTable)
        MyBase.New(table)

      End Sub

      Public Property PKEY As System.String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The value K421Row sets to its own PKEY when it creates this row, and the value its index
      ''' lookup searches on.
      ''' </summary>
      Public Property REFPKEY As System.String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Int32 property over the column created with 0; unlike the others it cannot hold Nothing.
      ''' </summary>
      Public Property IDX As System.Int32
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
        End Get
        Set(ByVal Value As System.Int32)
          [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, Value)
        End Set
      End Property

      Public Property ID As System.String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATAENIDBERTable).IDColumn, Value)
        End Set
      End Property

      Public Property IDFIC As System.String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, Value)
        End Set
      End Property

      Public Property IDQMODE As System.String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM As System.String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
        End Set
      End Property

      Public Property IDDB As System.String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' VB names are case-insensitive, so inside this setter the parameter Value hides the
      ''' property VALUE, and the column receives the assigned value.
      ''' </summary>
      Public Property VALUE As System.String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, Value)
        End Set
      End Property

      Public Property VALUEFIC As System.String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
        End Set
      End Property

      Public Property VALUEQMODE As System.String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As System.String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The value K421Row.LastModifiedBy reads and compares against before writing.
      ''' </summary>
      Public Property VALUEDB As System.String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
        End Set
      End Property

    End Class

#End Region

  End Class

#End Region

#Region "USERDATZUIDBERTable"
  ''' <summary>
  ''' Second child table, USERDATZUIDBER, built the same way as USERDATAENIDBERTable; K421Row.Author
  ''' and Author_DESC read it through USERDATZUIDBER_Row.
  ''' </summary>
  Public Class USERDATZUIDBERTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Key column, seeded from RowIdentifier by InitRow and replaced with a GUID by K421Row when it
    ''' creates the row.
    ''' </summary>
    Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    ''' <summary>
    ''' Holds the owning K421 PKEY; it is the child side of relation K421_USERDATZUIDBER.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.Int32)

    Public ReadOnly IDColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly IDFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly IDQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly IDINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly IDDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

    Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)

#Region "constructors"
    ''' <summary>
    ''' Bare constructor for Clone, without a parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("USERDATZUIDBER")

      ' create all columns
      PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("PKEY", Nothing)
      PKEYColumn.IsPKey = True

      REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("REFPKEY", Nothing)

      IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.Int32)("IDX", 0)

      IDColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("ID", Nothing)

      IDFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDFIC", Nothing)

      IDQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDQMODE", Nothing)

      IDINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDINFOCONDPARAM", Nothing)

      IDDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDDB", Nothing)

      VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUE", Nothing)

      VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEFIC", Nothing)

      VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEQMODE", Nothing)

      VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEINFOCONDPARAM", Nothing)

      VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEDB", Nothing)

      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Called from K421Table.CreateChildTables with the parent table passed along to the base.
    ''' </summary>
    Public Sub New(ByVal parentTable As K421Table)
      MyBase.New("USERDATZUIDBER", parentTable)

      ' create all columns
      PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("PKEY", Nothing)
      PKEYColumn.IsPKey = True

      REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("REFPKEY", Nothing)

      IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.Int32)("IDX", 0)

      IDColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("ID", Nothing)

      IDFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDFIC", Nothing)

      IDQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDQMODE", Nothing)

      IDINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDINFOCONDPARAM", Nothing)

      IDDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("IDDB", Nothing)

      VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUE", Nothing)

      VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEFIC", Nothing)

      VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEQMODE", Nothing)

      VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEINFOCONDPARAM", Nothing)

      VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)("VALUEDB", Nothing)

      ' Columns are registered only after every field is assigned.
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' The copy comes from the bare constructor and so has no parent table.
    ''' </summary>
    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      Return MyBase.InitClone(New USERDATZUIDBERTable())
    End Function

    ''' <summary>
    ''' Same column order as USERDATAENIDBERTable: PKEY at 0, REFPKEY at 1, IDX at 2, VALUEDB at 12.
    ''' </summary>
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
    ''' Seeds the key from the row's RowIdentifier; K421Row overwrites it with a GUID for rows it
    ''' creates.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Must return a USERDATZUIDBERRow, since K421Row casts the result of this call to that type.
    ''' </summary>
    Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
      Return InitRow(New USERDATZUIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(USERDATZUIDBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Cascading, in contrast to the Master kind of K421Table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Cascading
      End Get
    End Property

#End Region

#Region "USERDATZUIDBERRow"
    ''' <summary>
    ''' Typed row of USERDATZUIDBERTable; each property casts _container to that table on every
    ''' access.
    ''' </summary>
    Public Class USERDATZUIDBERRow
      Inherits Global.ObroFen.Data.ModelRow

      Public Sub New(ByVal table As USERDATZUIDBERTable)
        MyBase.New(table)

      End Sub

      Public Property PKEY As System.String
        Get
          Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The value K421Row matches against its own PKEY when it looks up the Author row.
      ''' </summary>
      Public Property REFPKEY As System.String
        Get
          Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Int32 property over the IDX column, created with 0.
      ''' </summary>
      Public Property IDX As System.Int32
        Get
          Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
        End Get
        Set(ByVal Value As System.Int32)
          [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, Value)
        End Set
      End Property

      Public Property ID As System.String
        Get
          Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATZUIDBERTable).IDColumn, Value)
        End Set
      End Property

      Public Property IDFIC As System.String
        Get
          Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, Value)
        End Set
      End Property

      Public Property IDQMODE As System.String
        Get
          Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM As System.String
        Get
          Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
        End Set
      End Property

      Public Property IDDB As System.String
        Get
          Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Inside the setter, the parameter Value hides the property VALUE, since VB names ignore
      ''' case; this is what Author_DESC returns.
      ''' </summary>
      Public Property VALUE As System.String
        Get
          Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, Value)
        End Set
      End Property

      Public Property VALUEFIC As System.String
        Get
          Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
        End Set
      End Property

      Public Property VALUEQMODE As System.String
        Get
          Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As System.String
        Get
          Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The value K421Row.Author reads, and the one its setter compares against before writing.
      ''' </summary>
      Public Property VALUEDB As System.String
        Get
          Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal Value As System.String)
          [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
        End Set
      End Property

    End Class

#End Region

  End Class

#End Region

#Region "K421RowView"
  Partial Public Class K421RowView
    Inherits Global.ObroFen.Data.ModelRowView

    ''' <summary>
    ''' DisplayName drops the view's "K421_" prefix, so component-model consumers show this property
    ''' K421_BEZEICHNUNG as "BEZEICHNUNG".
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("BEZEICHNUNG")>
    Public Property K421_BEZEICHNUNG As Global.System.String
      Get
        ' The view column is declared with two String type arguments; it is cast to the
        ' single-argument ModelColumn(Of String) form that is passed to [Get] and [Set].
        Return [Get](CType(CType(_container, K421View).K421_BEZEICHNUNGColumn, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        ' Writes go through the view column obtained from the container, which must be a K421View
        ' or the CType throws.
        [Set](CType(CType(_container, K421View).K421_BEZEICHNUNGColumn, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

    ''' <summary>
    ''' Same pattern for BEZEICHNUNG01, displayed without the prefix.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("BEZEICHNUNG01")>
    Public Property K421_BEZEICHNUNG01 As Global.System.String
      Get
        Return [Get](CType(CType(_container, K421View).K421_BEZEICHNUNG01Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        [Set](CType(CType(_container, K421View).K421_BEZEICHNUNG01Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("BEZEICHNUNG02")>
    Public Property K421_BEZEICHNUNG02 As Global.System.String
      Get
        Return [Get](CType(CType(_container, K421View).K421_BEZEICHNUNG02Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        [Set](CType(CType(_container, K421View).K421_BEZEICHNUNG02Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("BEZEICHNUNG03")>
    Public Property K421_BEZEICHNUNG03 As Global.System.String
      Get
        Return [Get](CType(CType(_container, K421View).K421_BEZEICHNUNG03Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        [Set](CType(CType(_container, K421View).K421_BEZEICHNUNG03Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("BEZEICHNUNG04")>
    Public Property K421_BEZEICHNUNG04 As Global.System.String
      Get
        Return [Get](CType(CType(_container, K421View).K421_BEZEICHNUNG04Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        [Set](CType(CType(_container, K421View).K421_BEZEICHNUNG04Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

    ''' <summary>
    ''' The key column is exposed read-write here; K421Row matches its child rows against the PKEY
    ''' column of the table this view column is bound to.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("PKEY")>
    Public Property K421_PKEY As Global.System.String
      Get
        Return [Get](CType(CType(_container, K421View).K421_PKEYColumn, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        [Set](CType(CType(_container, K421View).K421_PKEYColumn, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

    ''' <summary>
    ''' The RT_FIPASPRBEZEICHNUNG properties follow, each displayed under its table column name.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG1")>
    Public Property K421_RT_FIPASPRBEZEICHNUNG1 As Global.System.String
      Get
        Return [Get](CType(CType(_container, K421View).K421_RT_FIPASPRBEZEICHNUNG1Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        [Set](CType(CType(_container, K421View).K421_RT_FIPASPRBEZEICHNUNG1Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG2")>
    Public Property K421_RT_FIPASPRBEZEICHNUNG2 As Global.System.String
      Get
        Return [Get](CType(CType(_container, K421View).K421_RT_FIPASPRBEZEICHNUNG2Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        [Set](CType(CType(_container, K421View).K421_RT_FIPASPRBEZEICHNUNG2Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG3")>
    Public Property K421_RT_FIPASPRBEZEICHNUNG3 As Global.System.String
      Get
        Return [Get](CType(CType(_container, K421View).K421_RT_FIPASPRBEZEICHNUNG3Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        [Set](CType(CType(_container, K421View).K421_RT_FIPASPRBEZEICHNUNG3Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG4")>
    Public Property K421_RT_FIPASPRBEZEICHNUNG4 As Global.System.String
      Get
        Return [Get](CType(CType(_container, K421View).K421_RT_FIPASPRBEZEICHNUNG4Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        [Set](CType(CType(_container, K421View).K421_RT_FIPASPRBEZEICHNUNG4Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

    ''' <summary>
    ''' The RT_FIPASPRID properties follow, each displayed under its table column name.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("RT_FIPASPRID1")>
    Public Property K421_RT_FIPASPRID1 As Global.System.String
      Get
        Return [Get](CType(CType(_container, K421View).K421_RT_FIPASPRID1Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        [Set](CType(CType(_container, K421View).K421_RT_FIPASPRID1Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("RT_FIPASPRID2")>
    Public Property K421_RT_FIPASPRID2 As Global.System.String
      Get
        Return [Get](CType(CType(_container, K421View).K421_RT_FIPASPRID2Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        [Set](CType(CType(_container, K421View).K421_RT_FIPASPRID2Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("RT_FIPASPRID3")>
    Public Property K421_RT_FIPASPRID3 As Global.System.String
      Get
        Return [Get](CType(CType(_container, K421View).K421_RT_FIPASPRID3Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        [Set](CType(CType(_container, K421View).K421_RT_FIPASPRID3Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

    ''' <summary>
    ''' Last view property; its column is the final one CreateColumns adds, at view position 14.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("RT_FIPASPRID4")>
    Public Property K421_RT_FIPASPRID4 As Global.System.String
      Get
        Return [Get](CType(CType(_container, K421View).K421_RT_FIPASPRID4Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)))
      End Get
      Set(ByVal Value As Global.System.String)
        [Set](CType(CType(_container, K421View).K421_RT_FIPASPRID4Column, Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String)), Value)
      End Set
    End Property

  End Class

#End Region

End Class

End Namespace
