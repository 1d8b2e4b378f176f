' Defines an in-memory table model for _PAIN_PAIN rows and a view over it. _PAIN_PAINTable holds
' five string columns with PKEY as primary key, and _PAIN_PAINView exposes four of them through
' its own prefixed view columns. When the table is built under an ADRSTable parent, it also
' creates three child tables and links each child's REFPKEY to its own PKEY. Row objects follow
' that link through an index on REFPKEY and create absent child rows on demand with fresh GUID
' keys. The two user child tables share one thirteen-column layout, and _PAIN_PAINRowView reads
' and writes table values through the view's columns.
Imports System.ComponentModel
Imports ObroFen.Data

Namespace BaseTypes.PO.ADRS


#Region "Public Class _PAIN_PAINView"

Partial Public Class [_PAIN_PAINView]
  Inherits ObroFen.Data.Specialized.ModelView


#Region "ModelColumns"

  ''' <summary>
  ''' View-level columns, one for each mapped table column. They stay Nothing until CreateColumns
  ''' assigns them, so the properties below return Nothing and the row-view accessors cannot work
  ''' before CreateColumns has run.
  ''' </summary>
  Protected __PAIN_PAIN_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  ''' <summary>
  ''' Maps the table's PKEY, which is the primary key. Writes through the row view's _PAIN_PAIN_PKEY
  ''' therefore change the key column itself.
  ''' </summary>
  Protected __PAIN_PAIN_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected __PAIN_PAIN_CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected __PAIN_PAIN_PATTERNPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)

#End Region


#Region "New Constructors"

  ''' <remarks>
  ''' erzeugt neue instanz von _PAIN_PAINView
  ''' </remarks>
  Public Sub New(ByVal mt As [_PAIN_PAINView].[_PAIN_PAINTable])

    ' Root view over the table, with no parent row; CreateView picks this constructor when it gets
    ' no parent row. The name passed here matches the key CreateColumns uses to look the table up
    ' in _tables, so keep the two in step.
    MyBase.New("_PAIN_PAIN", mt)

  End Sub

  ''' <summary>
  ''' erzeugt neue instanz von _PAIN_PAINView mit ADRSView als Parent
  ''' </summary>
  Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)

    ' Builds the view as the child side of relation, scoped to one parent row. CreateView selects
    ' this overload when the parent is an ADRSView.ADRSRowView.
    MyBase.New("_PAIN_PAIN", parentRow, relation)

  End Sub

  ''' <summary>
  ''' erzeugt neue instanz von _PAIN_PAINView mit ADRSTable.ADRSRow als Parent
  ''' </summary>
  Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)

    ' Same as the row-view overload, but for a raw ADRSTable.ADRSRow parent. Callers holding
    ' either the table row or its view wrapper can therefore open the child view.
    MyBase.New("_PAIN_PAIN", parentRow, relation)

  End Sub

  ''' <summary>
  ''' erzeugt neue instanz von _PAIN_PAINView mit _PAIN_PAINView als Parent
  ''' </summary>
  Public Sub New(ByVal parentRow As [_PAIN_PAINView].[_PAIN_PAINRowView], ByVal relation As ObroFen.Data.ModelRelation)

    ' Overload for a parent that is itself a _PAIN_PAIN row view; CreateView routes
    ' _PAIN_PAINRowView parents here.
    MyBase.New("_PAIN_PAIN", parentRow, relation)

  End Sub

  ''' <summary>
  ''' erzeugt neue instanz von _PAIN_PAINView mit _PAIN_PAINTable._PAIN_PAINRow als Parent
  ''' </summary>
  Public Sub New(ByVal parentRow As [_PAIN_PAINView].[_PAIN_PAINTable].[_PAIN_PAINRow], ByVal relation As ObroFen.Data.ModelRelation)

    ' Overload for a raw _PAIN_PAINRow parent, the table-row counterpart of the previous
    ' constructor.
    MyBase.New("_PAIN_PAIN", parentRow, relation)

  End Sub

#End Region


