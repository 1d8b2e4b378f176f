' Defines the typed table and row classes for the FRMOST02 child table under FRMO. The table
' constructor builds nine typed columns and registers them. It then constructs eight child tables
' with itself as parent and links each child's REFPKEY column to this table's PKEY. Rows expose
' the columns as typed properties and reach their children through an index on the child's
' REFPKEY: list-style children are read by position or by id and can be padded with new rows on
' request, while ADRS_CHKIDINTERNCOM, ADRS_COPYTORELA and ADRS_EMAIL are one-to-one children
' created on first access. Child rows created here get a fresh GUID as PKEY and this row's PKEY as
' REFPKEY; list children also get a running IDX.
Imports System.Runtime.CompilerServices
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.PS.BASIS
Imports PO7DataClassLibrary.BaseTypes.PS.FRMO
Imports ObroFen.Common
Imports ObroFen.Common.AttributeExtensions
Imports ObroFen.Common.Collections
Imports ObroFen.Common.SortKeys
Imports ObroFen.Common.StringHelper
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Localization
Imports ObroFen.Data.Specialized
Imports ObroFen.Model.BaseModel
Imports StringHlp


Namespace BaseTypes.PS.FRMO
Partial Public Class FRMOST02View

  Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class FRMOST02Table

    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Marked as the primary key in the constructor; InitRow copies the row's RowIdentifier into
    ''' it, and every child relation matches its REFPKEY against it.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
    Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly AKTE_SHOWLASTPROCESSSTATECOUNTColumn As ModelColumn(Of Integer)
    Public ReadOnly KOMU_SENDMAILColumn As ModelColumn(Of Integer)
    Public ReadOnly ANWENDUNGSARTColumn As ModelColumn(Of String)

    Public Sub New(parentTable As FRMOView.FRMOTable)
      MyBase.New("FRMOST02", parentTable)

      ' String columns start with a default of Nothing and the three integer columns with 0, as
      ' passed to each ModelColumn constructor.
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      AKTE_SHOWLASTPROCESSSTATECOUNTColumn = New ModelColumn(Of Integer)("AKTE_SHOWLASTPROCESSSTATECOUNT", 0)
      KOMU_SENDMAILColumn = New ModelColumn(Of Integer)("KOMU_SENDMAIL", 0)
      ANWENDUNGSARTColumn = New ModelColumn(Of String)("ANWENDUNGSART", Nothing)

      ' The fields are ReadOnly, so they can only be assigned here; they must be assigned before
      ' AddColumns runs, otherwise Nothing would be added to Columns.
      AddColumns()
      ' Must precede the relations below: Me.Column("FRMOST02ST01", "REFPKEY") and the others look
      ' up the child tables by name, so those tables have to exist by then.
      CreateChildTables()
      'The datamodel-relation will work only if the parent entry already exists. So add the relation manually instead of using the default Add-Process
      CreateRelation("FRMOST02_FRMOST02ST01", Columns("PKEY"), Me.Column("FRMOST02ST01", "REFPKEY"), True)
      ' Every relation follows the same shape, named FRMOST02_ plus the child name, joining this
      ' table's PKEY to the child's REFPKEY; the child accessors on FRMOST02Row depend on that
      ' pairing when they query the REFPKEY index.
      CreateRelation("FRMOST02_ADRS_LOGINIDSBER", Columns("PKEY"), Me.Column("ADRS_LOGINIDSBER", "REFPKEY"), True)
      CreateRelation("FRMOST02_RELAFAML_DEFAULTIDBER", Columns("PKEY"), Me.Column("RELAFAML_DEFAULTIDBER", "REFPKEY"), True)
      CreateRelation("FRMOST02_ADRS_CHKIDINTERNCOM", Columns("PKEY"), Me.Column("ADRS_CHKIDINTERNCOM", "REFPKEY"), True)
      CreateRelation("FRMOST02_ADRS_COPYTORELA", Columns("PKEY"), Me.Column("ADRS_COPYTORELA", "REFPKEY"), True)
      CreateRelation("FRMOST02_ADRS_EMAIL", Columns("PKEY"), Me.Column("ADRS_EMAIL", "REFPKEY"), True)
      CreateRelation("FRMOST02_ADRS_GROUPRELA", Columns("PKEY"), Me.Column("ADRS_GROUPRELA", "REFPKEY"), True)
      CreateRelation("FRMOST02_KOMU_CHKIDLINK", Columns("PKEY"), Me.Column("KOMU_CHKIDLINK", "REFPKEY"), True)
      ' Runs last, after columns, children and relations are all in place.
      InitClass()

    End Sub

    ''' <summary>
    ''' Hands a fresh FRMOST02Table to InitClone, which produces the copy returned as the base
    ''' ModelTable type.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New FRMOST02Table)
    End Function
    ''' <summary>
    ''' Puts the typed column fields into the Columns collection, where the constructor then finds
    ''' PKEY by name; a new column needs a field, an assignment in the constructor and an Add here.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(USERDATZUIDBERColumn)
      Columns.Add(USERDATAENIDBERColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(REFPKEYMAINColumn)
      Columns.Add(IDXColumn)
      Columns.Add(AKTE_SHOWLASTPROCESSSTATECOUNTColumn)
      Columns.Add(KOMU_SENDMAILColumn)
      Columns.Add(ANWENDUNGSARTColumn)
    End Sub

    ''' <summary>
    ''' Builds the eight child tables with this table as their parent, which is what the
    ''' constructor's CreateRelation calls need; the local variables are not read afterwards.
    ''' Overridable, so a subclass can build a different set, but the relations in the constructor
    ''' still expect these names.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim stTable As New FRMOST02ST01View.FRMOST02ST01Table(Me)
      Dim loginIdsTable As New ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable(Me)
      Dim defaultIdTable As New RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable(Me)
      Dim chkIdInternComTable As New FRMOST02View.ADRS_CHKIDINTERNCOMTable(Me)
      Dim copyToRelaTable As New FRMOST02View.ADRS_COPYTORELATable(Me)
      Dim emailTable As New FRMOST02View.ADRS_EMAILTable(Me)
      Dim groupRelaTable As New FRMOST02View.ADRS_GROUPRELATable(Me)
      Dim chkIdLinkTable As New FRMOST02View.KOMU_CHKIDLINKTable(Me)

    End Sub

    ''' <summary>
    ''' Picks the view constructor that matches the runtime type of parentRow, checking the type
    ''' with TypeOf before each DirectCast so the cast cannot fail.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      ' A missing parent row yields a root view built on the table alone rather than on one
      ' parent's rows.
      If (parentRow Is Nothing) Then
        'If no row is defined, this view can be used as a rootview with a collection as its parentRows containerbase
        Return New FRMOST02View(Me)
      ElseIf (TypeOf parentRow Is FRMOView.FRMORowView) Then
        ' Parent rows from FRMO are accepted either as a row view or as a plain table row.
        Return New FRMOST02View(DirectCast(parentRow, FRMOView.FRMORowView), parentRelation)
      ElseIf (TypeOf parentRow Is FRMOView.FRMOTable.FRMORow) Then
        Return New FRMOST02View(DirectCast(parentRow, FRMOView.FRMOTable.FRMORow), parentRelation)
      ElseIf (TypeOf parentRow Is FRMOST02View.FRMOST02RowView) Then
        ' A row of FRMOST02 itself is also accepted as a parent, again in both its row-view and
        ' plain-row forms.
        Return New FRMOST02View(DirectCast(parentRow, FRMOST02View.FRMOST02RowView), parentRelation)
      ElseIf (TypeOf parentRow Is FRMOST02View.FRMOST02Table.FRMOST02Row) Then
        Return New FRMOST02View(DirectCast(parentRow, FRMOST02View.FRMOST02Table.FRMOST02Row), parentRelation)
      End If
      'This code will execute only if there is a "View", following the FRMOST02". This view doesnt match any of the required properties of this class. So it will be treated as a generic container
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function
    ''' <summary>
    ''' Gives each new row a primary key equal to its RowIdentifier before it is returned to the
    ''' caller.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      '//Set the rowidentifier
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    ''' <summary>
    ''' Creates the typed FRMOST02Row and passes it through InitRow, so every row made by NewRow
    ''' already carries its PKEY.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New FRMOST02Row(Me))
    End Function
    ''' <summary>
    ''' Reports the typed row class so callers working through the base type can know which row type
    ''' this table produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(FRMOST02Row)
      End Get
    End Property


    ''' <summary>
    ''' Marks this table as a child table, which fits its construction with a FRMO parent table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.ChildTable
      End Get
    End Property


    Partial Public Class FRMOST02Row

      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' Binds the row to its table; every property below casts _container back to FRMOST02Table to
      ''' reach the matching column field.
      ''' </summary>
      Public Sub New(table As FRMOST02Table)
        MyBase.New(table)
      End Sub
      ''' <summary>
      ''' All typed properties follow this pattern: Get and Set go through the base row with the
      ''' column object held by the owning table, so they work only while _container is a
      ''' FRMOST02Table.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(CType(_container, FRMOST02Table).PKEYColumn)
        End Get
        Set (value As String)
          Me.Set(CType(_container, FRMOST02Table).PKEYColumn, value)
        End Set
      End Property
      Public Property USERDATZUIDBER As String
        Get
          Return Me.Get(CType(_container, FRMOST02Table).USERDATZUIDBERColumn)
        End Get
        Set (value As String)
          Me.Set(CType(_container, FRMOST02Table).USERDATZUIDBERColumn, value)
        End Set
      End Property
      Public Property USERDATAENIDBER As String
        Get
          Return Me.Get(CType(_container, FRMOST02Table).USERDATAENIDBERColumn)
        End Get
        Set (value As String)
          Me.Set(CType(_container, FRMOST02Table).USERDATAENIDBERColumn, value)
        End Set
      End Property
      Public Property REFPKEY As String
        Get
          Return Me.Get(CType(_container, FRMOST02Table).REFPKEYColumn)
        End Get
        Set (value As String)
          Me.Set(CType(_container, FRMOST02Table).REFPKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEYMAIN As String
        Get
          Return Me.Get(CType(_container, FRMOST02Table).REFPKEYMAINColumn)
        End Get
        Set (value As String)
          Me.Set(CType(_container, FRMOST02Table).REFPKEYMAINColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Integer columns read as 0 rather than Nothing when unset, given the default of 0 passed
      ''' when the column was built.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return Me.Get(CType(_container, FRMOST02Table).IDXColumn)
        End Get
        Set(Value As Integer)
          Me.Set(CType(_container, FRMOST02Table).IDXColumn, Value)
        End Set
      End Property
      Public Property AKTE_SHOWLASTPROCESSSTATECOUNT As Integer
        Get
          Return Me.Get(CType(_container, FRMOST02Table).AKTE_SHOWLASTPROCESSSTATECOUNTColumn)
        End Get
        Set(Value As Integer)
          Me.Set(CType(_container, FRMOST02Table).AKTE_SHOWLASTPROCESSSTATECOUNTColumn, Value)
        End Set
      End Property
      Public Property KOMU_SENDMAIL As Integer
        Get
          Return Me.Get(CType(_container, FRMOST02Table).KOMU_SENDMAILColumn)
        End Get
        Set(Value As Integer)
          Me.Set(CType(_container, FRMOST02Table).KOMU_SENDMAILColumn, Value)
        End Set
      End Property
      Public Property ANWENDUNGSART As String
        Get
          Return Me.Get(CType(_container, FRMOST02Table).ANWENDUNGSARTColumn)
        End Get
        Set (value As String)
          Me.Set(CType(_container, FRMOST02Table).ANWENDUNGSARTColumn, value)
        End Set
      End Property

      '' Es gibt insgesamt 8 Relationen (Childs)
      '' Relation: FRMOST02ST01 (from: FRMOST02 to: FRMOST02ST01) Columns=PKEY;REFPKEY Count=0..n
      '' Relation: ADRS_LOGINIDSBER (from: FRMOST02 to: ADRS_LOGINIDSBER) Columns=PKEY;REFPKEY Count=0..n
      '' Relation: RELAFAML_DEFAULTIDBER (from: FRMOST02 to: RELAFAML_DEFAULTIDBER) Columns=PKEY;REFPKEY Count=0..n
      '' Relation: ADRS_CHKIDINTERNCOM (from: FRMOST02 to: ADRS_CHKIDINTERNCOM) Columns=PKEY;REFPKEY Count=0..n
      '' Relation: ADRS_COPYTORELA (from: FRMOST02 to: ADRS_COPYTORELA) Columns=PKEY;REFPKEY Count=0..n
      '' Relation: ADRS_EMAIL (from: FRMOST02 to: ADRS_EMAIL) Columns=PKEY;REFPKEY Count=0..n
      '' Relation: ADRS_GROUPRELA (from: FRMOST02 to: ADRS_GROUPRELA) Columns=PKEY;REFPKEY Count=0..n
      '' Relation: KOMU_CHKIDLINK (from: FRMOST02 to: KOMU_CHKIDLINK) Columns=PKEY;REFPKEY Count=0..n


      Default Public ReadOnly Property FRMOST02ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FRMOST02ST01View.FRMOST02ST01Table.FRMOST02ST01Row
        Get
          '//Get the childtable
          Dim chCol As FRMOST02ST01View.FRMOST02ST01Table = Me.GetSafeChildTableProperties("FRMOST02ST01")
          '//Get the rowcollection, matching the filtercriteria
          Dim cRows As ModelRowCollection = chCol.IndexContainer.GetIndex(chCol.REFPKEYColumn).Rows(Me.PKEY)

          ' Children of this row are the FRMOST02ST01 rows whose REFPKEY equals Me.PKEY; rowIndex
          ' is a zero-based position within that filtered set.
          Dim result As FRMOST02ST01View.FRMOST02ST01Table.FRMOST02ST01Row
          ' An existing row is returned as it is, and nothing is created when enough rows are
          ' already present.
          If (cRows.Count > rowIndex) Then
            result = cRows(rowIndex)
          ElseIf (ensureRow) Then
            ' With ensureRow set, rows are appended until position rowIndex exists; the loop
            ' rereads cRows.Count on each pass, so it ends only when the filtered collection
            ' reflects the added rows. Example: with no children and rowIndex 2, it adds rows with
            ' IDX 0, 1 and 2 and returns the last one added.
            Do
              result = CType(chCol.NewRow, FRMOST02ST01View.FRMOST02ST01Table.FRMOST02ST01Row)
              ' The new child gets a random GUID written as 32 hex digits without dashes,
              ' replacing whatever key NewRow gave it.
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              ' IDX is the count of siblings before the add, so appended rows are numbered in
              ' order of creation starting at the current count.
              result.IDX = cRows.Count
              chCol.AddRow(result)
            Loop While (cRows.Count <= rowIndex)
          Else
            ' Without ensureRow, a position past the end gives Nothing instead of an exception.
            result = Nothing
          End If
          Return result
        End Get
      End Property


      ''' <summary>
      ''' Returns the same REFPKEY-filtered child rows as a typed sequence; unlike the indexed
      ''' accessor, it never creates rows.
      ''' </summary>
      Public ReadOnly Property FRMOST02ST01_Rows As IEnumerable(Of FRMOST02ST01View.FRMOST02ST01Table.FRMOST02ST01Row)
        Get
          '//Get the childtable
          Dim chCol As FRMOST02ST01View.FRMOST02ST01Table = Me.GetSafeChildTableProperties("FRMOST02ST01")
          '//Get the rowcollection, matching the filtercriteria
          Return chCol.IndexContainer.GetIndex(chCol.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of FRMOST02ST01View.FRMOST02ST01Table.FRMOST02ST01Row)()
        End Get
      End Property
      ''' <summary>
      ''' Same lookup and padding logic as FRMOST02ST01_Row, applied to the ADRS_LOGINIDSBER
      ''' children; this one is not the default property.
      ''' </summary>
      Public ReadOnly Property ADRS_LOGINIDSBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow
        Get
          '//Get the childtable
          Dim chCol As ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable = Me.GetSafeChildTableProperties("ADRS_LOGINIDSBER")
          '//Get the rowcollection, matching the filtercriteria
          Dim cRows As ModelRowCollection = chCol.IndexContainer.GetIndex(chCol.REFPKEYColumn).Rows(Me.PKEY)

          Dim result As ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow
          If (cRows.Count > rowIndex) Then
            result = cRows(rowIndex)
          ElseIf (ensureRow) Then
            Do
              result = CType(chCol.NewRow, ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              result.IDX = cRows.Count
              chCol.AddRow(result)
            Loop While (cRows.Count <= rowIndex)
          Else
            result = Nothing
          End If
          Return result
        End Get
      End Property


      ''' <summary>
      ''' Typed sequence of the ADRS_LOGINIDSBER children of this row; reading it creates nothing.
      ''' </summary>
      Public ReadOnly Property ADRS_LOGINIDSBER_Rows As IEnumerable(Of ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow)
        Get
          '//Get the childtable
          Dim chCol As ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable = Me.GetSafeChildTableProperties("ADRS_LOGINIDSBER")
          '//Get the rowcollection, matching the filtercriteria
          Return chCol.IndexContainer.GetIndex(chCol.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow)()
        End Get
      End Property
    '// liefert ein ADRS_LOGINIDSEl - Element mit AccessType: ModifiedBaseType zurück oder setzt dessen Wert
      Public Property ADRS_LOGINIDSEl(index as Integer) As String
        Get
          ' Reads without ensureRow, so an index past the end returns Nothing and leaves the child
          ' table unchanged.
          Dim chRow as ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow = Me.ADRS_LOGINIDSBER_Row(index)
          If chRow Is Nothing Then Return Nothing Else Return chRow.VALUEDB
        End Get
        Set (value As String)
          ' Writing pads the child list up to index first, so setting position 3 on an empty list
          ' creates four rows and sets VALUEDB only on the last one.
          Me.ADRS_LOGINIDSBER_Row(index, True).VALUEDB = value
        End Set
      End Property
      ''' <summary>
      ''' Positional access to RELAFAML_DEFAULTIDBER children, with the same padding rules as the
      ''' other indexed accessors.
      ''' </summary>
      Public ReadOnly Property RELAFAML_DEFAULTIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow
        Get
          '//Get the childtable
          Dim chCol As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable = Me.GetSafeChildTableProperties("RELAFAML_DEFAULTIDBER")
          '//Get the rowcollection, matching the filtercriteria
          Dim cRows As ModelRowCollection = chCol.IndexContainer.GetIndex(chCol.REFPKEYColumn).Rows(Me.PKEY)

          Dim result As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow
          If (cRows.Count > rowIndex) Then
            result = cRows(rowIndex)
          ElseIf (ensureRow) Then
            Do
              result = CType(chCol.NewRow, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              result.IDX = cRows.Count
              chCol.AddRow(result)
            Loop While (cRows.Count <= rowIndex)
          Else
            result = Nothing
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Looks children up by the pair (REFPKEY, IDDB) instead of by position; skipRows picks the
      ''' n-th match among the rows with this id, counting from 0.
      ''' </summary>
      Public ReadOnly Property RELAFAML_DEFAULTIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow
        Get
          '//Get the childtable
          Dim chCol As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable = Me.GetSafeChildTableProperties("RELAFAML_DEFAULTIDBER")
          '//Get the rowcollection, matching the filtercriteria
          Dim cRows As ModelRowCollection = chCol.IndexContainer.GetIndex(chCol.REFPKEYColumn, chCol.IDDBColumn).Rows(Me.PKEY, id)

          Dim result As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow
          ' Example: with two rows for id "A", skipRows 1 returns the second one and skipRows 2
          ' falls through to creation or Nothing.
          If (cRows.Count > skipRows) Then
            result = cRows(skipRows)
          ElseIf (ensureRow) Then
            Do
              result = CType(chCol.NewRow, RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              ' cRows here holds only the rows with this id, so IDX counts per id: the first row
              ' added for a new id gets IDX 0 even when rows with other ids already exist.
              result.IDX = cRows.Count
              ' Setting IDDB on the new row is what makes it show up in the (REFPKEY, IDDB) index,
              ' and that is the only way the loop condition can advance.
              result.IDDB = id
              chCol.AddRow(result)
            Loop While (cRows.Count <= skipRows)
          Else
            result = Nothing
          End If
          Return result
        End Get
      End Property


      ''' <summary>
      ''' All RELAFAML_DEFAULTIDBER children of this row, whatever their IDDB; no rows are created.
      ''' </summary>
      Public ReadOnly Property RELAFAML_DEFAULTIDBER_Rows As IEnumerable(Of RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow)
        Get
          '//Get the childtable
          Dim chCol As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable = Me.GetSafeChildTableProperties("RELAFAML_DEFAULTIDBER")
          '//Get the rowcollection, matching the filtercriteria
          Return chCol.IndexContainer.GetIndex(chCol.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' Only the children whose IDDB equals id, taken from the same two-column index as the
      ''' id-based row accessor.
      ''' </summary>
      Public ReadOnly Property RELAFAML_DEFAULTIDBER_Rows(id as String) As IEnumerable(Of RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow)
        Get
          '//Get the childtable
          Dim chCol As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable = Me.GetSafeChildTableProperties("RELAFAML_DEFAULTIDBER")
          '//Get the rowcollection, matching the filtercriteria
          Return chCol.IndexContainer.GetIndex(chCol.REFPKEYColumn, chCol.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow)()
        End Get
      End Property
    '// liefert ein RELAFAML_DEFAULTId - Element mit AccessType: BaseType zurück oder setzt dessen Wert
      Public Property RELAFAML_DEFAULTId(index As Integer) As String
        Get
          ' The null-conditional operator turns a missing row into Nothing instead of a
          ' NullReferenceException.
          Return Me.RELAFAML_DEFAULTIDBER_Row(index)?.IDDB
        End Get
        Set (value As String)
          ' Writing pads the list to index and then overwrites that row's IDDB, which moves the
          ' row to another id group in the id-based lookups.
          Me.RELAFAML_DEFAULTIDBER_Row(index, True).IDDB = value
        End Set
      End Property
    '// liefert ein RELAFAML_DEFAULT - Element mit AccessType: ModifiedBaseType zurück oder setzt dessen Wert
      Public Property RELAFAML_DEFAULTEl(id As String, Optional skipRows As Integer = 0) As String
        Get
          ' The blank second argument leaves ensureRow at False, so reading an unknown id returns
          ' Nothing without adding a row.
          Dim chRow as RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow = Me.RELAFAML_DEFAULTIDBER_Row(id, , skipRows)
          If chRow Is Nothing Then Return Nothing Else Return chRow.VALUEDB
        End Get
        Set (value As String)
          ' Writing to an unknown id creates rows for it, each with IDDB set to id, until position
          ' skipRows exists, and then stores the value there.
          Me.RELAFAML_DEFAULTIDBER_Row(id, True, skipRows).VALUEDB = value
        End Set
      End Property
    '// liefert ein RELAFAML_DEFAULTEl - Element mit AccessType: ModifiedBaseType zurück oder setzt dessen Wert
      Public Property RELAFAML_DEFAULTEl(index as Integer) As String
        Get
          Dim chRow as RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow = Me.RELAFAML_DEFAULTIDBER_Row(index)
          If chRow Is Nothing Then Return Nothing Else Return chRow.VALUEDB
        End Get
        Set (value As String)
          ' Padding by position does not set IDDB, so rows created here have no id unless
          ' RELAFAML_DEFAULTId is set later.
          Me.RELAFAML_DEFAULTIDBER_Row(index, True).VALUEDB = value
        End Set
      End Property
      ''' <summary>
      ''' One-to-one child: unlike the list accessors, this getter always returns a row, because it
      ''' creates one when none exists. Every read of ADRS_CHKIDINTERNCOM or its description can
      ''' therefore add a row to the child table.
      ''' </summary>
      Public ReadOnly Property ADRS_CHKIDINTERNCOM_Row As FRMOST02View.ADRS_CHKIDINTERNCOMTable.ADRS_CHKIDINTERNCOMRow
        Get
          '//Child is an OneToOne-Relation and can be initialized now, if not. Shortcuts could be defined too.
          '//Get the childtable
          Dim chCol As FRMOST02View.ADRS_CHKIDINTERNCOMTable = Me.GetSafeChildTableProperties("ADRS_CHKIDINTERNCOM")
          ' All rows with REFPKEY equal to this row's PKEY; only the first one is ever used.
          Dim cRows As ModelRowCollection = chCol.IndexContainer.GetIndex(chCol.REFPKEYColumn).Rows(Me.PKEY)

          Dim result As FRMOST02View.ADRS_CHKIDINTERNCOMTable.ADRS_CHKIDINTERNCOMRow
          If (cRows.Count = 0) Then
            '//Create a new Row of this childtable, if none exists.
            result = CType(chCol.NewRow, FRMOST02View.ADRS_CHKIDINTERNCOMTable.ADRS_CHKIDINTERNCOMRow)
            ' The new child gets a dashless GUID as PKEY and is linked by REFPKEY; no IDX is set,
            ' since at most one row is expected.
            result.PKEY = Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY
            chCol.AddRow(result)
          Else
            ' When several rows match, the first in index order wins and the rest are ignored.
            result = CType(cRows(0), FRMOST02View.ADRS_CHKIDINTERNCOMTable.ADRS_CHKIDINTERNCOMRow)
          End If
          Return result
        End Get
      End Property
      Public Property ADRS_CHKIDINTERNCOM As String
        Get
          ' Returns the stored value; the readable text is exposed separately through
          ' ADRS_CHKIDINTERNCOM_DESC.
          Return Me.ADRS_CHKIDINTERNCOM_Row.VALUEDB
        End Get
        Set (value As String)
          '//Value holen
          Dim chRow As FRMOST02View.ADRS_CHKIDINTERNCOMTable.ADRS_CHKIDINTERNCOMRow = Me.ADRS_CHKIDINTERNCOM_Row
          '//Value in der Childtable (DB) mit dem Wert in der übergebenen Variable vergleichen
          If (CommonFunctions.Compare.String.Invoke(chRow.VALUEDB, value) = False) Then
            ' Reached only when the new value differs by CommonFunctions.Compare.String; an equal
            ' value leaves the row untouched.
            chRow.VALUEDB = value
            ' VALUE, which the _DESC property returns, starts out equal to the raw value; nothing
            ' in this class fills in other text.
            chRow.VALUE = value
            ' VALUE1 to VALUE23 are reset so that nothing derived from the previous value stays on
            ' the row after the value changes.
            chRow.VALUE1 = Nothing
            chRow.VALUE2 = Nothing
            chRow.VALUE3 = Nothing
            chRow.VALUE4 = Nothing
            chRow.VALUE5 = Nothing
            chRow.VALUE6 = Nothing
            chRow.VALUE7 = Nothing
            chRow.VALUE8 = Nothing
            chRow.VALUE9 = Nothing
            chRow.VALUE10 = Nothing
            chRow.VALUE11 = Nothing
            chRow.VALUE12 = Nothing
            chRow.VALUE13 = Nothing
            chRow.VALUE14 = Nothing
            chRow.VALUE15 = Nothing
            chRow.VALUE16 = Nothing
            chRow.VALUE17 = Nothing
            chRow.VALUE18 = Nothing
            chRow.VALUE19 = Nothing
            chRow.VALUE20 = Nothing
            chRow.VALUE21 = Nothing
            chRow.VALUE22 = Nothing
            chRow.VALUE23 = Nothing
          End If
          chRow = Nothing
        End Set
      End Property
      ''' <summary>
      ''' Reads VALUE from the one-to-one child, creating that child when it is missing, just like
      ''' the value getter.
      ''' </summary>
      Public ReadOnly Property ADRS_CHKIDINTERNCOM_DESC As String
        Get
          Return Me.ADRS_CHKIDINTERNCOM_Row.VALUE
        End Get
      End Property
      ''' <summary>
      ''' One-to-one accessor for ADRS_COPYTORELA, with the same create-on-first-read behaviour as
      ''' ADRS_CHKIDINTERNCOM_Row.
      ''' </summary>
      Public ReadOnly Property ADRS_COPYTORELA_Row As FRMOST02View.ADRS_COPYTORELATable.ADRS_COPYTORELARow
        Get
          '//Child is an OneToOne-Relation and can be initialized now, if not. Shortcuts could be defined too.
          '//Get the childtable
          Dim chCol As FRMOST02View.ADRS_COPYTORELATable = Me.GetSafeChildTableProperties("ADRS_COPYTORELA")
          Dim cRows As ModelRowCollection = chCol.IndexContainer.GetIndex(chCol.REFPKEYColumn).Rows(Me.PKEY)

          Dim result As FRMOST02View.ADRS_COPYTORELATable.ADRS_COPYTORELARow
          If (cRows.Count = 0) Then
            '//Create a new Row of this childtable, if none exists.
            result = CType(chCol.NewRow, FRMOST02View.ADRS_COPYTORELATable.ADRS_COPYTORELARow)
            result.PKEY = Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY
            chCol.AddRow(result)
          Else
            result = CType(cRows(0), FRMOST02View.ADRS_COPYTORELATable.ADRS_COPYTORELARow)
          End If
          Return result
        End Get
      End Property
      Public Property ADRS_COPYTORELA As String
        Get
          ' Reading creates the child row when none exists yet.
          Return Me.ADRS_COPYTORELA_Row.VALUEDB
        End Get
        Set (value As String)
          '//Value holen
          Dim chRow As FRMOST02View.ADRS_COPYTORELATable.ADRS_COPYTORELARow = Me.ADRS_COPYTORELA_Row
          '//Value in der Childtable (DB) mit dem Wert in der übergebenen Variable vergleichen
          If (CommonFunctions.Compare.String.Invoke(chRow.VALUEDB, value) = False) Then
            ' Written only when the value changed; VALUE mirrors it as the description.
            chRow.VALUEDB = value
            chRow.VALUE = value
            ' This child resets only VALUE1 to VALUE8, not the twenty-three fields cleared for
            ' ADRS_CHKIDINTERNCOM.
            chRow.VALUE1 = Nothing
            chRow.VALUE2 = Nothing
            chRow.VALUE3 = Nothing
            chRow.VALUE4 = Nothing
            chRow.VALUE5 = Nothing
            chRow.VALUE6 = Nothing
            chRow.VALUE7 = Nothing
            chRow.VALUE8 = Nothing
          End If
          chRow = Nothing
        End Set
      End Property
      Public ReadOnly Property ADRS_COPYTORELA_DESC As String
        Get
          Return Me.ADRS_COPYTORELA_Row.VALUE
        End Get
      End Property
      ''' <summary>
      ''' One-to-one accessor for ADRS_EMAIL; a row is created and linked by REFPKEY when none
      ''' exists.
      ''' </summary>
      Public ReadOnly Property ADRS_EMAIL_Row As FRMOST02View.ADRS_EMAILTable.ADRS_EMAILRow
        Get
          '//Child is an OneToOne-Relation and can be initialized now, if not. Shortcuts could be defined too.
          '//Get the childtable
          Dim chCol As FRMOST02View.ADRS_EMAILTable = Me.GetSafeChildTableProperties("ADRS_EMAIL")
          Dim cRows As ModelRowCollection = chCol.IndexContainer.GetIndex(chCol.REFPKEYColumn).Rows(Me.PKEY)

          Dim result As FRMOST02View.ADRS_EMAILTable.ADRS_EMAILRow
          If (cRows.Count = 0) Then
            '//Create a new Row of this childtable, if none exists.
            result = CType(chCol.NewRow, FRMOST02View.ADRS_EMAILTable.ADRS_EMAILRow)
            result.PKEY = Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY
            chCol.AddRow(result)
          Else
            result = CType(cRows(0), FRMOST02View.ADRS_EMAILTable.ADRS_EMAILRow)
          End If
          Return result
        End Get
      End Property
      ''' <summary>
      ''' Value and description pair for ADRS_EMAIL, stored in VALUEDB and VALUE of the single child
      ''' row.
      ''' </summary>
      Public Property ADRS_EMAIL As String
        Get
          Return Me.ADRS_EMAIL_Row.VALUEDB
        End Get
        Set (value As String)
          '//Value holen
          Dim chRow As FRMOST02View.ADRS_EMAILTable.ADRS_EMAILRow = Me.ADRS_EMAIL_Row
          '//Value in der Childtable (DB) mit dem Wert in der übergebenen Variable vergleichen
          If (CommonFunctions.Compare.String.Invoke(chRow.VALUEDB, value) = False) Then
            ' Only VALUEDB and VALUE are updated here, and only when the value changed; no
            ' numbered VALUE fields are reset for this child.
            chRow.VALUEDB = value
            chRow.VALUE = value
          End If
          chRow = Nothing
        End Set
      End Property
      ''' <summary>
      ''' Returns VALUE, which after a write through ADRS_EMAIL equals the stored value.
      ''' </summary>
      Public ReadOnly Property ADRS_EMAIL_DESC As String
        Get
          Return Me.ADRS_EMAIL_Row.VALUE
        End Get
      End Property

    End Class


  End Class

End Class

End Namespace
