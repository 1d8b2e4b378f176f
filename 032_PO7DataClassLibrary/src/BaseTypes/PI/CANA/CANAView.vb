Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.CANA
  Partial Public Class CANAView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Fields "

    ''' <summary>
    ''' There is one field per view column. They are assigned in CreateColumns and are Nothing until
    ''' it has run.
    ''' </summary>
    Protected _CANA_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps the PKEY column of the CANA table. That column is the key that all eight relations in
    ''' the CANATable document constructor link to their child tables' REFPKEY.
    ''' CANARowView.CANA_PKEY reads and writes it through the CANA_PKEYColumn property, which
    ''' returns this field.
    ''' </summary>
    Protected _CANA_PKEYColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Both type arguments are DateTime, the same type as the RESFROM column it wraps.
    ''' CANARowView.CANA_RESFROM therefore gets and sets a DateTime with no conversion written in
    ''' this class.
    ''' </summary>
    Protected _CANA_RESFROMColumn As ModelColumn(Of DateTime, DateTime)
    ''' <summary>
    ''' Same shape as the RESFROM field, for the RESTO column of the CANA table. It is exposed as
    ''' CANARowView.CANA_RESTO.
    ''' </summary>
    Protected _CANA_RESTOColumn As ModelColumn(Of DateTime, DateTime)
    ''' <summary>
    ''' The five EAMSID fields wrap columns of the EAMSID child table, not of CANA. CreateColumns
    ''' reaches that table through the "EAMSID" entry of _tables, so these fields stay Nothing if
    ''' CreateColumns never runs.
    ''' </summary>
    Protected _EAMSID_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps EAMSID's VALUEDB column. CANARowView exposes it under the display name EAMSID, because
    ''' CANARow.EAMSID reads this same column.
    ''' </summary>
    Protected _EAMSID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _EAMSID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _EAMSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _EAMSID_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The five STPJID fields follow the EAMSID fields one for one. They are built from the
    ''' "STPJID" entry of _tables, and their view names carry the STPJID_ prefix.
    ''' </summary>
    Protected _STPJID_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps STPJID's VALUEDB column. CANARowView shows it under the display name STPJID, matching
    ''' CANARow.STPJID.
    ''' </summary>
    Protected _STPJID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _STPJID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _STPJID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _STPJID_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region

#Region " Constructors "

    ''' <summary>
    ''' This builds a new CANATable for the document, with its child tables and relations, and views
    ''' it.
    ''' </summary>
    Public Sub New(document As CANADocument)
      ' Only the document constructor of CANATable creates the EAMSID and STPJID child tables that
      ' CreateColumns casts out of _tables. A view made this way therefore has all three tables
      ' CreateColumns needs, and each call builds its own CANATable.
      Me.New(New CANATable(document))
    End Sub
    '
    Public Sub New(mt As CANATable)
      ' The view name "CANA" is the same string the CANATable constructors pass as the table name
      ' and the same key CreateColumns reads from _tables. Changing one of them without the others
      ' breaks that lookup.
      MyBase.New("CANA", mt)
    End Sub
    '
    Public Sub New(parentRow As CANARowView, relation As ModelRelation)
      ' Child-view form: the view is bound to one parent row view and the relation that leads to
      ' CANA rows, under the same "CANA" name as the table form.
      MyBase.New("CANA", parentRow, relation)
    End Sub
    '
    Public Sub New(parentRow As CANATable.CANARow, relation As ModelRelation)
      ' Same as the previous constructor, except that the parent is a plain CANATable.CANARow
      ' rather than a CANARowView.
      MyBase.New("CANA", parentRow, relation)
    End Sub

#End Region

#Region " Create Columns "

    ''' <summary>
    ''' Each view column is created, stored in its field and then added to Columns, in this fixed
    ''' order: the four CANA columns, then five EAMSID columns, then five STPJID columns. That gives
    ''' fourteen columns in all, and Columns keeps that order.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' This needs the CANA, EAMSID and STPJID tables in _tables. The CANATable document
      ' constructor creates EAMSID and STPJID as child tables; the parameterless one does not.
      Dim tCANATable As CANATable = DirectCast(_tables.Value("CANA"), CANATable)
      ' DirectCast throws InvalidCastException if the entry stored under "EAMSID" is some other
      ' table type. The cast does not check whether the entry exists.
      Dim tEAMSIDTable As EAMSIDTable = DirectCast(_tables.Value("EAMSID"), EAMSIDTable)
      ' Same cast for STPJID. Both child casts come before any column is added, so a wrong table
      ' type stops CreateColumns before Columns is touched.
      Dim tSTPJIDTable As STPJIDTable = DirectCast(_tables.Value("STPJID"), STPJIDTable)
      ' View column names are the table name, an underscore and the column name. For example,
      ' "EAMSID_VALUEDB" maps to VALUEDB of the EAMSID table. PATTERN and the CANAST and user
      ' tables get no view column.
      _CANA_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("CANA_BEZEICHNUNG", tCANATable.BEZEICHNUNGColumn)
      ' Adding each column right after creating it keeps the field and the Columns entry the same
      ' object. Assigning a new column to the field later would leave Columns holding the old one.
      Me.Columns.Add(_CANA_BEZEICHNUNGColumn)
      ' Only the table's PKEY column is built with IsPKey = True. The view column here just wraps
      ' it under the name CANA_PKEY.
      _CANA_PKEYColumn = New ModelColumn(Of String, String)("CANA_PKEY", tCANATable.PKEYColumn)
      Me.Columns.Add(_CANA_PKEYColumn)
      ' The RESFROM and RESTO view columns keep DateTime on both sides, matching the DateTime
      ' columns of CANATable.
      _CANA_RESFROMColumn = New ModelColumn(Of DateTime, DateTime)("CANA_RESFROM", tCANATable.RESFROMColumn)
      Me.Columns.Add(_CANA_RESFROMColumn)
      _CANA_RESTOColumn = New ModelColumn(Of DateTime, DateTime)("CANA_RESTO", tCANATable.RESTOColumn)
      Me.Columns.Add(_CANA_RESTOColumn)
      ' From EAMSID and STPJID only the five value columns are shown here; PKEY, REFPKEY and IDX
      ' of those tables are left out.
      _EAMSID_VALUEColumn = New ModelColumn(Of String, String)("EAMSID_VALUE", tEAMSIDTable.VALUEColumn)
      ' This is the first column from a child table. Everything added from here on comes from
      ' EAMSID or STPJID rather than from CANA.
      Me.Columns.Add(_EAMSID_VALUEColumn)
      ' In the view, VALUEDB comes second among the EAMSID columns. In EAMSIDTable's own column
      ' order it comes last.
      _EAMSID_VALUEDBColumn = New ModelColumn(Of String, String)("EAMSID_VALUEDB", tEAMSIDTable.VALUEDBColumn)
      Me.Columns.Add(_EAMSID_VALUEDBColumn)
      _EAMSID_VALUEFICColumn = New ModelColumn(Of String, String)("EAMSID_VALUEFIC", tEAMSIDTable.VALUEFICColumn)
      Me.Columns.Add(_EAMSID_VALUEFICColumn)
      _EAMSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EAMSID_VALUEINFOCONDPARAM", tEAMSIDTable.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_EAMSID_VALUEINFOCONDPARAMColumn)
      _EAMSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("EAMSID_VALUEQMODE", tEAMSIDTable.VALUEQMODEColumn)
      Me.Columns.Add(_EAMSID_VALUEQMODEColumn)
      ' The STPJID block repeats the EAMSID block in the same order: VALUE, VALUEDB, VALUEFIC,
      ' VALUEINFOCONDPARAM, VALUEQMODE.
      _STPJID_VALUEColumn = New ModelColumn(Of String, String)("STPJID_VALUE", tSTPJIDTable.VALUEColumn)
      Me.Columns.Add(_STPJID_VALUEColumn)
      _STPJID_VALUEDBColumn = New ModelColumn(Of String, String)("STPJID_VALUEDB", tSTPJIDTable.VALUEDBColumn)
      Me.Columns.Add(_STPJID_VALUEDBColumn)
      _STPJID_VALUEFICColumn = New ModelColumn(Of String, String)("STPJID_VALUEFIC", tSTPJIDTable.VALUEFICColumn)
      Me.Columns.Add(_STPJID_VALUEFICColumn)
      _STPJID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STPJID_VALUEINFOCONDPARAM", tSTPJIDTable.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_STPJID_VALUEINFOCONDPARAMColumn)
      _STPJID_VALUEQMODEColumn = New ModelColumn(Of String, String)("STPJID_VALUEQMODE", tSTPJIDTable.VALUEQMODEColumn)
      Me.Columns.Add(_STPJID_VALUEQMODEColumn)
    End Sub