#Region "Create Columns"

  ''' <summary>
  ''' Builds the view's columns from the table stored under _PAIN_PAIN. The DirectCast throws
  ''' InvalidCastException if that entry is not a _PAIN_PAINTable. Each view column gets a prefixed
  ''' name and wraps the matching table column, so reads and writes on the view land in the table.
  ''' </summary>
  Protected Overrides Sub CreateColumns()

    ' Variablen für die ansprechbaren Spaltenobjekte instanzieren
    Dim columnListTable As [_PAIN_PAINView].[_PAIN_PAINTable] = DirectCast(_tables.Value("_PAIN_PAIN"), [_PAIN_PAINView].[_PAIN_PAINTable])

    ' The _PAIN_PAIN_ prefix keeps view column names such as _PAIN_PAIN_PKEY apart from the
    ' table's own PKEY.
    __PAIN_PAIN_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("_PAIN_PAIN_BEZEICHNUNG", columnListTable.BEZEICHNUNGColumn)
    ' Adding right after each assignment fixes the view's column order as BEZEICHNUNG, PKEY,
    ' CONTEXT, PATTERNPKEY. This differs from the table's order, where PKEY comes first.
    Columns.Add(__PAIN_PAIN_BEZEICHNUNGColumn)

    __PAIN_PAIN_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("_PAIN_PAIN_PKEY", columnListTable.PKEYColumn)
    Columns.Add(__PAIN_PAIN_PKEYColumn)

    __PAIN_PAIN_CONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("_PAIN_PAIN_CONTEXT", columnListTable.CONTEXTColumn)
    Columns.Add(__PAIN_PAIN_CONTEXTColumn)

    __PAIN_PAIN_PATTERNPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("_PAIN_PAIN_PATTERNPKEY", columnListTable.PATTERNPKEYColumn)
    ' REFPKEY gets no view column. It can be read or changed only through _PAIN_PAINRow.REFPKEY,
    ' not through the view.
    Columns.Add(__PAIN_PAIN_PATTERNPKEYColumn)


  End Sub

#End Region


#Region "ModelColumn Property"

  ''' <summary>
  ''' Returns the view column built in CreateColumns. _PAIN_PAINRowView casts it to the
  ''' single-argument ModelColumn form to read and write values.
  ''' </summary>
  Public ReadOnly Property _PAIN_PAIN_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return __PAIN_PAIN_BEZEICHNUNGColumn
    End Get
  End Property

  Public ReadOnly Property _PAIN_PAIN_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return __PAIN_PAIN_PKEYColumn
    End Get
  End Property

  Public ReadOnly Property _PAIN_PAIN_CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return __PAIN_PAIN_CONTEXTColumn
    End Get
  End Property

  Public ReadOnly Property _PAIN_PAIN_PATTERNPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return __PAIN_PAIN_PATTERNPKEYColumn
    End Get
  End Property


#End Region


#Region "Überschriebene Methoden"

  ''' <summary>
  ''' neuer Row
  ''' </summary>
  ''' <param name="innerRow">ModelRowBase</param>
  ''' <returns>_PAIN_PAINView._PAIN_PAINRowView</returns>
  Protected Overrides Function [NewRow](ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

    ' Wraps each inner table row in a _PAIN_PAINRowView bound to this view. The DirectCast throws
    ' InvalidCastException if the inner row belongs to a different row type.
    Return New [_PAIN_PAINView].[_PAIN_PAINRowView](Me, DirectCast(innerRow, [_PAIN_PAINView].[_PAIN_PAINTable].[_PAIN_PAINRow]))

  End Function

  ''' <summary>
  ''' gibt den Typ des Zeilenobjekts zurück
  ''' </summary>
  Public Overrides ReadOnly Property RowType As System.Type
    Get
      ' Reports the wrapper type, not the table row type. The view thus answers _PAIN_PAINRowView,
      ' while the table reports _PAIN_PAINRow.
      Return GetType([_PAIN_PAINView].[_PAIN_PAINRowView])
    End Get
  End Property

#End Region


  ''' <summary>
  ''' Table for _PAIN_PAIN rows. The public constructor with an ADRSTable parent builds three child
  ''' tables and their relations. The protected one, which Clone uses, builds the columns alone.
  ''' </summary>
  Public Class [_PAIN_PAINTable]

    Inherits ObroFen.Data.Specialized.ModelTable

#Region "ModelColumns"

    ''' <summary>
    ''' Column objects are created in each constructor and registered by AddColumns. Being ReadOnly,
    ''' they can be set only there. Row properties reach them by casting _container to this type.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly PATTERNPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

#End Region


#Region "New Constructors"

    ''' <summary>
    ''' erzeugt neue instanz von _PAIN_PAINTable
    ''' </summary>
    Protected Sub New()

      ' Registers under the same name as the public constructor but with no parent. It skips
      ' CreateChildTables and CreateRelation, so a table built here has no child tables or
      ' relations.
      MyBase.New("_PAIN_PAIN")

      ' IsPKey marks PKEY as the primary key. InitRow fills whatever the base reports as
      ' PrimaryKeyColumn, and PKEY is the only column flagged this way.
      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
      BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("BEZEICHNUNG")
      CONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("CONTEXT")
      PATTERNPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PATTERNPKEY")
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY")

      ' Spalten hinzufügen
      AddColumns()

      'Tabelle initialisieren
      InitClass()

    End Sub

    ''' <summary>
    ''' erzeugt neue instanz von _PAIN_PAINTable mit ADRSTable als parent
    ''' </summary>
    Public Sub New(ByVal parentTable As ADRSView.[ADRSTable])
      ' Registers under _PAIN_PAIN with ADRSTable as parent. The steps below run in a fixed order:
      ' columns, then child tables, then relations, then InitClass.
      MyBase.New("_PAIN_PAIN", parentTable)

      ' The column set is built exactly as in the protected constructor. Any column change must be
      ' made in both constructors and in AddColumns.
      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
      BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("BEZEICHNUNG")
      CONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("CONTEXT")
      PATTERNPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PATTERNPKEY")
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY")

      ' Spalten hinzufügen
      AddColumns()

      'child tabels erzeugen
      CreateChildTables()

      'create relations
      Dim rel As ObroFen.Data.ModelRelation
      ' Each relation links this table's PKEY to the REFPKEY of one child table, the same key pair
      ' the row properties look up through an index. The Column lookups find the child tables by
      ' name, so CreateChildTables must have run before this line.
      rel = CreateRelation("PAIN_PAINST01", Columns.Column("PKEY"), Column("_PAIN_PAINST01", "REFPKEY"), True)
      ' Links _PAIN_USERDATAENIDBER. The row accessor for this table works with only the first
      ' matching child.
      rel = CreateRelation("PAIN_USERDATAENIDBER", Columns.Column("PKEY"), Column("_PAIN_USERDATAENIDBER", "REFPKEY"), True)
      ' Same PKEY-to-REFPKEY link, for _PAIN_USERDATZUIDBER.
      rel = CreateRelation("PAIN_USERDATZUIDBER", Columns.Column("PKEY"), Column("_PAIN_USERDATZUIDBER", "REFPKEY"), True)


      'Tabelle initialisieren
      InitClass()

    End Sub

#End Region

#Region "Klon erzeugen"

    ''' <summary>
    ''' erzeugt einen Klon der Tabelle (ohne Daten)
    ''' </summary>
    Public Overrides Function [Clone]() As ObroFen.Data.ModelTable

      ' Clones through the protected constructor, so the copy starts with the five columns and no
      ' rows. InitClone completes it, and no child tables or relations are built on this path.
      Return [InitClone](New [_PAIN_PAINView].[_PAIN_PAINTable])

    End Function

#End Region

#Region "create Model"

    ''' <summary>
    ''' füllt die Tabelle mit Spalten
    ''' </summary>
    Protected Sub AddColumns()

      ' The registration order PKEY, BEZEICHNUNG, CONTEXT, PATTERNPKEY, REFPKEY sets the table's
      ' column order. Both constructors call this once, before InitClass.
      Columns.Add(PKEYColumn)
      Columns.Add(BEZEICHNUNGColumn)
      Columns.Add(CONTEXTColumn)
      Columns.Add(PATTERNPKEYColumn)
      Columns.Add(REFPKEYColumn)

    End Sub

    ''' <summary>
    ''' erzeugt die Kindtabellen
    ''' </summary>
    Protected Overridable Sub CreateChildTables()

      ' Each child table is constructed with this table as its parent, and the constructor's
      ' relation step then finds them by name. A derived table overriding this must still provide
      ' tables named _PAIN_PAINST01, _PAIN_USERDATAENIDBER and _PAIN_USERDATZUIDBER with a REFPKEY
      ' column, or those lookups will not find them.
      Dim dummy As _PAIN_PAINST01View._PAIN_PAINST01Table
      dummy = New _PAIN_PAINST01View._PAIN_PAINST01Table(Me)
      Dim dummy2 As [_PAIN_PAINView].[_PAIN_USERDATAENIDBERTable]
      dummy2 = New [_PAIN_PAINView].[_PAIN_USERDATAENIDBERTable](Me)
      Dim dummy3 As [_PAIN_PAINView].[_PAIN_USERDATZUIDBERTable]
      dummy3 = New [_PAIN_PAINView].[_PAIN_USERDATZUIDBERTable](Me)
    End Sub
#End Region

#Region "neuer View (Parent)"

    ''' <summary>
    ''' erzeugt einen neuen View auf diese Tabelle
    ''' </summary>
    Public Overrides Function [CreateView](ByVal parentRelation As ObroFen.Data.ModelRelation,
                                           ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

      ' Chooses the view constructor from the runtime type of parentRow. No parent gives a root
      ' view, and the four known parent row types give a child view scoped by parentRelation. For
      ' example, an ADRSTable.ADRSRow takes the third branch and the raw-row overload.
      If parentRow Is Nothing Then
        Return New [_PAIN_PAINView](Me)
      ElseIf TypeOf parentRow Is ADRSView.[ADRSRowView] Then
        Return New [_PAIN_PAINView](DirectCast(parentRow, ADRSView.[ADRSRowView]), parentRelation)
      ElseIf TypeOf parentRow Is ADRSView.[ADRSTable].[ADRSRow] Then
        Return New [_PAIN_PAINView](DirectCast(parentRow, ADRSView.[ADRSTable].[ADRSRow]), parentRelation)
      ElseIf TypeOf parentRow Is [_PAIN_PAINView].[_PAIN_PAINRowView] Then
        Return New [_PAIN_PAINView](DirectCast(parentRow, [_PAIN_PAINView].[_PAIN_PAINRowView]), parentRelation)
      ElseIf TypeOf parentRow Is [_PAIN_PAINView].[_PAIN_PAINTable].[_PAIN_PAINRow] Then
        Return New [_PAIN_PAINView](DirectCast(parentRow, [_PAIN_PAINView].[_PAIN_PAINTable].[_PAIN_PAINRow]), parentRelation)
      Else
        ' Any other parent type is left to the base, which receives the same relation and row
        ' unchanged.
        Return MyBase.CreateView(parentRelation, parentRow)
      End If

    End Function

#End Region

#Region "New Row (dieser _PAIN_PAINView)"

    ''' <summary>
    ''' initialisiert eine Datenzeile nach dem Erzeugen
    ''' </summary>
    Protected Overrides Function [InitRow](ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

      ' Seeds the primary key with the row's RowIdentifier, so a row from NewRow has a key before
      ' anything else is set. The child-row properties below overwrite that value with a GUID on
      ' the child rows they create.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result

    End Function

    ''' <summary>
    ''' erzeugt eine neue [_PAIN_PAINTable].[_PAIN_PAINRow]
    ''' </summary>
    Public Overrides Function [NewRow]() As ObroFen.Data.ModelRowBase

      ' Creates the typed row and passes it through InitRow. This method does not call AddRow; the
      ' child-row properties below add their rows themselves after filling them.
      Return [InitRow](New [_PAIN_PAINView].[_PAIN_PAINTable].[_PAIN_PAINRow](Me))

    End Function

#End Region

#Region "Eigenschaften"

    ''' <summary>
    ''' gibt den Typ des Zeilenobjekts zurück
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        ' Table-level row type; the view's RowType reports the wrapper instead.
        Return GetType([_PAIN_PAINView].[_PAIN_PAINTable].[_PAIN_PAINRow])
      End Get
    End Property

    ''' <summary>
    ''' gibt den Tabellentyp zurück
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        ' DynamicTable sets this table apart from the two user tables below, which report
        ' TableKindUserDefined.
        Return PatConstants.enumTableKind.DynamicTable
      End Get
    End Property

#End Region


#Region "Datenzeile"

    ''' <summary>
    ''' Typed row of _PAIN_PAINTable. Column properties cast _container to the table type on every
    ''' access, so the row must belong to a _PAIN_PAINTable. The child-row properties locate
    ''' children through the REFPKEY index using this row's PKEY.
    ''' </summary>
    Public Class [_PAIN_PAINRow]
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' erzeugt neue instanz von _PAIN_PAINRow
      ''' </summary>
      Public Sub New(ByVal table As [_PAIN_PAINView].[_PAIN_PAINTable])
        MyBase.New(table)
      End Sub


#Region "Properties"

      ''' <summary>
      ''' The child-row properties search for and create children by this value. They therefore see
      ''' only children whose REFPKEY equals the current PKEY.
      ''' </summary>
      Public Property PKEY As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_PAINView].[_PAIN_PAINTable]).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_PAINView].[_PAIN_PAINTable]).PKEYColumn, value)
        End Set
      End Property

      Public Property BEZEICHNUNG As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_PAINView].[_PAIN_PAINTable]).BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_PAINView].[_PAIN_PAINTable]).BEZEICHNUNGColumn, value)
        End Set
      End Property

      Public Property CONTEXT As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_PAINView].[_PAIN_PAINTable]).CONTEXTColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_PAINView].[_PAIN_PAINTable]).CONTEXTColumn, value)
        End Set
      End Property

      Public Property PATTERNPKEY As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_PAINView].[_PAIN_PAINTable]).PATTERNPKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_PAINView].[_PAIN_PAINTable]).PATTERNPKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_PAINView].[_PAIN_PAINTable]).REFPKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_PAINView].[_PAIN_PAINTable]).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' gibt die Kindzeile _PAIN_PAINST01 mit dem angegebenen Index zurück, legt sie bei Bedarf an
      ''' </summary>
      Default Public ReadOnly Property _PAIN_PAINST01_Row(ByVal rowIndex As System.Int32, Optional ByVal ensureRow As System.Boolean = False) As _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row
        Get
          ' Returns the child row at position rowIndex among the _PAIN_PAINST01 rows whose REFPKEY
          ' equals this PKEY. With ensureRow False, an absent position yields Nothing; with True,
          ' rows are appended until it exists. Example: one child exists and rowIndex is 3, so
          ' rows with IDX 1, 2 and 3 are added and the last one, IDX 3, is returned.
          Dim row As _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row
          ' The child table is fetched by name on each call.
          Dim childTable As _PAIN_PAINST01View._PAIN_PAINST01Table = DirectCast(GetSafeChildTableProperties("_PAIN_PAINST01"), _PAIN_PAINST01View._PAIN_PAINST01Table)
          ' Uses the child table's index over REFPKEY to select this row's children. The order
          ' inside rows decides which child a given rowIndex selects.
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
          ' Count must exceed rowIndex for the position to exist. With three children, indexes 0
          ' to 2 are returned directly and 3 falls through.
          If rows.Count > rowIndex Then
            row = DirectCast(rows(rowIndex), _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row)
          ElseIf ensureRow Then
            ' The loop re-reads rows.Count after each AddRow, so it ends only because the indexed
            ' collection grows as matching rows are added. It adds at least one row, since this
            ' branch is reached only when Count <= rowIndex.
            Do
              row = DirectCast(childTable.NewRow(), _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row)
              ' A GUID in N format (32 hex digits, no hyphens) replaces the key InitRow set.
              row.PKEY = System.Guid.NewGuid().ToString("N")
              ' Setting REFPKEY to this row's PKEY is what places the new row in rows for the next
              ' Count check.
              row.REFPKEY = PKEY
              ' IDX takes the count before adding, so new rows continue the sequence from the
              ' existing number of children.
              row.IDX = rows.Count
              childTable.AddRow(row)
            Loop While rows.Count <= rowIndex
          Else
            ' Without ensureRow nothing is created, and callers must handle Nothing.
            row = Nothing
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' gibt alle Kindzeilen _PAIN_PAINST01 zurück
      ''' </summary>
      Public ReadOnly Property _PAIN_PAINST01_Rows As System.Collections.Generic.IEnumerable(Of _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row)
        Get
          ' Returns every _PAIN_PAINST01 child of this row through the same REFPKEY index, typed
          ' as _PAIN_PAINST01Row. Unlike the indexer, it never creates rows.
          Dim childTable As _PAIN_PAINST01View._PAIN_PAINST01Table = DirectCast(GetSafeChildTableProperties("_PAIN_PAINST01"), _PAIN_PAINST01View._PAIN_PAINST01Table)
          Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row)()
        End Get
      End Property

      ''' <summary>
      ''' gibt die Zeile der Usertabelle _PAIN_USERDATAENIDBER zurück, legt sie bei Bedarf an
      ''' </summary>
      Public ReadOnly Property _PAIN_USERDATAENIDBER_Row As [_PAIN_PAINView].[_PAIN_USERDATAENIDBERTable].[_PAIN_USERDATAENIDBERRow]
        Get
          ' Returns this row's _PAIN_USERDATAENIDBER row, creating and adding one if none exists,
          ' so even a read can change the child table. When several children share this PKEY, only
          ' the first in the index is used.
          Dim row As [_PAIN_PAINView].[_PAIN_USERDATAENIDBERTable].[_PAIN_USERDATAENIDBERRow]
          Dim childTable As [_PAIN_PAINView].[_PAIN_USERDATAENIDBERTable] = DirectCast(GetSafeChildTableProperties("_PAIN_USERDATAENIDBER"), [_PAIN_PAINView].[_PAIN_USERDATAENIDBERTable])
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count <> 0 Then
            row = DirectCast(rows(0), [_PAIN_PAINView].[_PAIN_USERDATAENIDBERTable].[_PAIN_USERDATAENIDBERRow])
          Else
            row = DirectCast(childTable.NewRow(), [_PAIN_PAINView].[_PAIN_USERDATAENIDBERTable].[_PAIN_USERDATAENIDBERRow])
            ' New rows get a GUID key and this row's PKEY as REFPKEY. IDX is not set here, unlike
            ' on _PAIN_PAINST01 rows.
            row.PKEY = System.Guid.NewGuid().ToString("N")
            row.REFPKEY = PKEY
            childTable.AddRow(row)
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Reads VALUEDB of the user row. Because the getter goes through _PAIN_USERDATAENIDBER_Row,
      ''' reading it on a row without a user row creates one.
      ''' </summary>
      Public Property _PAIN_USERDATAENIDBER As System.String
        Get
          Return _PAIN_USERDATAENIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As System.String)
          ' With evaluates the row property once, so the lookup-or-create runs a single time for
          ' the compare and both writes.
          With _PAIN_USERDATAENIDBER_Row
            ' Writes only when the new value differs from VALUEDB, and then copies it into both
            ' VALUEDB and VALUE. Example: with VALUEDB "A" and VALUE "Alpha", setting "A" changes
            ' nothing and _DESC still returns "Alpha"; setting "B" makes both "B".
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE of the same user row, which the setter keeps equal to VALUEDB unless VALUE
      ''' is written directly on the row. Reading it also creates the row if absent.
      ''' </summary>
      Public ReadOnly Property _PAIN_USERDATAENIDBER_DESC As System.String
        Get
          Return _PAIN_USERDATAENIDBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' gibt die Zeile der Usertabelle _PAIN_USERDATZUIDBER zurück, legt sie bei Bedarf an
      ''' </summary>
      Public ReadOnly Property _PAIN_USERDATZUIDBER_Row As [_PAIN_PAINView].[_PAIN_USERDATZUIDBERTable].[_PAIN_USERDATZUIDBERRow]
        Get
          ' Same get-or-create logic as _PAIN_USERDATAENIDBER_Row, applied to
          ' _PAIN_USERDATZUIDBER: the first child by REFPKEY, or a new row with a GUID key added
          ' to the child table.
          Dim row As [_PAIN_PAINView].[_PAIN_USERDATZUIDBERTable].[_PAIN_USERDATZUIDBERRow]
          Dim childTable As [_PAIN_PAINView].[_PAIN_USERDATZUIDBERTable] = DirectCast(GetSafeChildTableProperties("_PAIN_USERDATZUIDBER"), [_PAIN_PAINView].[_PAIN_USERDATZUIDBERTable])
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count <> 0 Then
            row = DirectCast(rows(0), [_PAIN_PAINView].[_PAIN_USERDATZUIDBERTable].[_PAIN_USERDATZUIDBERRow])
          Else
            row = DirectCast(childTable.NewRow(), [_PAIN_PAINView].[_PAIN_USERDATZUIDBERTable].[_PAIN_USERDATZUIDBERRow])
            row.PKEY = System.Guid.NewGuid().ToString("N")
            row.REFPKEY = PKEY
            childTable.AddRow(row)
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Same change-only write of VALUEDB and VALUE as the _PAIN_USERDATAENIDBER property. Reading
      ''' it also creates the user row if absent.
      ''' </summary>
      Public Property _PAIN_USERDATZUIDBER As System.String
        Get
          Return _PAIN_USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As System.String)
          With _PAIN_USERDATZUIDBER_Row
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' VALUE of the _PAIN_USERDATZUIDBER row; the first access creates that row.
      ''' </summary>
      Public ReadOnly Property _PAIN_USERDATZUIDBER_DESC As System.String
        Get
          Return _PAIN_USERDATZUIDBER_Row.VALUE
        End Get
      End Property

#End Region


    End Class

#End Region

  End Class

#Region "User table _PAIN_USERDATAENIDBER Tabelle"

  ''' <summary>
  ''' User table with a key, a REFPKEY link to its _PAIN_PAIN parent, an Int32 IDX, and two groups
  ''' of five string columns with matching suffixes. _PAIN_PAINRow treats it as one row per parent
  ''' and works only with VALUE and VALUEDB.
  ''' </summary>
  Public Class [_PAIN_USERDATAENIDBERTable]
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "ModelColumns"

    ''' <summary>
    ''' Created the same way in both constructors and registered by AddColumns in this declaration
    ''' order.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    ''' <summary>
    ''' The only non-string column.
    ''' </summary>
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
    Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

