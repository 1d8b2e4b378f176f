' Models BV_DTABANKBER rows in memory, together with six sub-tables of identical shape nested in
' the BV_DTABANKBERView partial class. When the main table is built under a P5ADRSTable parent, it
' creates each sub-table with itself as parent. It then ties its own PKEY to each sub-table's
' REFPKEY through a named relation. A BV_DTABANKBERRow exposes each sub-table as plain string
' properties; reading or writing one finds the sub-row whose REFPKEY equals the row's PKEY,
' creating and adding that sub-row on first use. In every table, NewRow sends the new row through
' InitRow, which fills the primary key from the row's RowIdentifier.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.PW.ADRS
Partial Public Class BV_DTABANKBERView
  Inherits ObroFen.Data.Specialized.ModelView


  ''' <summary>
  ''' Table of kind More with three columns: integer IDX with default 0, and string PKEY and REFPKEY
  ''' with default Nothing, where PKEY is the flagged primary key. The columns are public ReadOnly
  ''' fields so that the typed row, the relations and the index lookups can pass the column objects
  ''' directly to Get, Set and CreateRelation instead of searching by name.
  ''' </summary>
  Public Class BV_DTABANKBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
    ''' <summary>
    ''' PKEY is the value each sub-table row stores in its REFPKEY. The relations built in the
    ''' parent-aware constructor and the lookups in the row's *_Row properties both key on this
    ''' column.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    ''' <summary>
    ''' Nothing in this file assigns REFPKEY on a BV_DTABANKBER row, so a row keeps whatever value
    ''' the column holds when it is created.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)


    ''' <summary>
    ''' Parentless constructor, called by Clone. It registers the three columns and runs InitClass,
    ''' but it calls neither CreateChildTables nor CreateRelation, so an instance built this way has
    ''' no sub-tables and no relations of its own.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BV_DTABANKBER")
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      ' The With block sets IsPKey before the column is stored in the ReadOnly field. PKEY is the
      ' only column of this table flagged this way, and InitRow writes into the table's
      ' PrimaryKeyColumn.
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      ' AddColumns reads the three fields, so it must run after they are assigned. Called earlier,
      ' it would pass Nothing to Columns.Add, because the fields are still unassigned at that
      ' point.
      AddColumns()
      ' InitClass runs last in both constructors, once the column set is complete.
      InitClass()
    End Sub


    ''' <summary>
    ''' Builds the table under a P5ADRSTable parent and wires in its sub-tables. The steps run in a
    ''' fixed order. First the columns are created and added, then the six sub-tables are
    ''' constructed, then the relations that refer to both this table's PKEY and each sub-table's
    ''' REFPKEY are created, and InitClass runs last.
    ''' </summary>
    Public Sub New(parentTable As P5ADRSView.P5ADRSTable)
      MyBase.New("BV_DTABANKBER", parentTable)
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      AddColumns()
      ' CreateChildTables must come before the CreateRelation calls. Each relation looks up a
      ' sub-table's REFPKEY through Me.Column by sub-table name, and the sub-tables with those
      ' names are only constructed in this call.
      CreateChildTables()
      ' Each relation pairs this table's PKEY with one sub-table's REFPKEY, found by table name
      ' and column name. The relation name is the table name and the sub-table name joined by an
      ' underscore. A sub-row belongs to a BV_DTABANKBER row when its REFPKEY equals that row's
      ' PKEY; for example, a sub-row with REFPKEY "abc" sits under the row whose PKEY is "abc".
      ' The final True is passed identically for all six relations.
      CreateRelation("BV_DTABANKBER_DTABANKBEZBER", Me.Columns.Column("PKEY"), Me.Column("DTABANKBEZBER", "REFPKEY"), True)
      CreateRelation("BV_DTABANKBER_DTABANKSTRBER", Me.Columns.Column("PKEY"), Me.Column("DTABANKSTRBER", "REFPKEY"), True)
      CreateRelation("BV_DTABANKBER_DTABANKORTBER", Me.Columns.Column("PKEY"), Me.Column("DTABANKORTBER", "REFPKEY"), True)
      CreateRelation("BV_DTABANKBER_DTABANKLANDBER", Me.Columns.Column("PKEY"), Me.Column("DTABANKLANDBER", "REFPKEY"), True)
      CreateRelation("BV_DTABANKBER_DTABANKBLZBER", Me.Columns.Column("PKEY"), Me.Column("DTABANKBLZBER", "REFPKEY"), True)
      ' The six calls differ only in the sub-table name. Adding another sub-table means adding it
      ' here, in CreateChildTables and as a matching *_Row property on the row class, with the
      ' same name string in all three places.
      CreateRelation("BV_DTABANKBER_DTABANKKTONRBER", Me.Columns.Column("PKEY"), Me.Column("DTABANKKTONRBER", "REFPKEY"), True)
      InitClass()
    End Sub

    ''' <summary>
    ''' Returns a new, parentless table of the same type, built through the protected constructor,
    ''' and copies this table's Expressions and ExtendedProperties into it. This method copies
    ''' nothing else, so rows, the parent link, the sub-tables and the six relations are not carried
    ''' over by it.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New BV_DTABANKBERTable
      Me.Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function

    ''' <summary>
    ''' Adds the column fields to Columns in the order IDX, PKEY, REFPKEY. Each constructor calls it
    ''' once; a second call would pass the same column objects to Columns.Add again.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
    End Sub

    ''' <summary>
    ''' Constructs the six sub-tables, passing Me as parent each time. Each new object is assigned
    ''' to tmp and then replaced, so this class keeps no field for any of them. The row properties
    ''' reach the sub-tables through GetSafeChildTableProperties, and the relations reach them
    ''' through Me.Column, both by the name each sub-table passes to its base constructor. Because
    ''' the method is Overridable, a derived class can change which sub-tables are built, but the
    ''' constructor's CreateRelation calls still name all six.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim tmp As ObroFen.Data.ModelTable = New [DTABANKBEZBERTable](Me)
      tmp = New [DTABANKSTRBERTable](Me)
      tmp = New [DTABANKORTBERTable](Me)
      tmp = New [DTABANKLANDBERTable](Me)
      tmp = New [DTABANKBLZBERTable](Me)
      tmp = New [DTABANKKTONRBERTable](Me)
    End Sub

    ''' <summary>
    ''' Chooses a view constructor from the runtime type of parentRow. With no parent row, it builds
    ''' the view from this table alone. Otherwise four type tests select an overload: two for P5ADRS
    ''' rows or row views, and two for rows or row views of this table itself. Each of these
    ''' overloads also receives parentRelation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      If parentRow Is Nothing Then
        Return New BV_DTABANKBERView(Me)
      Else
        ' The tests run in this order and the first match returns, so a row that satisfied two
        ' tests would always reach the earlier overload.
        If TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
          Return New BV_DTABANKBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
          Return New BV_DTABANKBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is BV_DTABANKBERRowView Then
          Return New BV_DTABANKBERView(DirectCast(parentRow, BV_DTABANKBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_DTABANKBERTable.BV_DTABANKBERRow Then
          Return New BV_DTABANKBERView(DirectCast(parentRow, BV_DTABANKBERTable.BV_DTABANKBERRow), parentRelation)
        End If
      End If
      ' Reached only when parentRow is not Nothing and matched none of the four types; the base
      ' class then decides what view to build.
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    ''' <summary>
    ''' Stamps a new row before NewRow returns it: the row's RowIdentifier is written into the
    ''' table's PrimaryKeyColumn, and PKEY is the only column flagged IsPKey here. No other column
    ''' is touched, and the same row object is returned.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Creates a typed BV_DTABANKBERRow bound to this table and passes it through InitRow, so each
    ''' row from here starts with a primary key. The row is not added to the table here; the sub-row
    ''' getters below follow the pattern of NewRow, then setting keys, then a separate AddRow.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New [BV_DTABANKBERRow](Me))
    End Function

    ''' <summary>
    ''' Reports the typed row class, which must stay in step with the class NewRow constructs.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_DTABANKBERRow)
      End Get
    End Property

    ''' <summary>
    ''' This table reports More, while each of its six sub-tables reports SubTable.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return enumTableKind.More
      End Get
    End Property


    ''' <summary>
    ''' Typed row for BV_DTABANKBERTable. Its three column properties read and write through the
    ''' owning table's column fields. Each further group of three properties wraps one sub-table: a
    ''' *_Row property that finds or creates the one linked sub-row, a value property over that
    ''' sub-row's VALUEDB, and a read-only *_DESC property that returns its VALUE.
    ''' </summary>
    Public Class BV_DTABANKBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As [BV_DTABANKBERTable])
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Each column property casts the row's _container to BV_DTABANKBERTable to reach the column
      ''' field. A container of any other type would make CType throw an InvalidCastException.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return [Get](CType(_container, [BV_DTABANKBERTable]).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, [BV_DTABANKBERTable]).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' NewRow fills PKEY from RowIdentifier through InitRow. Every *_Row property below looks up
      ''' sub-rows by this value, so if PKEY changes after sub-rows exist, the next read finds no
      ''' sub-row whose REFPKEY equals the new value and creates a fresh one. The sub-rows under the
      ''' old value stay where they are.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return [Get](CType(_container, [BV_DTABANKBERTable]).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [BV_DTABANKBERTable]).PKEYColumn, value)
        End Set
      End Property


      Public Property REFPKEY As String
        Get
          Return [Get](CType(_container, [BV_DTABANKBERTable]).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [BV_DTABANKBERTable]).REFPKEYColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Finds or creates the DTABANKBEZBER sub-row linked to this row. It fetches the sub-table by
      ''' name, takes an index on the sub-table's REFPKEY column, and asks it for the rows whose
      ''' REFPKEY equals this row's PKEY. If any match, the first is returned. If none match, a new
      ''' sub-row is made with a fresh key, linked by REFPKEY and added to the sub-table. A read
      ''' therefore has a side effect: the first access for a row with no sub-row adds one, with
      ''' VALUE and VALUEDB not assigned by this code.
      ''' </summary>
      Public ReadOnly Property DTABANKBEZBER_Row As [DTABANKBEZBERTable].[DTABANKBEZBERRow]
        Get
          Dim child As [DTABANKBEZBERTable] = CType(GetSafeChildTableProperties("DTABANKBEZBER"), [DTABANKBEZBERTable])
          Dim result As [DTABANKBEZBERTable].[DTABANKBEZBERRow] = Nothing
          ' The index is keyed on the single column REFPKEY, the same column the constructor's
          ' relation ties to the parent's PKEY.
          Dim indexColumns As ObroFen.Data.ModelColumn() = {child.REFPKEYColumn}
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(indexColumns).Rows(PKEY)
          ' If several sub-rows share this PKEY, rows(0) is used and the others are never reached
          ' through these properties.
          If rows.Count <> 0 Then
            result = DirectCast(rows(0), [DTABANKBEZBERTable].[DTABANKBEZBERRow])
          Else
            ' NewRow has already written the sub-row's RowIdentifier into its primary key; the
            ' next line replaces it with a GUID.
            result = DirectCast(child.NewRow(), [DTABANKBEZBERTable].[DTABANKBEZBERRow])
            ' ToString("N") formats the GUID as 32 hexadecimal digits with no hyphens or braces,
            ' in the form 0f8fad5bd9cb469fa16570867728950e, so each created sub-row gets a key of
            ' fixed length 32.
            result.PKEY = Guid.NewGuid.ToString("N")
            ' Setting REFPKEY to this row's PKEY is what lets the index lookup above find this
            ' sub-row on the next access instead of creating another one.
            result.REFPKEY = PKEY
            ' AddRow runs only after both keys are set, so the row enters the sub-table already
            ' linked.
            child.AddRow(result)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Value property over the DTABANKBEZBER sub-row, whose getter returns VALUEDB. The setter
      ''' first fetches the sub-row, creating it if it is missing, even when the value turns out to
      ''' be unchanged. It then compares the new value with the existing VALUEDB using
      ''' Compare.String, and only if they differ does it write the same string to both VALUEDB and
      ''' VALUE.
      ''' </summary>
      Public Property DTABANKBEZ As String
        Get
          Return DTABANKBEZBER_Row.VALUEDB
        End Get
        Set(value As String)
          Dim rowEdit As [DTABANKBEZBERTable].[DTABANKBEZBERRow] = DTABANKBEZBER_Row
          ' Only VALUEDB is compared. Example: with VALUEDB "A" and VALUE "Alpha", setting "A"
          ' writes nothing and DTABANKBEZ_DESC still returns "Alpha". Setting "B" writes "B" to
          ' both columns, so DTABANKBEZ_DESC then returns "B".
          If Not ObroFen.Common.CommonFunctions.Compare.[String](rowEdit.VALUEDB, value) Then
            rowEdit.VALUEDB = value
            rowEdit.VALUE = value
          End If
        End Set
      End Property
      ''' <summary>
      ''' Returns the sub-row's VALUE, which the setter above keeps equal to VALUEDB; the two differ
      ''' only when VALUE is written directly on the sub-row. Like the getter, reading this property
      ''' creates the sub-row if none exists yet.
      ''' </summary>
      Public ReadOnly Property DTABANKBEZ_DESC As String
        Get
          Return DTABANKBEZBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Same find-or-create lookup as DTABANKBEZBER_Row, run against the DTABANKSTRBER sub-table,
      ''' which the constructor's BV_DTABANKBER_DTABANKSTRBER relation ties to this table's PKEY.
      ''' </summary>
      Public ReadOnly Property DTABANKSTRBER_Row As [DTABANKSTRBERTable].[DTABANKSTRBERRow]
        Get
          Dim child As [DTABANKSTRBERTable] = CType(GetSafeChildTableProperties("DTABANKSTRBER"), [DTABANKSTRBERTable])
          Dim result As [DTABANKSTRBERTable].[DTABANKSTRBERRow] = Nothing
          Dim indexColumns As ObroFen.Data.ModelColumn() = {child.REFPKEYColumn}
          ' The lookup runs on every access; no reference to the sub-row is kept on this row
          ' between calls.
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(indexColumns).Rows(PKEY)
          If rows.Count <> 0 Then
            result = DirectCast(rows(0), [DTABANKSTRBERTable].[DTABANKSTRBERRow])
          Else
            result = DirectCast(child.NewRow(), [DTABANKSTRBERTable].[DTABANKSTRBERRow])
            ' Each sub-row created here gets its own GUID, so the six sub-rows of one parent row
            ' carry six different PKEY values while sharing one REFPKEY, the parent's PKEY.
            result.PKEY = Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            child.AddRow(result)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Writes through to VALUEDB and VALUE of the DTABANKSTRBER sub-row together, skipping both
      ''' writes when VALUEDB already compares equal to the new value.
      ''' </summary>
      Public Property DTABANKSTR As String
        Get
          Return DTABANKSTRBER_Row.VALUEDB
        End Get
        Set(value As String)
          Dim rowEdit As [DTABANKSTRBERTable].[DTABANKSTRBERRow] = DTABANKSTRBER_Row
          If Not ObroFen.Common.CommonFunctions.Compare.[String](rowEdit.VALUEDB, value) Then
            rowEdit.VALUEDB = value
            rowEdit.VALUE = value
          End If
        End Set
      End Property
      ''' <summary>
      ''' Reads VALUE from the DTABANKSTRBER sub-row, creating the sub-row on first access just as
      ''' the DTABANKSTR getter does.
      ''' </summary>
      Public ReadOnly Property DTABANKSTR_DESC As String
        Get
          Return DTABANKSTRBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Find-or-create accessor for this row's DTABANKORTBER sub-row, linked to it by the
      ''' BV_DTABANKBER_DTABANKORTBER relation.
      ''' </summary>
      Public ReadOnly Property DTABANKORTBER_Row As [DTABANKORTBERTable].[DTABANKORTBERRow]
        Get
          Dim child As [DTABANKORTBERTable] = CType(GetSafeChildTableProperties("DTABANKORTBER"), [DTABANKORTBERTable])
          Dim result As [DTABANKORTBERTable].[DTABANKORTBERRow] = Nothing
          Dim indexColumns As ObroFen.Data.ModelColumn() = {child.REFPKEYColumn}
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(indexColumns).Rows(PKEY)
          If rows.Count <> 0 Then
            result = DirectCast(rows(0), [DTABANKORTBERTable].[DTABANKORTBERRow])
          Else
            result = DirectCast(child.NewRow(), [DTABANKORTBERTable].[DTABANKORTBERRow])
            result.PKEY = Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            ' The new sub-row is added to the DTABANKORTBER sub-table fetched above, never to this
            ' row's own table.
            child.AddRow(result)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Getter and setter pair over the DTABANKORTBER sub-row. The setter's comparison decides
      ''' only whether VALUEDB and VALUE are written; whether the sub-row is created depends on the
      ''' lookup alone.
      ''' </summary>
      Public Property DTABANKORT As String
        Get
          Return DTABANKORTBER_Row.VALUEDB
        End Get
        Set(value As String)
          Dim rowEdit As [DTABANKORTBERTable].[DTABANKORTBERRow] = DTABANKORTBER_Row
          If Not ObroFen.Common.CommonFunctions.Compare.[String](rowEdit.VALUEDB, value) Then
            rowEdit.VALUEDB = value
            rowEdit.VALUE = value
          End If
        End Set
      End Property
      ''' <summary>
      ''' Reads VALUE from the DTABANKORTBER sub-row, creating the sub-row if this row has none yet.
      ''' </summary>
      Public ReadOnly Property DTABANKORT_DESC As String
        Get
          Return DTABANKORTBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Find-or-create accessor for this row's DTABANKLANDBER sub-row, linked to it by the
      ''' BV_DTABANKBER_DTABANKLANDBER relation.
      ''' </summary>
      Public ReadOnly Property DTABANKLANDBER_Row As [DTABANKLANDBERTable].[DTABANKLANDBERRow]
        Get
          Dim child As [DTABANKLANDBERTable] = CType(GetSafeChildTableProperties("DTABANKLANDBER"), [DTABANKLANDBERTable])
          Dim result As [DTABANKLANDBERTable].[DTABANKLANDBERRow] = Nothing
          Dim indexColumns As ObroFen.Data.ModelColumn() = {child.REFPKEYColumn}
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(indexColumns).Rows(PKEY)
          If rows.Count <> 0 Then
            result = DirectCast(rows(0), [DTABANKLANDBERTable].[DTABANKLANDBERRow])
          Else
            result = DirectCast(child.NewRow(), [DTABANKLANDBERTable].[DTABANKLANDBERRow])
            ' As in the other accessors, the key set by InitRow is replaced, so sub-rows created
            ' through this property end up keyed by a GUID rather than by their RowIdentifier.
            result.PKEY = Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            child.AddRow(result)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Value property over the DTABANKLANDBER sub-row: the getter returns VALUEDB, and the setter
      ''' writes VALUEDB and VALUE only when VALUEDB differs from the new value.
      ''' </summary>
      Public Property DTABANKLAND As String
        Get
          Return DTABANKLANDBER_Row.VALUEDB
        End Get
        Set(value As String)
          Dim rowEdit As [DTABANKLANDBERTable].[DTABANKLANDBERRow] = DTABANKLANDBER_Row
          If Not ObroFen.Common.CommonFunctions.Compare.[String](rowEdit.VALUEDB, value) Then
            rowEdit.VALUEDB = value
            rowEdit.VALUE = value
          End If
        End Set
      End Property
      ''' <summary>
      ''' Reads VALUE from the DTABANKLANDBER sub-row; a first read on a row without one adds the
      ''' sub-row as a side effect.
      ''' </summary>
      Public ReadOnly Property DTABANKLAND_DESC As String
        Get
          Return DTABANKLANDBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Find-or-create accessor for this row's DTABANKBLZBER sub-row, linked to it by the
      ''' BV_DTABANKBER_DTABANKBLZBER relation.
      ''' </summary>
      Public ReadOnly Property DTABANKBLZBER_Row As [DTABANKBLZBERTable].[DTABANKBLZBERRow]
        Get
          Dim child As [DTABANKBLZBERTable] = CType(GetSafeChildTableProperties("DTABANKBLZBER"), [DTABANKBLZBERTable])
          Dim result As [DTABANKBLZBERTable].[DTABANKBLZBERRow] = Nothing
          Dim indexColumns As ObroFen.Data.ModelColumn() = {child.REFPKEYColumn}
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(indexColumns).Rows(PKEY)
          If rows.Count <> 0 Then
            result = DirectCast(rows(0), [DTABANKBLZBERTable].[DTABANKBLZBERRow])
          Else
            result = DirectCast(child.NewRow(), [DTABANKBLZBERTable].[DTABANKBLZBERRow])
            result.PKEY = Guid.NewGuid.ToString("N")
            ' REFPKEY takes this row's PKEY as it is at the moment of creation; the link is not
            ' updated later by this code.
            result.REFPKEY = PKEY
            child.AddRow(result)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Value property over the DTABANKBLZBER sub-row, with the same compare-then-write-both rule
      ''' as the other value setters.
      ''' </summary>
      Public Property DTABANKBLZ As String
        Get
          Return DTABANKBLZBER_Row.VALUEDB
        End Get
        Set(value As String)
          Dim rowEdit As [DTABANKBLZBERTable].[DTABANKBLZBERRow] = DTABANKBLZBER_Row
          If Not ObroFen.Common.CommonFunctions.Compare.[String](rowEdit.VALUEDB, value) Then
            rowEdit.VALUEDB = value
            rowEdit.VALUE = value
          End If
        End Set
      End Property
      ''' <summary>
      ''' Reads VALUE from the DTABANKBLZBER sub-row, creating the sub-row on first access.
      ''' </summary>
      Public ReadOnly Property DTABANKBLZ_DESC As String
        Get
          Return DTABANKBLZBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Find-or-create accessor for this row's DTABANKKTONRBER sub-row, linked to it by the
      ''' BV_DTABANKBER_DTABANKKTONRBER relation; it is the last of the six accessors, and all six
      ''' share one pattern.
      ''' </summary>
      Public ReadOnly Property DTABANKKTONRBER_Row As [DTABANKKTONRBERTable].[DTABANKKTONRBERRow]
        Get
          Dim child As [DTABANKKTONRBERTable] = CType(GetSafeChildTableProperties("DTABANKKTONRBER"), [DTABANKKTONRBERTable])
          Dim result As [DTABANKKTONRBERTable].[DTABANKKTONRBERRow] = Nothing
          Dim indexColumns As ObroFen.Data.ModelColumn() = {child.REFPKEYColumn}
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(indexColumns).Rows(PKEY)
          If rows.Count <> 0 Then
            result = DirectCast(rows(0), [DTABANKKTONRBERTable].[DTABANKKTONRBERRow])
          Else
            result = DirectCast(child.NewRow(), [DTABANKKTONRBERTable].[DTABANKKTONRBERRow])
            result.PKEY = Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            ' After this AddRow, each later read of any DTABANKKTONR property returns this same
            ' sub-row through the index lookup.
            child.AddRow(result)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Value property over the DTABANKKTONRBER sub-row: the getter returns VALUEDB, and the
      ''' setter writes VALUEDB and VALUE together only when VALUEDB differs.
      ''' </summary>
      Public Property DTABANKKTONR As String
        Get
          Return DTABANKKTONRBER_Row.VALUEDB
        End Get
        Set(value As String)
          Dim rowEdit As [DTABANKKTONRBERTable].[DTABANKKTONRBERRow] = DTABANKKTONRBER_Row
          If Not ObroFen.Common.CommonFunctions.Compare.[String](rowEdit.VALUEDB, value) Then
            rowEdit.VALUEDB = value
            rowEdit.VALUE = value
          End If
        End Set
      End Property
      ''' <summary>
      ''' Reads VALUE from the DTABANKKTONRBER sub-row, creating the sub-row on first access like
      ''' the other *_DESC properties.
      ''' </summary>
      Public ReadOnly Property DTABANKKTONR_DESC As String
        Get
          Return DTABANKKTONRBER_Row.VALUE
        End Get
      End Property

    End Class
  End Class


  ''' <summary>
  ''' Sub-table of kind SubTable whose rows hang off BV_DTABANKBER rows. It holds string PKEY, the
  ''' flagged primary key; string REFPKEY, which holds a parent row's PKEY; integer IDX with default
  ''' 0; and five string value columns with default Nothing. Of the value columns, the parent row
  ''' reads and writes only VALUE and VALUEDB.
  ''' </summary>
  Public Class DTABANKBEZBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    ''' <summary>
    ''' REFPKEY holds the PKEY of the owning BV_DTABANKBER row. The parent's index lookup and the
    ''' parent constructor's relation both use this column field.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    ''' <summary>
    ''' Parentless constructor, reached from Clone: it builds the same eight columns but has no
    ''' parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("DTABANKBEZBER")
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Called from the parent's CreateChildTables. The name DTABANKBEZBER passed to the base
    ''' constructor is the one the parent uses in GetSafeChildTableProperties and in its relation
    ''' lookup, so the three spellings must match.
    ''' </summary>
    Public Sub New(parentTable As [BV_DTABANKBERTable])
      MyBase.New("DTABANKBEZBER", parentTable)
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      ' Columns are added only after all eight fields are assigned, because AddColumns reads them.
      AddColumns()
      InitClass()
    End Sub


    ''' <summary>
    ''' Copies Expressions and ExtendedProperties into a parentless instance; this method does not
    ''' copy rows or the parent link.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New [DTABANKBEZBERTable]
      Me.Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function


    ''' <summary>
    ''' Column order is PKEY, REFPKEY, IDX, then the five value columns, which differs from the
    ''' parent table's order of IDX, PKEY, REFPKEY.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Seeds the primary key from RowIdentifier. The parent's find-or-create path overwrites it
    ''' right afterwards with a GUID, so sub-rows created there end up with a GUID key.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Returns the row unattached; the parent's accessor sets both keys and then adds it with
    ''' AddRow.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New [DTABANKBEZBERRow](Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(DTABANKBEZBERRow)
      End Get
    End Property

    ''' <summary>
    ''' SubTable marks this as a child of BV_DTABANKBER, which reports More.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return enumTableKind.SubTable
      End Get
    End Property

    ''' <summary>
    ''' Typed row whose eight properties each cast _container to DTABANKBEZBERTable and read or
    ''' write through the matching column field.
    ''' </summary>
    Public Class [DTABANKBEZBERRow]
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As [DTABANKBEZBERTable])
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](CType(_container, [DTABANKBEZBERTable]).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBEZBERTable]).PKEYColumn, value)
        End Set
      End Property


      Public Property REFPKEY As String
        Get
          Return [Get](CType(_container, [DTABANKBEZBERTable]).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBEZBERTable]).REFPKEYColumn, value)
        End Set
      End Property


      Public Property IDX As Integer
        Get
          Return [Get](CType(_container, [DTABANKBEZBERTable]).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, [DTABANKBEZBERTable]).IDXColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' The parent's DTABANKBEZ_DESC reads this column, and the parent's DTABANKBEZ setter writes
      ''' it together with VALUEDB.
      ''' </summary>
      Public Property VALUE As String
        Get
          Return [Get](CType(_container, [DTABANKBEZBERTable]).VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBEZBERTable]).VALUEColumn, value)
        End Set
      End Property


      Public Property VALUEFIC As String
        Get
          Return [Get](CType(_container, [DTABANKBEZBERTable]).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBEZBERTable]).VALUEFICColumn, value)
        End Set
      End Property


      Public Property VALUEQMODE As String
        Get
          Return [Get](CType(_container, [DTABANKBEZBERTable]).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBEZBERTable]).VALUEQMODEColumn, value)
        End Set
      End Property


      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, [DTABANKBEZBERTable]).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBEZBERTable]).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' The parent's DTABANKBEZ getter returns this column, and its setter compares against it to
      ''' decide whether to write.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return [Get](CType(_container, [DTABANKBEZBERTable]).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBEZBERTable]).VALUEDBColumn, value)
        End Set
      End Property


    End Class
  End Class


  ''' <summary>
  ''' Same shape as DTABANKBEZBERTable under the name DTABANKSTRBER; it backs the parent row's
  ''' DTABANKSTR and DTABANKSTR_DESC properties.
  ''' </summary>
  Public Class DTABANKSTRBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("DTABANKSTRBER")
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Built by the parent's CreateChildTables; the name DTABANKSTRBER must match the parent's
    ''' relation and lookup strings.
    ''' </summary>
    Public Sub New(parentTable As [BV_DTABANKBERTable])
      MyBase.New("DTABANKSTRBER", parentTable)
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub


    ''' <summary>
    ''' Parentless copy carrying only Expressions and ExtendedProperties.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New [DTABANKSTRBERTable]
      Me.Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function


    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The key written here is replaced by a GUID whenever the row is created through the parent's
    ''' DTABANKSTRBER_Row.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New [DTABANKSTRBERRow](Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(DTABANKSTRBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return enumTableKind.SubTable
      End Get
    End Property

    ''' <summary>
    ''' Typed row for DTABANKSTRBER. Apart from PKEY and REFPKEY, the parent row reads and writes
    ''' only VALUEDB and VALUE.
    ''' </summary>
    Public Class [DTABANKSTRBERRow]
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As [DTABANKSTRBERTable])
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](CType(_container, [DTABANKSTRBERTable]).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKSTRBERTable]).PKEYColumn, value)
        End Set
      End Property


      Public Property REFPKEY As String
        Get
          Return [Get](CType(_container, [DTABANKSTRBERTable]).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKSTRBERTable]).REFPKEYColumn, value)
        End Set
      End Property


      Public Property IDX As Integer
        Get
          Return [Get](CType(_container, [DTABANKSTRBERTable]).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, [DTABANKSTRBERTable]).IDXColumn, value)
        End Set
      End Property


      Public Property VALUE As String
        Get
          Return [Get](CType(_container, [DTABANKSTRBERTable]).VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKSTRBERTable]).VALUEColumn, value)
        End Set
      End Property


      Public Property VALUEFIC As String
        Get
          Return [Get](CType(_container, [DTABANKSTRBERTable]).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKSTRBERTable]).VALUEFICColumn, value)
        End Set
      End Property


      Public Property VALUEQMODE As String
        Get
          Return [Get](CType(_container, [DTABANKSTRBERTable]).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKSTRBERTable]).VALUEQMODEColumn, value)
        End Set
      End Property


      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, [DTABANKSTRBERTable]).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKSTRBERTable]).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      Public Property VALUEDB As String
        Get
          Return [Get](CType(_container, [DTABANKSTRBERTable]).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKSTRBERTable]).VALUEDBColumn, value)
        End Set
      End Property


    End Class
  End Class


  ''' <summary>
  ''' Same shape as DTABANKBEZBERTable under the name DTABANKORTBER; it backs the parent row's
  ''' DTABANKORT and DTABANKORT_DESC properties.
  ''' </summary>
  Public Class DTABANKORTBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("DTABANKORTBER")
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Built by the parent's CreateChildTables; the name DTABANKORTBER must match the parent's
    ''' relation and lookup strings.
    ''' </summary>
    Public Sub New(parentTable As [BV_DTABANKBERTable])
      MyBase.New("DTABANKORTBER", parentTable)
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub


    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New [DTABANKORTBERTable]
      Me.Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function


    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The key written here is replaced by a GUID whenever the row is created through the parent's
    ''' DTABANKORTBER_Row.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New [DTABANKORTBERRow](Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(DTABANKORTBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return enumTableKind.SubTable
      End Get
    End Property

    ''' <summary>
    ''' Typed row for DTABANKORTBER; each property casts _container to DTABANKORTBERTable before
    ''' using its column field.
    ''' </summary>
    Public Class [DTABANKORTBERRow]
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As [DTABANKORTBERTable])
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](CType(_container, [DTABANKORTBERTable]).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKORTBERTable]).PKEYColumn, value)
        End Set
      End Property


      Public Property REFPKEY As String
        Get
          Return [Get](CType(_container, [DTABANKORTBERTable]).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKORTBERTable]).REFPKEYColumn, value)
        End Set
      End Property


      Public Property IDX As Integer
        Get
          Return [Get](CType(_container, [DTABANKORTBERTable]).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, [DTABANKORTBERTable]).IDXColumn, value)
        End Set
      End Property


      Public Property VALUE As String
        Get
          Return [Get](CType(_container, [DTABANKORTBERTable]).VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKORTBERTable]).VALUEColumn, value)
        End Set
      End Property


      Public Property VALUEFIC As String
        Get
          Return [Get](CType(_container, [DTABANKORTBERTable]).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKORTBERTable]).VALUEFICColumn, value)
        End Set
      End Property


      Public Property VALUEQMODE As String
        Get
          Return [Get](CType(_container, [DTABANKORTBERTable]).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKORTBERTable]).VALUEQMODEColumn, value)
        End Set
      End Property


      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, [DTABANKORTBERTable]).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKORTBERTable]).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      Public Property VALUEDB As String
        Get
          Return [Get](CType(_container, [DTABANKORTBERTable]).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKORTBERTable]).VALUEDBColumn, value)
        End Set
      End Property


    End Class
  End Class


  ''' <summary>
  ''' Same shape as DTABANKBEZBERTable under the name DTABANKLANDBER; it backs the parent row's
  ''' DTABANKLAND and DTABANKLAND_DESC properties.
  ''' </summary>
  Public Class DTABANKLANDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("DTABANKLANDBER")
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Built by the parent's CreateChildTables; the name DTABANKLANDBER must match the parent's
    ''' relation and lookup strings.
    ''' </summary>
    Public Sub New(parentTable As [BV_DTABANKBERTable])
      MyBase.New("DTABANKLANDBER", parentTable)
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub


    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New [DTABANKLANDBERTable]
      Me.Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function


    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The key written here is replaced by a GUID whenever the row is created through the parent's
    ''' DTABANKLANDBER_Row.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New [DTABANKLANDBERRow](Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(DTABANKLANDBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return enumTableKind.SubTable
      End Get
    End Property

    ''' <summary>
    ''' Typed row for DTABANKLANDBER; each property casts _container to DTABANKLANDBERTable before
    ''' using its column field.
    ''' </summary>
    Public Class [DTABANKLANDBERRow]
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As [DTABANKLANDBERTable])
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](CType(_container, [DTABANKLANDBERTable]).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKLANDBERTable]).PKEYColumn, value)
        End Set
      End Property


      Public Property REFPKEY As String
        Get
          Return [Get](CType(_container, [DTABANKLANDBERTable]).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKLANDBERTable]).REFPKEYColumn, value)
        End Set
      End Property


      Public Property IDX As Integer
        Get
          Return [Get](CType(_container, [DTABANKLANDBERTable]).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, [DTABANKLANDBERTable]).IDXColumn, value)
        End Set
      End Property


      Public Property VALUE As String
        Get
          Return [Get](CType(_container, [DTABANKLANDBERTable]).VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKLANDBERTable]).VALUEColumn, value)
        End Set
      End Property


      Public Property VALUEFIC As String
        Get
          Return [Get](CType(_container, [DTABANKLANDBERTable]).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKLANDBERTable]).VALUEFICColumn, value)
        End Set
      End Property


      Public Property VALUEQMODE As String
        Get
          Return [Get](CType(_container, [DTABANKLANDBERTable]).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKLANDBERTable]).VALUEQMODEColumn, value)
        End Set
      End Property


      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, [DTABANKLANDBERTable]).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKLANDBERTable]).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      Public Property VALUEDB As String
        Get
          Return [Get](CType(_container, [DTABANKLANDBERTable]).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKLANDBERTable]).VALUEDBColumn, value)
        End Set
      End Property


    End Class
  End Class


  ''' <summary>
  ''' Same shape as DTABANKBEZBERTable under the name DTABANKBLZBER; it backs the parent row's
  ''' DTABANKBLZ and DTABANKBLZ_DESC properties.
  ''' </summary>
  Public Class DTABANKBLZBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("DTABANKBLZBER")
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Built by the parent's CreateChildTables; the name DTABANKBLZBER must match the parent's
    ''' relation and lookup strings.
    ''' </summary>
    Public Sub New(parentTable As [BV_DTABANKBERTable])
      MyBase.New("DTABANKBLZBER", parentTable)
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub


    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New [DTABANKBLZBERTable]
      Me.Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function


    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The key written here is replaced by a GUID whenever the row is created through the parent's
    ''' DTABANKBLZBER_Row.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New [DTABANKBLZBERRow](Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(DTABANKBLZBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return enumTableKind.SubTable
      End Get
    End Property

    ''' <summary>
    ''' Typed row for DTABANKBLZBER; each property casts _container to DTABANKBLZBERTable before
    ''' using its column field.
    ''' </summary>
    Public Class [DTABANKBLZBERRow]
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As [DTABANKBLZBERTable])
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](CType(_container, [DTABANKBLZBERTable]).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBLZBERTable]).PKEYColumn, value)
        End Set
      End Property


      Public Property REFPKEY As String
        Get
          Return [Get](CType(_container, [DTABANKBLZBERTable]).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBLZBERTable]).REFPKEYColumn, value)
        End Set
      End Property


      Public Property IDX As Integer
        Get
          Return [Get](CType(_container, [DTABANKBLZBERTable]).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, [DTABANKBLZBERTable]).IDXColumn, value)
        End Set
      End Property


      Public Property VALUE As String
        Get
          Return [Get](CType(_container, [DTABANKBLZBERTable]).VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBLZBERTable]).VALUEColumn, value)
        End Set
      End Property


      Public Property VALUEFIC As String
        Get
          Return [Get](CType(_container, [DTABANKBLZBERTable]).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBLZBERTable]).VALUEFICColumn, value)
        End Set
      End Property


      Public Property VALUEQMODE As String
        Get
          Return [Get](CType(_container, [DTABANKBLZBERTable]).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBLZBERTable]).VALUEQMODEColumn, value)
        End Set
      End Property


      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, [DTABANKBLZBERTable]).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBLZBERTable]).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      Public Property VALUEDB As String
        Get
          Return [Get](CType(_container, [DTABANKBLZBERTable]).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKBLZBERTable]).VALUEDBColumn, value)
        End Set
      End Property


    End Class
  End Class


  ''' <summary>
  ''' Same shape as DTABANKBEZBERTable under the name DTABANKKTONRBER; it backs the parent row's
  ''' DTABANKKTONR and DTABANKKTONR_DESC properties.
  ''' </summary>
  Public Class DTABANKKTONRBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("DTABANKKTONRBER")
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Built by the parent's CreateChildTables; the name DTABANKKTONRBER must match the parent's
    ''' relation and lookup strings.
    ''' </summary>
    Public Sub New(parentTable As [BV_DTABANKBERTable])
      MyBase.New("DTABANKKTONRBER", parentTable)
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub


    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New [DTABANKKTONRBERTable]
      Me.Expressions.CopyTo(result.Expressions)
      Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function


    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The key written here is replaced by a GUID whenever the row is created through the parent's
    ''' DTABANKKTONRBER_Row.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New [DTABANKKTONRBERRow](Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(DTABANKKTONRBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return enumTableKind.SubTable
      End Get
    End Property

    ''' <summary>
    ''' Typed row for DTABANKKTONRBER; each property casts _container to DTABANKKTONRBERTable before
    ''' using its column field.
    ''' </summary>
    Public Class [DTABANKKTONRBERRow]
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As [DTABANKKTONRBERTable])
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](CType(_container, [DTABANKKTONRBERTable]).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKKTONRBERTable]).PKEYColumn, value)
        End Set
      End Property


      Public Property REFPKEY As String
        Get
          Return [Get](CType(_container, [DTABANKKTONRBERTable]).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKKTONRBERTable]).REFPKEYColumn, value)
        End Set
      End Property


      Public Property IDX As Integer
        Get
          Return [Get](CType(_container, [DTABANKKTONRBERTable]).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, [DTABANKKTONRBERTable]).IDXColumn, value)
        End Set
      End Property


      Public Property VALUE As String
        Get
          Return [Get](CType(_container, [DTABANKKTONRBERTable]).VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKKTONRBERTable]).VALUEColumn, value)
        End Set
      End Property


      Public Property VALUEFIC As String
        Get
          Return [Get](CType(_container, [DTABANKKTONRBERTable]).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKKTONRBERTable]).VALUEFICColumn, value)
        End Set
      End Property


      Public Property VALUEQMODE As String
        Get
          Return [Get](CType(_container, [DTABANKKTONRBERTable]).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKKTONRBERTable]).VALUEQMODEColumn, value)
        End Set
      End Property


      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, [DTABANKKTONRBERTable]).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKKTONRBERTable]).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' The parent's DTABANKKTONR getter returns this column, and its setter writes it together
      ''' with VALUE only when the new value differs from this one.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return [Get](CType(_container, [DTABANKKTONRBERTable]).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, [DTABANKKTONRBERTable]).VALUEDBColumn, value)
        End Set
      End Property


    End Class
  End Class

End Class
End Namespace