#End Region

#Region " Column Properties "

    ''' <summary>
    ''' The read-only property hands out the column object that CreateColumns stored in the field.
    ''' CANARowView casts its container to CANAView and reads these properties to reach each column.
    ''' </summary>
    Public ReadOnly Property CANA_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      Get
        Return _CANA_BEZEICHNUNGColumn
      End Get
    End Property
    '
    Public ReadOnly Property CANA_PKEYColumn As ModelColumn(Of String, String)
      Get
        Return _CANA_PKEYColumn
      End Get
    End Property
    '
    Public ReadOnly Property CANA_RESFROMColumn As ModelColumn(Of DateTime, DateTime)
      Get
        Return _CANA_RESFROMColumn
      End Get
    End Property
    '
    Public ReadOnly Property CANA_RESTOColumn As ModelColumn(Of DateTime, DateTime)
      Get
        Return _CANA_RESTOColumn
      End Get
    End Property
    '
    Public ReadOnly Property EAMSID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _EAMSID_VALUEColumn
      End Get
    End Property
    '
    Public ReadOnly Property EAMSID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _EAMSID_VALUEDBColumn
      End Get
    End Property
    '
    Public ReadOnly Property EAMSID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _EAMSID_VALUEFICColumn
      End Get
    End Property
    '
    Public ReadOnly Property EAMSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _EAMSID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    '
    Public ReadOnly Property EAMSID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _EAMSID_VALUEQMODEColumn
      End Get
    End Property
    '
    Public ReadOnly Property STPJID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _STPJID_VALUEColumn
      End Get
    End Property
    '
    Public ReadOnly Property STPJID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _STPJID_VALUEDBColumn
      End Get
    End Property
    '
    Public ReadOnly Property STPJID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _STPJID_VALUEFICColumn
      End Get
    End Property
    '
    Public ReadOnly Property STPJID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _STPJID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    '
    Public ReadOnly Property STPJID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _STPJID_VALUEQMODEColumn
      End Get
    End Property

#End Region

#Region " NewRow "

    ''' <summary>
    ''' Wraps a table row in a CANARowView built with this view. The CANARowView properties cast
    ''' their container to CANAView to reach the column properties, so the wrapper only works with a
    ''' CANAView.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      ' innerRow must be a CANARow; any other row type makes DirectCast throw
      ' InvalidCastException.
      Return New CANARowView(Me, DirectCast(innerRow, CANATable.CANARow))
    End Function

#End Region