#End Region

#Region "New Constructors"

    ''' <summary>
    ''' erzeugt neue instanz von [_PAIN_USERDATAENIDBERTable]
    ''' </summary>
    Protected Sub New()
      ' Parameterless form, used by Clone. It builds columns only and attaches no parent.
      MyBase.New("_PAIN_USERDATAENIDBER")

      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY")
      ' IDX is the one column given a second constructor argument, 0. The code in _PAIN_PAINRow
      ' that creates these rows never sets IDX.
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
      IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID")
      IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC")
      IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE")
      IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM")
      IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB")
      VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE")
      VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC")
      VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE")
      VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
      VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB")


      ' Spalten hinzufügen
      AddColumns()

      'Tabelle initialisieren
      InitClass()

    End Sub

    ''' <summary>
    ''' erzeugt neue instanz von [_PAIN_USERDATAENIDBERTable] mit _PAIN_PAIN als Parent
    ''' </summary>
    Public Sub New(ByVal parentTable As [_PAIN_PAINView].[_PAIN_PAINTable])
      ' Attaches to a _PAIN_PAINTable parent; this is the constructor CreateChildTables calls. It
      ' builds no child tables or relations of its own.
      MyBase.New("_PAIN_USERDATAENIDBER", parentTable)

      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY")
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
      IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID")
      IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC")
      IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE")
      IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM")
      IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB")
      VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE")
      VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC")
      VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE")
      VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
      VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB")

      ' Spalten hinzufügen
      AddColumns()


      'Tabelle initialisieren
      InitClass()

    End Sub

#End Region

#Region "Klon erzeugen"

    ''' <summary>
    ''' erzeugt einen Klon der Tabelle (ohne Daten)
    ''' </summary>
    Public Overrides Function [Clone]() As ObroFen.Data.ModelTable
      ' Clone goes through the parentless constructor, so the copy is built without a parent table
      ' before InitClone runs.
      Return [InitClone](New [_PAIN_USERDATAENIDBERTable])
    End Function

#End Region

#Region "create Model"

    ''' <summary>
    ''' füllt die Tabelle mit Spalten
    ''' </summary>
    Protected Sub AddColumns()

      ' This order sets the column order. Keep it in step with the field declarations and both
      ' constructors.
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

#End Region

#Region "New Row (_PAIN_USERDATAENIDBERTable._PAIN_USERDATAENIDBERRow)"

    ''' <summary>
    ''' initialisiert eine Datenzeile nach dem Erzeugen
    ''' </summary>
    Protected Overrides Function [InitRow](ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

      ' Gives each new row its RowIdentifier as primary key. _PAIN_PAINRow replaces that with a
      ' GUID right after NewRow.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result

    End Function

    ''' <summary>
    ''' erzeugt eine neue [_PAIN_USERDATAENIDBERTable].[_PAIN_USERDATAENIDBERRow]
    ''' </summary>
    Public Overrides Function [NewRow]() As ObroFen.Data.ModelRowBase
      ' Returns an initialized row that is not yet added. _PAIN_PAINRow calls AddRow itself after
      ' setting the keys.
      Return [InitRow](New [_PAIN_USERDATAENIDBERTable].[_PAIN_USERDATAENIDBERRow](Me))

    End Function