#Region " RowType "

    ''' <summary>
    ''' Reports CANARowView, the type NewRow returns, so the declared row type and the created row
    ''' type agree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(CANARowView)
      End Get
    End Property

#End Region

#Region " Tables "

    ''' <summary>
    ''' Main table of the record. Its PKEY is the value that every child table refers to through
    ''' REFPKEY.
    ''' </summary>
    Public Class CANATable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column built with IsPKey = True. Its column default is Nothing, but
      ''' NewRow passes each new row through InitRow, which stores the initial key value in it.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' BEZEICHNUNG is a plain string column. It appears in the view as CANA_BEZEICHNUNG, with the
      ''' display name BEZEICHNUNG.
      ''' </summary>
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
      Public ReadOnly RESFROMColumn As ModelColumn(Of DateTime)
      Public ReadOnly RESTOColumn As ModelColumn(Of DateTime)
      ''' <summary>
      ''' PATTERN is an Integer column whose default is 0. In this class it is read and written only
      ''' through CANARow.PATTERN.
      ''' </summary>
      Public ReadOnly PATTERNColumn As ModelColumn(Of Integer)

      ''' <summary>
      ''' Clone uses this constructor. It builds the five columns but no child tables and no
      ''' relations, unlike the document constructor.
      ''' </summary>
      Protected Sub New()
        ' The same table name "CANA" as the document constructor, but with no document passed to
        ' the base.
        MyBase.New("CANA")
        ' Each constructor creates its own five column objects, so a clone made through this
        ' constructor gets new column instances rather than those of the table it was cloned from.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        ' An unset reservation date reads as DateTime.MinValue, not Nothing, because DateTime is a
        ' value type.
        RESFROMColumn = New ModelColumn(Of DateTime)("RESFROM", DateTime.MinValue)
        RESTOColumn = New ModelColumn(Of DateTime)("RESTO", DateTime.MinValue)
        PATTERNColumn = New ModelColumn(Of Integer)("PATTERN", 0)
        ' AddColumns reads all five fields, so it must come after they are assigned. Calling it
        ' earlier would pass Nothing to Columns.Add.
        AddColumns()
        ' InitClass runs as the last step in both constructors, once the columns are in place.
        InitClass()
      End Sub
      '
      Public Sub New(document As CANADocument)
        ' This table is the one the CANAView document constructor creates. The document goes to
        ' the base constructor together with the name "CANA".
        MyBase.New("CANA", document)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        RESFROMColumn = New ModelColumn(Of DateTime)("RESFROM", DateTime.MinValue)
        RESTOColumn = New ModelColumn(Of DateTime)("RESTO", DateTime.MinValue)
        PATTERNColumn = New ModelColumn(Of Integer)("PATTERN", 0)
        ' The columns must be in Columns before the relations are made, because every
        ' CreateRelation call finds the parent column by name through Columns.Column("PKEY").
        AddColumns()
        ' CreateChildTables is Overridable. An override must still create tables named CANAST04,
        ' CANAST01, CANAST02, CANAST03, USERDATZUIDBER, USERDATAENIDBER, STPJID and EAMSID, each
        ' with a REFPKEY column, because the relations below and the CANARow getters look them up
        ' by those names. As with any overridable call from a .NET constructor, an override runs
        ' before the derived class's constructor body.
        CreateChildTables()
        ' The child tables must exist before these calls. Each relation links this table's PKEY to
        ' the REFPKEY column of a child table, which is looked up by its table name.
        MyBase.CreateRelation("CANA_CANAST04", MyBase.Columns.Column("PKEY"), MyBase.Column("CANAST04", "REFPKEY"), True)
        ' Relation names are "CANA_" followed by the child table name. For example, the STPJID
        ' child gets "CANA_STPJID".
        MyBase.CreateRelation("CANA_CANAST01", MyBase.Columns.Column("PKEY"), MyBase.Column("CANAST01", "REFPKEY"), True)
        MyBase.CreateRelation("CANA_CANAST02", MyBase.Columns.Column("PKEY"), MyBase.Column("CANAST02", "REFPKEY"), True)
        MyBase.CreateRelation("CANA_CANAST03", MyBase.Columns.Column("PKEY"), MyBase.Column("CANAST03", "REFPKEY"), True)
        MyBase.CreateRelation("CANA_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
        MyBase.CreateRelation("CANA_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
        ' The relations are created in the same order in which CreateChildTables builds the
        ' tables: the four CANAST tables, then the two user tables, then STPJID and EAMSID.
        MyBase.CreateRelation("CANA_STPJID", MyBase.Columns.Column("PKEY"), MyBase.Column("STPJID", "REFPKEY"), True)
        MyBase.CreateRelation("CANA_EAMSID", MyBase.Columns.Column("PKEY"), MyBase.Column("EAMSID", "REFPKEY"), True)
        ' InitClass comes after all eight relations, so it runs on the table with its children
        ' already linked.
        InitClass()
      End Sub
      '
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone comes from the parameterless constructor, so it has no child tables or
        ' relations of its own.
        Return InitClone(New CANATable())
      End Function
      '
      Protected Sub AddColumns()
        ' The order of these calls sets the table's column order: PKEY, BEZEICHNUNG, RESFROM,
        ' RESTO, PATTERN.
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(BEZEICHNUNGColumn)
        MyBase.Columns.Add(RESFROMColumn)
        MyBase.Columns.Add(RESTOColumn)
        MyBase.Columns.Add(PATTERNColumn)
      End Sub
      '
      Protected Overridable Sub CreateChildTables()
        ' The locals are never read again. Each child table is built with this table as parent,
        ' and the relations below and the CANARow getters reach it by table name only.
        Dim tCANAST04Table As New CANAST04View.CANAST04Table(Me)
        Dim tCANAST01Table As New CANAST01View.CANAST01Table(Me)
        Dim tCANAST02Table As New CANAST02View.CANAST02Table(Me)
        Dim tCANAST03Table As New CANAST03View.CANAST03Table(Me)
        ' The two user tables and STPJID and EAMSID are classes nested in CANAView. The four
        ' CANAST tables come from their own view classes.
        Dim tUSERDATZUIDBERTable As New USERDATZUIDBERTable(Me)
        Dim tUSERDATAENIDBERTable As New USERDATAENIDBERTable(Me)
        Dim tSTPJIDTable As New STPJIDTable(Me)
        Dim tEAMSIDTable As New EAMSIDTable(Me)
      End Sub
      '
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' Returns a view over this same table through CANAView's table constructor. The view is
        ' named "CANA" like this table.
        Return New CANAView(Me)
      End Function
      '
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Every new CANA row starts with the same initial key value. Child rows created through
        ' the getters before a real key is set carry that value in REFPKEY.
        result.Item(MyBase.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function
      '
      Public Overrides Function NewRow() As ModelRowBase
        ' Every CANARow created here passes through InitRow before it is returned, so its PKEY
        ' holds the initial key value rather than the column default Nothing.
        Return InitRow(New CANARow(Me))
      End Function
      '
      Public Overrides ReadOnly Property RowType As Type
        Get
          ' Matches the row type NewRow creates.
          Return GetType(CANARow)
        End Get
      End Property
      '
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' Main, in contrast to the SingleValue kind that EAMSIDTable, STPJIDTable and both user
          ' tables report.
          Return enumTableKind.Main
        End Get
      End Property

      ''' <summary>
      ''' The child getters below find rows through an index on REFPKEY and match it against this
      ''' row's current PKEY value.
      ''' </summary>
      Public Class CANARow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The row is bound to a CANATable. Every property casts _container back to CANATable to
        ''' reach its column fields, so a CANARow only works inside a CANATable.
        ''' </summary>
        Public Sub New(table As CANATable)
          MyBase.New(table)
        End Sub
        '
        Public Property PKEY As String
          Get
            ' Every child getter below reads PKEY to select child rows by REFPKEY, so each of
            ' those lookups reads this property once.
            Return Me.[Get](Of String)(DirectCast(_container, CANATable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, CANATable).PKEYColumn, value)
          End Set
        End Property
        '
        Public Property BEZEICHNUNG As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, CANATable).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, CANATable).BEZEICHNUNGColumn, value)
          End Set
        End Property
        '
        Public Property RESFROM As DateTime
          Get
            Return Me.[Get](Of DateTime)(DirectCast(_container, CANATable).RESFROMColumn)
          End Get
          Set(value As DateTime)
            Me.[Set](Of DateTime)(DirectCast(_container, CANATable).RESFROMColumn, value)
          End Set
        End Property
        '
        Public Property RESTO As DateTime
          Get
            Return Me.[Get](Of DateTime)(DirectCast(_container, CANATable).RESTOColumn)
          End Get
          Set(value As DateTime)
            Me.[Set](Of DateTime)(DirectCast(_container, CANATable).RESTOColumn, value)
          End Set
        End Property
        '
        Public Property PATTERN As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, CANATable).PATTERNColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, CANATable).PATTERNColumn, value)
          End Set
        End Property
        '
        Default Public ReadOnly Property CANAST04_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As CANAST04View.CANAST04Table.CANAST04Row
          Get
            ' This is the Default property, so `row(i)` and `row(i, True)` on a CANARow reach
            ' CANAST04 rows. Rows added to fill the gap get a new 32-digit hex PKEY from Guid
            ' format "N", and their REFPKEY is set to this row's PKEY.
            Dim row As CANAST04View.CANAST04Table.CANAST04Row
            ' The child table is fetched by the name "CANAST04" and cast to CANAST04Table. The
            ' name must match the table that CreateChildTables created.
            Dim table As CANAST04View.CANAST04Table = DirectCast(MyBase.GetSafeChildTableProperties("CANAST04"), CANAST04View.CANAST04Table)
            ' The index covers REFPKEY alone, and Rows returns the rows whose REFPKEY equals this
            ' row's current PKEY. A CANA row that was never given a real key uses the initial key
            ' value from InitRow here.
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' rowIndex is a zero-based position in the index result for this PKEY, not an IDX
            ' value. The two agree only while IDX has no gaps.
            If rows.Count > rowIndex Then
              ' With three matching rows, rowIndex 0, 1 or 2 returns an existing row at this point
              ' and nothing is added, whatever ensureRow is.
              row = DirectCast(rows(rowIndex), CANAST04View.CANAST04Table.CANAST04Row)
            ElseIf ensureRow Then
              ' The loop ends only because `rows` is a live result of the index: each AddRow must
              ' also make the new row appear in it, or the loop never stops. With two existing
              ' rows and rowIndex 4, it adds rows with IDX 2, 3 and 4 and returns the last one.
              Do
                ' The new row is created by the CANAST04 table and cast to its row type. It is not
                ' yet part of the table until AddRow runs.
                row = DirectCast(table.NewRow(), CANAST04View.CANAST04Table.CANAST04Row)
                row.PKEY = Guid.NewGuid().ToString("N")
                ' REFPKEY is set before AddRow, so the row is already keyed to this parent when it
                ' enters the table and the REFPKEY index.
                row.REFPKEY = PKEY
                ' IDX takes the count before the add. New rows continue the numbering 0, 1, 2 only
                ' if the rows already under this parent were numbered the same way with no gaps.
                row.IDX = rows.Count
                table.AddRow(row)
              Loop While rows.Count <= rowIndex
            Else
              ' Without ensureRow, a missing position reads as Nothing and no rows are added.
              row = Nothing
            End If
            ' The result is the existing row at rowIndex, the last row the loop added, or Nothing.
            Return row
          End Get
        End Property
        '
        Public ReadOnly Property CANAST04_Rows As IEnumerable(Of CANAST04View.CANAST04Table.CANAST04Row)
          Get
            ' This returns the same rows the indexer works on, but never adds any; it is empty
            ' when none match.
            Dim table As CANAST04View.CANAST04Table = DirectCast(MyBase.GetSafeChildTableProperties("CANAST04"), CANAST04View.CANAST04Table)
            ' Built from the same index query as the indexer, typed as CANAST04Row rows. Each read
            ' queries the index again for the current PKEY.
            Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of CANAST04View.CANAST04Table.CANAST04Row)()
          End Get
        End Property
        '
        Public ReadOnly Property CANAST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As CANAST01View.CANAST01Table.CANAST01Row
          Get
            ' Same lookup and fill-in rules as CANAST04_Row, over the CANAST01 table: zero-based
            ' position, IDX continues from the count, Nothing without ensureRow.
            Dim row As CANAST01View.CANAST01Table.CANAST01Row
            Dim table As CANAST01View.CANAST01Table = DirectCast(MyBase.GetSafeChildTableProperties("CANAST01"), CANAST01View.CANAST01Table)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' Example: with no CANAST01 rows for this PKEY and rowIndex 0, Count is 0. Without
            ' ensureRow the result is Nothing. With ensureRow, one row with IDX 0 is added and
            ' returned.
            If rows.Count > rowIndex Then
              row = DirectCast(rows(rowIndex), CANAST01View.CANAST01Table.CANAST01Row)
            ElseIf ensureRow Then
              Do
                row = DirectCast(table.NewRow(), CANAST01View.CANAST01Table.CANAST01Row)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = PKEY
                ' IDX is the count taken before AddRow. With one existing row and rowIndex 2, the
                ' loop adds rows with IDX 1 and then 2.
                row.IDX = rows.Count
                table.AddRow(row)
              Loop While rows.Count <= rowIndex
            Else
              row = Nothing
            End If
            ' The caller gets the row itself, so writes through it go straight to the CANAST01
            ' table.
            Return row
          End Get
        End Property
        '
        Public ReadOnly Property CANAST01_Rows As IEnumerable(Of CANAST01View.CANAST01Table.CANAST01Row)
          Get
            ' Read-only enumeration of the CANAST01 rows for this PKEY; no rows are added.
            Dim table As CANAST01View.CANAST01Table = DirectCast(MyBase.GetSafeChildTableProperties("CANAST01"), CANAST01View.CANAST01Table)
            ' Enumerating never adds rows, even where the indexer with ensureRow would. A CANA row
            ' with no CANAST01 children yields an empty sequence.
            Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of CANAST01View.CANAST01Table.CANAST01Row)()
          End Get
        End Property
        '
        Public ReadOnly Property CANAST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As CANAST02View.CANAST02Table.CANAST02Row
          Get
            ' Same lookup and fill-in rules as CANAST04_Row, over the CANAST02 table.
            Dim row As CANAST02View.CANAST02Table.CANAST02Row
            Dim table As CANAST02View.CANAST02Table = DirectCast(MyBase.GetSafeChildTableProperties("CANAST02"), CANAST02View.CANAST02Table)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' A rowIndex equal to Count is the first missing position. For example, with Count 2
            ' and rowIndex 2, exactly one row is added when ensureRow is True.
            If rows.Count > rowIndex Then
              row = DirectCast(rows(rowIndex), CANAST02View.CANAST02Table.CANAST02Row)
            ElseIf ensureRow Then
              Do
                row = DirectCast(table.NewRow(), CANAST02View.CANAST02Table.CANAST02Row)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = PKEY
                ' IDX takes the count before the add, as in the other numbered getters.
                row.IDX = rows.Count
                table.AddRow(row)
              Loop While rows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property
        '
        Public ReadOnly Property CANAST02_Rows As IEnumerable(Of CANAST02View.CANAST02Table.CANAST02Row)
          Get
            ' Same query as CANAST02_Row, without the option to add rows.
            Dim table As CANAST02View.CANAST02Table = DirectCast(MyBase.GetSafeChildTableProperties("CANAST02"), CANAST02View.CANAST02Table)
            Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of CANAST02View.CANAST02Table.CANAST02Row)()
          End Get
        End Property
        '
        Public ReadOnly Property CANAST03_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As CANAST03View.CANAST03Table.CANAST03Row
          Get
            ' Same lookup and fill-in rules as CANAST04_Row, over the CANAST03 table.
            Dim row As CANAST03View.CANAST03Table.CANAST03Row
            Dim table As CANAST03View.CANAST03Table = DirectCast(MyBase.GetSafeChildTableProperties("CANAST03"), CANAST03View.CANAST03Table)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' Example: with Count 5 and rowIndex 1, this returns the second row of the index
            ' result, whatever IDX value that row holds.
            If rows.Count > rowIndex Then
              row = DirectCast(rows(rowIndex), CANAST03View.CANAST03Table.CANAST03Row)
            ElseIf ensureRow Then
              Do
                row = DirectCast(table.NewRow(), CANAST03View.CANAST03Table.CANAST03Row)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = PKEY
                ' IDX continues from the number of rows this parent already has in CANAST03.
                row.IDX = rows.Count
                table.AddRow(row)
              Loop While rows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property
        '
        Public ReadOnly Property CANAST03_Rows As IEnumerable(Of CANAST03View.CANAST03Table.CANAST03Row)
          Get
            ' Read-only enumeration over the CANAST03 rows whose REFPKEY equals this PKEY.
            Dim table As CANAST03View.CANAST03Table = DirectCast(MyBase.GetSafeChildTableProperties("CANAST03"), CANAST03View.CANAST03Table)
            Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of CANAST03View.CANAST03Table.CANAST03Row)()
          End Get
        End Property
        '
        Public ReadOnly Property USERDATZUIDBER_Row As CANAView.USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            ' Unlike the numbered CANAST getters, this one takes no position and no flag: it
            ' returns the first match or creates a row.
            Dim row As CANAView.USERDATZUIDBERTable.USERDATZUIDBERRow
            ' Even a plain read adds an empty child row when none matches this PKEY, so reading
            ' Author or Author_DESC can change the table. When several rows match, only the first
            ' is used.
            Dim table As CANAView.USERDATZUIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), CANAView.USERDATZUIDBERTable)
            ' Same index query as the CANAST getters, over the USERDATZUIDBER table.
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' Any non-zero count returns rows(0). With two matching rows, the second is never read
            ' or written by the properties in this class.
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), CANAView.USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              ' The new row comes from USERDATZUIDBERTable.NewRow, whose InitRow sets PKEY to the
              ' row's RowIdentifier. The next line replaces that.
              row = DirectCast(table.NewRow(), CANAView.USERDATZUIDBERTable.USERDATZUIDBERRow)
              ' This overwrites the RowIdentifier key that InitRow gave the row with a new Guid in
              ' format "N".
              row.PKEY = Guid.NewGuid().ToString("N")
              ' Only PKEY and REFPKEY are assigned. IDX and all ID and VALUE columns are not set
              ' here, unlike IDX in the CANAST getters.
              row.REFPKEY = PKEY
              ' After AddRow the row is in the table with REFPKEY equal to this PKEY. The next
              ' read for the same PKEY selects it through the REFPKEY index instead of adding
              ' another.
              table.AddRow(row)
            End If
            ' The same row object serves Author and Author_DESC, since both read through this
            ' getter.
            Return row
          End Get
        End Property
        '
        Public Property Author As String
          Get
            ' Author reads the stored value (VALUEDB), while Author_DESC reads the display text
            ' (VALUE). Both go through USERDATZUIDBER_Row, so both can add a row.
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates USERDATZUIDBER_Row once, so the comparison and both writes act on the
            ' same row. Writing USERDATZUIDBER_Row three times would run the getter three times.
            With USERDATZUIDBER_Row
              ' VALUE and VALUEDB are written only when the comparison says VALUEDB differs. The
              ' display text in VALUE is then reset to the raw value, and any separate description
              ' is lost until something sets VALUE again. If the stored value is the same, VALUE
              ' stays as it is.
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                ' VALUEDB is written first. Right after this block, VALUE equals VALUEDB.
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        '
        Public ReadOnly Property Author_DESC As String
          Get
            ' Author_DESC has no setter. Here VALUE changes only through the Author setter or by
            ' writing the row's VALUE directly.
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property
        '
        Public ReadOnly Property USERDATAENIDBER_Row As CANAView.USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            ' Same shape as USERDATZUIDBER_Row, over the USERDATAENIDBER table that holds the
            ' LastModifiedBy value.
            Dim row As CANAView.USERDATAENIDBERTable.USERDATAENIDBERRow
            ' Same find-or-add rule as USERDATZUIDBER_Row: a read adds an empty row when none
            ' matches, and only the first match is used.
            Dim table As CANAView.USERDATAENIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), CANAView.USERDATAENIDBERTable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' Only rows(0) is used when several rows match this PKEY.
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), CANAView.USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              row = DirectCast(table.NewRow(), CANAView.USERDATAENIDBERTable.USERDATAENIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              ' REFPKEY takes PKEY as it is at the moment of the read. That can be the initial key
              ' value if this CANA row has not been given its own key yet.
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property
        '
        Public Property LastModifiedBy As String
          Get
            ' Same split as Author: LastModifiedBy is VALUEDB, LastModifiedBy_DESC is VALUE.
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' The With block reads USERDATAENIDBER_Row once, so one row is compared and written.
            With USERDATAENIDBER_Row
              ' Same rule as Author: both columns change only when VALUEDB differs, and VALUE is
              ' reset to the raw value.
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                ' Both writes use the same string. After them, LastModifiedBy and
                ' LastModifiedBy_DESC return the same value.
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        '
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            ' Reading the description goes through the find-or-add getter as well, so it can add a
            ' USERDATAENIDBER row.
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property
        '
        Public ReadOnly Property STPJID_Row As CANAView.STPJIDTable.STPJIDRow
          Get
            ' Backs the STPJID and STPJID_DESC properties. In CANAView the same STPJID table also
            ' supplies the five STPJID view columns.
            Dim row As CANAView.STPJIDTable.STPJIDRow
            ' Same find-or-add rule as USERDATZUIDBER_Row, over the STPJID table.
            Dim table As CANAView.STPJIDTable = DirectCast(MyBase.GetSafeChildTableProperties("STPJID"), CANAView.STPJIDTable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' Only the first match is returned. Any further STPJID rows for this PKEY are not read
            ' through CANARow.
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), CANAView.STPJIDTable.STPJIDRow)
            Else
              row = DirectCast(table.NewRow(), CANAView.STPJIDTable.STPJIDRow)
              ' The Guid string in format "N" replaces the RowIdentifier key that
              ' STPJIDTable.InitRow stored.
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property
        '
        Public Property STPJID As String
          Get
            ' Even a read adds an STPJID row when none matches this PKEY, and then returns that
            ' row's VALUEDB.
            Return STPJID_Row.VALUEDB
          End Get
          Set(value As String)
            ' With holds one STPJID row for the comparison and both writes.
            With STPJID_Row
              ' Same rule as Author: VALUE is reset to the raw value only when VALUEDB changes.
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE is set to the raw value, so STPJID_DESC returns the same string afterward.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        '
        Public ReadOnly Property STPJID_DESC As String
          Get
            ' Returns VALUE. CANARowView shows the same column under the display name STPJID_DESC.
            Return STPJID_Row.VALUE
          End Get
        End Property
        '
        Public ReadOnly Property EAMSID_Row As CANAView.EAMSIDTable.EAMSIDRow
          Get
            ' Backs EAMSID and EAMSID_DESC, and follows the same find-or-add steps as STPJID_Row.
            Dim row As CANAView.EAMSIDTable.EAMSIDRow
            ' Same find-or-add rule as USERDATZUIDBER_Row, over the EAMSID table.
            Dim table As CANAView.EAMSIDTable = DirectCast(MyBase.GetSafeChildTableProperties("EAMSID"), CANAView.EAMSIDTable)
            Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              ' Only rows(0) is used. Other EAMSID rows for this PKEY are not read through
              ' CANARow.
              row = DirectCast(rows(0), CANAView.EAMSIDTable.EAMSIDRow)
            Else
              row = DirectCast(table.NewRow(), CANAView.EAMSIDTable.EAMSIDRow)
              ' A new Guid string in format "N" replaces the RowIdentifier key that
              ' EAMSIDTable.InitRow gave the row.
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property
        '
        Public Property EAMSID As String
          Get
            ' Returns VALUEDB, the column that CANARowView.EAMSID_VALUEDB displays as EAMSID.
            Return EAMSID_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates EAMSID_Row once, so the comparison and both writes act on one EAMSID
            ' row.
            With EAMSID_Row
              ' Same rule as Author: VALUE is reset to the raw value only when VALUEDB changes.
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE gets the same string as VALUEDB, which replaces any display text that was
                ' there before.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        '
        Public ReadOnly Property EAMSID_DESC As String
          Get
            ' Returns VALUE, the column that CANARowView.EAMSID_VALUE displays as EAMSID_DESC.
            Return EAMSID_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Single-value child of CANATable. CANARow reads and writes only the first row per parent,
    ''' keeping the stored value in VALUEDB and the display text in VALUE.
    ''' </summary>
    Public Class EAMSIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY, REFPKEY and IDX link each row to its CANA row. The other five columns hold one value
      ''' in several forms, and CANARow reads and writes only VALUEDB and VALUE of them.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX defaults to 0. EAMSID_Row never sets it when it adds a row.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are reachable through EAMSIDRow and the
      ''' CANAView columns, but the EAMSID properties of CANARow leave them untouched.
      ''' </summary>
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Clone uses this constructor: it builds the same eight columns under the name "EAMSID" but
      ''' has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("EAMSID")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' AddColumns reads all eight fields, so it must follow their assignment.
        AddColumns()
        InitClass()
      End Sub
      '
      Public Sub New(parentTable As CANATable)
        ' CANATable.CreateChildTables calls this constructor with the CANA table as parent. The
        ' name "EAMSID" is what the relation CANA_EAMSID, EAMSID_Row and CANAView.CreateColumns
        ' look up.
        MyBase.New("EAMSID", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub
      '
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone comes from the parameterless constructor, so it has its own column objects and
        ' no parent table.
        Return InitClone(New EAMSIDTable())
      End Function
      '
      Protected Sub AddColumns()
        ' The table's column order is PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE,
        ' VALUEINFOCONDPARAM, VALUEDB. CANAView lists the EAMSID view columns in a different
        ' order.
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub
      '
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Child rows start with their row identifier as key. The CANARow getters then replace it
        ' with a new Guid.
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      '
      Public Overrides Function NewRow() As ModelRowBase
        ' The row is passed through InitRow before it is returned, so its PKEY starts as its
        ' RowIdentifier.
        Return InitRow(New EAMSIDRow(Me))
      End Function
      '
      Public Overrides ReadOnly Property RowType As Type
        Get
          ' Matches the row type NewRow creates.
          Return GetType(EAMSIDRow)
        End Get
      End Property
      '
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' SingleValue fits how CANARow uses this table: for each CANA row it reads only rows(0).
          Return enumTableKind.SingleValue
        End Get
      End Property

      ''' <summary>
      ''' Typed access to one EAMSID row. Every property casts _container to EAMSIDTable, so the row
      ''' only works inside that table.
      ''' </summary>
      Public Class EAMSIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As EAMSIDTable)
          MyBase.New(table)
        End Sub
        '
        Public Property PKEY As String
          Get
            ' PKEY starts as the RowIdentifier set by InitRow. EAMSID_Row replaces it with a Guid
            ' string in format "N".
            Return Me.[Get](Of String)(DirectCast(_container, EAMSIDTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, EAMSIDTable).PKEYColumn, value)
          End Set
        End Property
        '
        Public Property REFPKEY As String
          Get
            ' REFPKEY holds the PKEY of the owning CANA row. CANARow's getters look rows up
            ' through an index on this column.
            Return Me.[Get](Of String)(DirectCast(_container, EAMSIDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, EAMSIDTable).REFPKEYColumn, value)
          End Set
        End Property
        '
        Public Property IDX As Integer
          Get
            ' IDX is stored here, but EAMSID_Row never sets it.
            Return Me.[Get](Of Integer)(DirectCast(_container, EAMSIDTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, EAMSIDTable).IDXColumn, value)
          End Set
        End Property
        '
        Public Property VALUE As String
          Get
            ' VALUE is the display text. CANARow.EAMSID_DESC returns it, and the EAMSID setter
            ' overwrites it.
            Return Me.[Get](Of String)(DirectCast(_container, EAMSIDTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, EAMSIDTable).VALUEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEFIC As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, EAMSIDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, EAMSIDTable).VALUEFICColumn, value)
          End Set
        End Property
        '
        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, EAMSIDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, EAMSIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, EAMSIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, EAMSIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        '
        Public Property VALUEDB As String
          Get
            ' VALUEDB is the stored value. CANARow.EAMSID returns it, and the EAMSID setter
            ' compares against it before writing.
            Return Me.[Get](Of String)(DirectCast(_container, EAMSIDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, EAMSIDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Same shape and rules as EAMSIDTable, for the STPJID value of a CANA row.
    ''' </summary>
    Public Class STPJIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' The clone constructor: same columns, no parent table, table name "STPJID".
      ''' </summary>
      Protected Sub New()
        MyBase.New("STPJID")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub
      '
      Public Sub New(parentTable As CANATable)
        ' CANATable.CreateChildTables builds this table with the CANA table as parent. The name
        ' "STPJID" is what the relation CANA_STPJID, STPJID_Row and CANAView.CreateColumns look
        ' up.
        MyBase.New("STPJID", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub
      '
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone comes from the parameterless constructor.
        Return InitClone(New STPJIDTable())
      End Function
      '
      Protected Sub AddColumns()
        ' Same column order as EAMSIDTable, with VALUEDB last.
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub
      '
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The RowIdentifier serves as the initial key. STPJID_Row then overwrites it with a Guid
        ' string.
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      '
      Public Overrides Function NewRow() As ModelRowBase
        ' The row is passed through InitRow before it is returned.
        Return InitRow(New STPJIDRow(Me))
      End Function
      '
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(STPJIDRow)
        End Get
      End Property
      '
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' SingleValue, and CANARow reads only rows(0) per CANA row.
          Return enumTableKind.SingleValue
        End Get
      End Property

      ''' <summary>
      ''' Every property casts _container to STPJIDTable, so an STPJIDRow only works inside that
      ''' table.
      ''' </summary>
      Public Class STPJIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As STPJIDTable)
          MyBase.New(table)
        End Sub
        '
        Public Property PKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, STPJIDTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, STPJIDTable).PKEYColumn, value)
          End Set
        End Property
        '
        Public Property REFPKEY As String
          Get
            ' REFPKEY is matched against the CANA row's PKEY through the REFPKEY index that
            ' STPJID_Row queries.
            Return Me.[Get](Of String)(DirectCast(_container, STPJIDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, STPJIDTable).REFPKEYColumn, value)
          End Set
        End Property
        '
        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, STPJIDTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, STPJIDTable).IDXColumn, value)
          End Set
        End Property
        '
        Public Property VALUE As String
          Get
            ' VALUE is returned by CANARow.STPJID_DESC and overwritten by the STPJID setter.
            Return Me.[Get](Of String)(DirectCast(_container, STPJIDTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, STPJIDTable).VALUEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEFIC As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, STPJIDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, STPJIDTable).VALUEFICColumn, value)
          End Set
        End Property
        '
        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, STPJIDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, STPJIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, STPJIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, STPJIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        '
        Public Property VALUEDB As String
          Get
            ' VALUEDB is returned by CANARow.STPJID and compared in its setter.
            Return Me.[Get](Of String)(DirectCast(_container, STPJIDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, STPJIDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Single-value child holding the Author value. It has the same VALUE columns as EAMSIDTable
    ''' plus a set of ID columns, which CANARow does not read or write.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' The five ID columns (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) parallel the five VALUE
      ''' columns in naming and count.
      ''' </summary>
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Of the five VALUE columns, CANARow reads and writes VALUE and VALUEDB, through Author and
      ''' Author_DESC.
      ''' </summary>
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' The clone constructor: thirteen columns under the name "USERDATZUIDBER", with no parent
      ''' table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub
      '
      Public Sub New(parentTable As CANATable)
        ' The name "USERDATZUIDBER" must match the relation CANA_USERDATZUIDBER and the lookup in
        ' USERDATZUIDBER_Row.
        MyBase.New("USERDATZUIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub
      '
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone is built through the parameterless constructor and gets its own column
        ' objects.
        Return InitClone(New USERDATZUIDBERTable())
      End Function
      '
      Protected Sub AddColumns()
        ' Column order: the link columns, then the five ID columns ending with IDDB, then the five
        ' VALUE columns ending with VALUEDB.
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(IDColumn)
        MyBase.Columns.Add(IDFICColumn)
        MyBase.Columns.Add(IDQMODEColumn)
        MyBase.Columns.Add(IDINFOCONDPARAMColumn)
        MyBase.Columns.Add(IDDBColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub
      '
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Starts each row with its RowIdentifier as key. USERDATZUIDBER_Row replaces it with a
        ' Guid string.
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      '
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function
      '
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property
      '
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' SingleValue. Author reads only the first row per CANA row.
          Return enumTableKind.SingleValue
        End Get
      End Property

      ''' <summary>
      ''' Every property casts _container to USERDATZUIDBERTable.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub
        '
        Public Property PKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property
        '
        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        '
        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property
        '
        Public Property ID As String
          Get
            ' ID and the other ID columns are not read by anything else in this file; they are
            ' reachable only through this row type.
            Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property
        '
        Public Property IDFIC As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property
        '
        Public Property IDQMODE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        '
        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        '
        Public Property IDDB As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property
        '
        Public Property VALUE As String
          Get
            ' VALUE is returned by CANARow.Author_DESC and set to the raw value by the Author
            ' setter.
            Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEFIC As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        '
        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        '
        Public Property VALUEDB As String
          Get
            ' VALUEDB holds the Author value. The Author setter compares against it first and
            ' writes only when the comparison fails.
            Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Same shape as USERDATZUIDBERTable, holding the LastModifiedBy value.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' The clone constructor, with the table name "USERDATAENIDBER" and no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub
      '
      Public Sub New(parentTable As CANATable)
        ' The name "USERDATAENIDBER" must match the relation CANA_USERDATAENIDBER and the lookup
        ' in USERDATAENIDBER_Row.
        MyBase.New("USERDATAENIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub
      '
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone comes from the parameterless constructor.
        Return InitClone(New USERDATAENIDBERTable())
      End Function
      '
      Protected Sub AddColumns()
        ' Same column order as USERDATZUIDBERTable: link columns, then ID columns, then VALUE
        ' columns.
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(IDColumn)
        MyBase.Columns.Add(IDFICColumn)
        MyBase.Columns.Add(IDQMODEColumn)
        MyBase.Columns.Add(IDINFOCONDPARAMColumn)
        MyBase.Columns.Add(IDDBColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub
      '
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The RowIdentifier serves as the initial key until USERDATAENIDBER_Row sets a Guid
        ' string.
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      '
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function
      '
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property
      '
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' SingleValue. LastModifiedBy reads only the first row per CANA row.
          Return enumTableKind.SingleValue
        End Get
      End Property

      ''' <summary>
      ''' Every property casts _container to USERDATAENIDBERTable.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub
        '
        Public Property PKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property
        '
        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        '
        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property
        '
        Public Property ID As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property
        '
        Public Property IDFIC As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property
        '
        Public Property IDQMODE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        '
        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        '
        Public Property IDDB As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property
        '
        Public Property VALUE As String
          Get
            ' VALUE is returned by CANARow.LastModifiedBy_DESC and reset by the LastModifiedBy
            ' setter.
            Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEFIC As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        '
        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        '
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        '
        Public Property VALUEDB As String
          Get
            ' VALUEDB holds the LastModifiedBy value that the setter compares and writes.
            Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region " RowView "

    Partial Public Class CANARowView
      Inherits ModelRowView

      ''' <summary>
      ''' Display names drop the CANA_ prefix of the property names.
      ''' </summary>
      <DisplayName("BEZEICHNUNG")>
      Public Property CANA_BEZEICHNUNG As String
        Get
          ' Goes through the CANAView column, not CANATable. The DirectCast throws if _container
          ' is not a CANAView, and the column is Nothing until CreateColumns has run.
          Return Me.[Get](Of String)(DirectCast(_container, CANAView).CANA_BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, CANAView).CANA_BEZEICHNUNGColumn, value)
        End Set
      End Property
      '
      <DisplayName("PKEY")>
      Public Property CANA_PKEY As String
        Get
          ' The key shown here is the PKEY that every child row refers to through REFPKEY. Its
          ' display name is just PKEY.
          Return Me.[Get](Of String)(DirectCast(_container, CANAView).CANA_PKEYColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, CANAView).CANA_PKEYColumn, value)
        End Set
      End Property
      '
      <DisplayName("RESFROM")>
      Public Property CANA_RESFROM As DateTime
        Get
          ' RESFROM through its view column. An unset date reads as DateTime.MinValue, as in
          ' CANATable.
          Return Me.[Get](Of DateTime)(DirectCast(_container, CANAView).CANA_RESFROMColumn)
        End Get
        Set(value As DateTime)
          Me.[Set](Of DateTime)(DirectCast(_container, CANAView).CANA_RESFROMColumn, value)
        End Set
      End Property
      '
      <DisplayName("RESTO")>
      Public Property CANA_RESTO As DateTime
        Get
          ' Same as CANA_RESFROM, for the RESTO column.
          Return Me.[Get](Of DateTime)(DirectCast(_container, CANAView).CANA_RESTOColumn)
        End Get
        Set(value As DateTime)
          Me.[Set](Of DateTime)(DirectCast(_container, CANAView).CANA_RESTOColumn, value)
        End Set
      End Property
      '
      <DisplayName("EAMSID_DESC")>
      Public Property EAMSID_VALUE As String
        Get
          ' The display name EAMSID_DESC matches CANARow, where EAMSID_DESC returns VALUE and
          ' EAMSID returns VALUEDB.
          Return Me.[Get](Of String)(DirectCast(_container, CANAView).EAMSID_VALUEColumn)
        End Get
        Set(value As String)
          ' This setter writes only the EAMSID_VALUE view column. It has none of the
          ' compare-and-copy step of CANARow.EAMSID.
          Me.[Set](Of String)(DirectCast(_container, CANAView).EAMSID_VALUEColumn, value)
        End Set
      End Property
      '
      <DisplayName("EAMSID")>
      Public Property EAMSID_VALUEDB As String
        Get
          ' This column holds the stored value, which CANARow exposes as EAMSID.
          Return Me.[Get](Of String)(DirectCast(_container, CANAView).EAMSID_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Writing here does not reset EAMSID_VALUE, which CANARow.EAMSID's setter does.
          Me.[Set](Of String)(DirectCast(_container, CANAView).EAMSID_VALUEDBColumn, value)
        End Set
      End Property
      '
      <DisplayName("EAMSID_VALUEFIC")>
      Public Property EAMSID_VALUEFIC As String
        Get
          ' For the three secondary EAMSID columns the display name stays the full view column
          ' name. Only VALUE and VALUEDB are renamed.
          Return Me.[Get](Of String)(DirectCast(_container, CANAView).EAMSID_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, CANAView).EAMSID_VALUEFICColumn, value)
        End Set
      End Property
      '
      <DisplayName("EAMSID_VALUEINFOCONDPARAM")>
      Public Property EAMSID_VALUEINFOCONDPARAM As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, CANAView).EAMSID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, CANAView).EAMSID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      '
      <DisplayName("EAMSID_VALUEQMODE")>
      Public Property EAMSID_VALUEQMODE As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, CANAView).EAMSID_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, CANAView).EAMSID_VALUEQMODEColumn, value)
        End Set
      End Property
      '
      <DisplayName("STPJID_DESC")>
      Public Property STPJID_VALUE As String
        Get
          ' The display name STPJID_DESC matches CANARow, where STPJID_DESC returns VALUE.
          Return Me.[Get](Of String)(DirectCast(_container, CANAView).STPJID_VALUEColumn)
        End Get
        Set(value As String)
          ' Like EAMSID_VALUE, this setter writes the view column alone, without touching
          ' STPJID_VALUEDB.
          Me.[Set](Of String)(DirectCast(_container, CANAView).STPJID_VALUEColumn, value)
        End Set
      End Property
      '
      <DisplayName("STPJID")>
      Public Property STPJID_VALUEDB As String
        Get
          ' This column holds the stored value, which CANARow exposes as STPJID.
          Return Me.[Get](Of String)(DirectCast(_container, CANAView).STPJID_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Writing here does not reset STPJID_VALUE, which CANARow.STPJID's setter does.
          Me.[Set](Of String)(DirectCast(_container, CANAView).STPJID_VALUEDBColumn, value)
        End Set
      End Property
      '
      <DisplayName("STPJID_VALUEFIC")>
      Public Property STPJID_VALUEFIC As String
        Get
          ' As with EAMSID, the secondary STPJID columns keep their full view names as display
          ' names.
          Return Me.[Get](Of String)(DirectCast(_container, CANAView).STPJID_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, CANAView).STPJID_VALUEFICColumn, value)
        End Set
      End Property
      '
      <DisplayName("STPJID_VALUEINFOCONDPARAM")>
      Public Property STPJID_VALUEINFOCONDPARAM As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, CANAView).STPJID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, CANAView).STPJID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      '
      <DisplayName("STPJID_VALUEQMODE")>
      Public Property STPJID_VALUEQMODE As String
        Get
          ' The last of the fourteen view columns, in the same order CreateColumns adds them.
          Return Me.[Get](Of String)(DirectCast(_container, CANAView).STPJID_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, CANAView).STPJID_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class

#End Region

  End Class
End Namespace