#End Region

#Region "Eigenschaften"

    ''' <summary>
    ''' gibt den Typ des Zeilenobjekts zurück
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType([_PAIN_USERDATAENIDBERTable].[_PAIN_USERDATAENIDBERRow])
      End Get
    End Property


    ''' <summary>
    ''' Die tabelle ist userdefined, deshalb TableKindUserDefined angeben
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        ' TableKindUserDefined sets this table apart from the DynamicTable parent.
        Return PatConstants.enumTableKind.TableKindUserDefined
      End Get
    End Property

#End Region

#Region "Datenzeile"


    ''' <summary>
    ''' Typed row; each property casts _container to _PAIN_USERDATAENIDBERTable on access.
    ''' </summary>
    Public Class [_PAIN_USERDATAENIDBERRow]
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      '''  erzeugt neue instanz von _PAIN_USERDATAENIDBERRow
      ''' </summary>
      Public Sub New(ByVal table As [_PAIN_USERDATAENIDBERTable])
        MyBase.New(table)
      End Sub

#Region "Properties"

      Public Property PKEY As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).REFPKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The creation path in _PAIN_PAINRow leaves this unset.
      ''' </summary>
      Public Property IDX As System.Int32
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).IDXColumn)
        End Get
        Set(ByVal value As System.Int32)
          [Set](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).IDXColumn, value)
        End Set
      End Property

      Public Property ID As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).IDColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).IDFICColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).IDQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).IDDBColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Description value. The parent's setter writes it together with VALUEDB, and the parent's
      ''' _DESC property reads it.
      ''' </summary>
      Public Property VALUE As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).VALUEColumn)
        End Get
        Set(ByVal newValue As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).VALUEColumn, newValue)
        End Set
      End Property

      Public Property VALUEFIC As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Stored value that the parent's setter compares against before writing.
      ''' </summary>
      Public Property VALUEDB As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATAENIDBERTable]).VALUEDBColumn, value)
        End Set
      End Property

#End Region

    End Class

#End Region

  End Class

#End Region

#Region "User table _PAIN_USERDATZUIDBER Tabelle"

  ''' <summary>
  ''' Same thirteen-column layout and behavior as _PAIN_USERDATAENIDBERTable, registered under
  ''' _PAIN_USERDATZUIDBER. A change to one layout does not carry over to the other.
  ''' </summary>
  Public Class [_PAIN_USERDATZUIDBERTable]
    Inherits ObroFen.Data.Specialized.ModelTable


#Region "ModelColumns"

    ''' <summary>
    ''' Declared in the same order as the sibling user table, which AddColumns follows.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
    Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

#End Region

#Region "New Constructors"

    ''' <summary>
    ''' erzeugt neue instanz von [_PAIN_USERDATZUIDBERTable]
    ''' </summary>
    Protected Sub New()
      ' Parameterless constructor, used by Clone.
      MyBase.New("_PAIN_USERDATZUIDBER")

      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY")
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
      IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID")
      IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC")
      IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE")
      IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM")
      IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB")
      VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE")
      VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC")
      VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE")
      VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
      VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB")


      ' Spalten hinzufügen
      AddColumns()

      'Tabelle initialisieren
      InitClass()

    End Sub


    ''' <summary>
    ''' erzeugt neue instanz von [_PAIN_USERDATZUIDBERTable] mit _PAIN_PAIN als Parent
    ''' </summary>
    Public Sub New(ByVal parentTable As [_PAIN_PAINView].[_PAIN_PAINTable])
      ' Called by CreateChildTables with the _PAIN_PAIN table as parent. The relation to it is
      ' created by that parent table.
      MyBase.New("_PAIN_USERDATZUIDBER", parentTable)

      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY")
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
      IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID")
      IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC")
      IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE")
      IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM")
      IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB")
      VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE")
      VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC")
      VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE")
      VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
      VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB")

      ' Spalten hinzufügen
      AddColumns()


      'Tabelle initialisieren
      InitClass()

    End Sub

#End Region

#Region "Klon erzeugen"

    ''' <summary>
    ''' erzeugt einen Klon der Tabelle (ohne Daten)
    ''' </summary>
    Public Overrides Function [Clone]() As ObroFen.Data.ModelTable
      ' Copy built without a parent and completed by InitClone.
      Return [InitClone](New [_PAIN_USERDATZUIDBERTable])
    End Function

#End Region

#Region "create Model"

    ''' <summary>
    ''' füllt die Tabelle mit Spalten
    ''' </summary>
    Protected Sub AddColumns()

      ' Column order matches the sibling user table.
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

#End Region

#Region "New Row ([_PAIN_USERDATZUIDBERTable]._PAIN_USERDATZUIDBERRow)"

    ''' <summary>
    ''' initialisiert eine Datenzeile nach dem Erzeugen
    ''' </summary>
    Protected Overrides Function [InitRow](ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' RowIdentifier seeds the key until the creating code sets a GUID.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result

    End Function

    ''' <summary>
    ''' erzeugt eine neue [_PAIN_USERDATZUIDBERTable]._PAIN_USERDATZUIDBERRow
    ''' </summary>
    Public Overrides Function [NewRow]() As ObroFen.Data.ModelRowBase
      ' Not added to the table here; the caller adds it.
      Return [InitRow](New [_PAIN_USERDATZUIDBERTable].[_PAIN_USERDATZUIDBERRow](Me))

    End Function

#End Region

#Region "Eigenschaften"

    ''' <summary>
    ''' gibt den Typ des Zeilenobjekts zurück
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType([_PAIN_USERDATZUIDBERTable].[_PAIN_USERDATZUIDBERRow])
      End Get
    End Property

    ''' <summary>
    ''' Die tabelle ist userdefined, deshalb TableKindUserDefined angeben
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.TableKindUserDefined
      End Get
    End Property

#End Region

#Region "Datenzeile"


    ''' <summary>
    ''' Typed row for _PAIN_USERDATZUIDBER. All accessors go through the column fields of the
    ''' containing table.
    ''' </summary>
    Public Class [_PAIN_USERDATZUIDBERRow]
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      '''  erzeugt neue instanz von _PAIN_USERDATZUIDBERRow
      ''' </summary>
      Public Sub New(ByVal table As [_PAIN_USERDATZUIDBERTable])
        MyBase.New(table)
      End Sub

#Region "Properties"

      Public Property PKEY As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).REFPKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As System.Int32
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).IDXColumn)
        End Get
        Set(ByVal value As System.Int32)
          [Set](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).IDXColumn, value)
        End Set
      End Property

      Public Property ID As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).IDColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).IDFICColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).IDQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).IDDBColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Kept equal to VALUEDB by the parent's setter.
      ''' </summary>
      Public Property VALUE As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).VALUEColumn)
        End Get
        Set(ByVal newValue As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).VALUEColumn, newValue)
        End Set
      End Property

      Public Property VALUEFIC As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Compared with the incoming value by the parent's setter.
      ''' </summary>
      Public Property VALUEDB As System.String
        Get
          Return [Get](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](DirectCast([_container], [_PAIN_USERDATZUIDBERTable]).VALUEDBColumn, value)
        End Set
      End Property

#End Region

    End Class

#End Region

  End Class

#End Region


#Region "Public Class _PAIN_PAINRowView"

  Partial Public Class [_PAIN_PAINRowView]
    Inherits ObroFen.Data.ModelRowView


#Region "Properties"

    ''' <summary>
    ''' DisplayName shows the table column name BEZEICHNUNG instead of the prefixed property name
    ''' wherever ComponentModel metadata is read, such as data-bound grids.
    ''' </summary>
    <DisplayName("BEZEICHNUNG")>
    Public Property _PAIN_PAIN_BEZEICHNUNG As System.String
      Get
        ' Reads through the owning _PAIN_PAINView's view column, cast to the single-argument
        ' ModelColumn form. _container must be a _PAIN_PAINView whose CreateColumns has run, or
        ' the column is Nothing.
        Return [Get](DirectCast(DirectCast(_container, [_PAIN_PAINView])._PAIN_PAIN_BEZEICHNUNGColumn, ObroFen.Data.Generic.ModelColumn(Of System.String)))
      End Get
      Set(value As System.String)
        ' Writes through the same view column, which wraps the table's BEZEICHNUNG column.
        [Set](DirectCast(DirectCast(_container, [_PAIN_PAINView])._PAIN_PAIN_BEZEICHNUNGColumn, ObroFen.Data.Generic.ModelColumn(Of System.String)), value)
      End Set
    End Property

    ''' <summary>
    ''' Editing this property changes the key that the _PAIN_PAINRow child lookups search by.
    ''' </summary>
    <DisplayName("PKEY")>
    Public Property _PAIN_PAIN_PKEY As System.String
      Get
        Return [Get](DirectCast(DirectCast(_container, [_PAIN_PAINView])._PAIN_PAIN_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of System.String)))
      End Get
      Set(value As System.String)
        [Set](DirectCast(DirectCast(_container, [_PAIN_PAINView])._PAIN_PAIN_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of System.String)), value)
      End Set
    End Property

    ''' <summary>
    ''' Wraps the table's CONTEXT column through the view column of the same name.
    ''' </summary>
    <DisplayName("CONTEXT")>
    Public Property _PAIN_PAIN_CONTEXT As System.String
      Get
        Return [Get](DirectCast(DirectCast(_container, [_PAIN_PAINView])._PAIN_PAIN_CONTEXTColumn, ObroFen.Data.Generic.ModelColumn(Of System.String)))
      End Get
      Set(value As System.String)
        [Set](DirectCast(DirectCast(_container, [_PAIN_PAINView])._PAIN_PAIN_CONTEXTColumn, ObroFen.Data.Generic.ModelColumn(Of System.String)), value)
      End Set
    End Property

    ''' <summary>
    ''' Wraps the table's PATTERNPKEY column; like the others, it reads and writes through the view.
    ''' </summary>
    <DisplayName("PATTERNPKEY")>
    Public Property _PAIN_PAIN_PATTERNPKEY As System.String
      Get
        Return [Get](DirectCast(DirectCast(_container, [_PAIN_PAINView])._PAIN_PAIN_PATTERNPKEYColumn, ObroFen.Data.Generic.ModelColumn(Of System.String)))
      End Get
      Set(value As System.String)
        [Set](DirectCast(DirectCast(_container, [_PAIN_PAINView])._PAIN_PAIN_PATTERNPKEYColumn, ObroFen.Data.Generic.ModelColumn(Of System.String)), value)
      End Set
    End Property


#End Region

  End Class

#End Region

End Class

#End Region

End Namespace
