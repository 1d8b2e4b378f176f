' Defines an in-memory model table, BV_BDMERKIDBERTable, with IDX, PKEY and REFPKEY columns, plus
' three child tables (BDMERKIDBER, BDMERKDTIDBER, BDMERKPERSIDBER) that share the same
' thirteen-column layout. The public constructor of the parent table builds the child tables with
' itself as parent, then links each child's REFPKEY to the parent's PKEY through a named relation.
' BV_BDMERKIDBERRow reaches its matching child row through an index on the child's REFPKEY column.
' If no child row exists yet, it creates one, so each child behaves as a one-to-one extension of
' the parent row. The BDMERK, BDMERKDT and BDMERKPERS properties read and write that child row's
' VALUEDB and VALUE columns.
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

#Region "BV_BDMERKIDBERView"

Namespace BaseTypes.PW.AKTEFHG
  Partial Public Class BV_BDMERKIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Table nested in BV_BDMERKIDBERView whose rows carry a key (PKEY) and a reference (REFPKEY).
    ''' Its public constructor attaches it under a P5AKTETable and gives it three child tables keyed
    ''' back to PKEY.
    ''' </summary>
    Public Class BV_BDMERKIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constants"

#End Region

#Region "Columns"

      ''' <summary>
      ''' Column objects are created in the constructors and held in ReadOnly fields, so row
      ''' properties can reach them directly instead of looking up a name. IDX is an integer column
      ''' whose default is 0.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' PKEY is the only column flagged IsPKey, so it is the column InitRow fills with the row
      ''' identifier, and child rows point at it through their REFPKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Reference column with no default. The rows shown here never set it.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

#End Region

#Region "Constructors"

      ''' <summary>
      ''' Builds a bare table without a parent table, child tables or relations. Clone uses this
      ''' constructor, so a clone has the three columns but none of the child structure.
      ''' </summary>
      Protected Sub New()
        ' The name "BV_BDMERKIDBER" is the table name under which the base class registers this
        ' table.
        MyBase.New("BV_BDMERKIDBER")

        'Columns:
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        ' The With initializer sets IsPKey on the new column before it is stored, so the flag is
        ' already in place when AddColumns registers it.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

        ' Columns have to be in the Columns collection before InitClass runs, because InitClass is
        ' the last step of construction in both constructors.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Normal way to build the table: it hangs under a P5AKTETable and becomes the parent of the
      ''' three child tables created below.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        ' Passing parentTable to the base constructor is what places this table under the P5AKTE
        ' table.
        MyBase.New("BV_BDMERKIDBER", parentTable)

        'Columns:
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

        AddColumns()
        ' Child tables are created after this table's own columns are added and before the
        ' relations, because each CreateRelation call names a child table and its REFPKEY column
        ' through Me.Column(tableName, columnName).
        Me.CreateChildTables()

        'Relations:
        Me.CreateRelation("BV_BDMERKIDBER_BDMERKIDBER", Me.Columns.Column("PKEY"), Me.Column("BDMERKIDBER", "REFPKEY"), True)
        ' Each relation pairs this table's PKEY with the REFPKEY of one child table. That is the
        ' same pairing the row properties use when they look up or create child rows, so the two
        ' must stay in step.
        Me.CreateRelation("BV_BDMERKIDBER_BDMERKDTIDBER", Me.Columns.Column("PKEY"), Me.Column("BDMERKDTIDBER", "REFPKEY"), True)
        Me.CreateRelation("BV_BDMERKIDBER_BDMERKPERSIDBER", Me.Columns.Column("PKEY"), Me.Column("BDMERKPERSIDBER", "REFPKEY"), True)

        ' InitClass runs last here, after the columns, child tables and relations all exist.
        InitClass()
      End Sub

      ''' <summary>
      ''' Returns a new table built with the protected constructor and copies Expressions and
      ''' ExtendedProperties into it. The clone gets fresh column objects and no rows, child tables
      ''' or relations.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New BV_BDMERKIDBERTable()
        ' Copies from this table into the clone. The fresh table brings its own, separate
        ' Expressions and ExtendedProperties collections.
        Me.Expressions.CopyTo(result.Expressions)
        Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' Adds IDX, PKEY and REFPKEY in that order. Both constructors call this only after all three
      ''' fields are assigned; calling it earlier would add Nothing columns.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
      End Sub

      ''' <summary>
      ''' Constructs each child table with Me as its parent table. Passing Me hands the child to
      ''' this table through the child's base constructor. The public constructor calls this before
      ''' creating relations that name these three child tables.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim bdmerkidberTable = New BDMERKIDBERTable(Me)
        Dim bdmerkdtidberTable = New BDMERKDTIDBERTable(Me)
        Dim bdmerkpersidberTable = New BDMERKPERSIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Picks the view constructor that matches the runtime type of parentRow. The first TypeOf
      ''' check that matches wins, and any type not listed falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim result As ObroFen.Data.ModelView = Nothing

        ' With no parent row, the view is built over this table alone, and parentRelation is not
        ' used.
        If parentRow Is Nothing Then
          result = New BV_BDMERKIDBERView(Me)
        Else

          ' Parent row views and plain rows of P5AKTE and of this table's own type each have their
          ' own BV_BDMERKIDBERView constructor overload. DirectCast picks the overload at compile
          ' time after the TypeOf check has confirmed the type.
          If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
            result = New BV_BDMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
          ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
            result = New BV_BDMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
          ElseIf TypeOf parentRow Is BV_BDMERKIDBERView.BV_BDMERKIDBERRowView Then
            result = New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERView.BV_BDMERKIDBERRowView), parentRelation)
          ElseIf TypeOf parentRow Is BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow Then
            result = New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow), parentRelation)
          Else
            ' Any other parent row type is left to ModelTable.CreateView, so this override only
            ' adds cases and removes none.
            result = MyBase.CreateView(parentRelation, parentRow)
          End If
        End If

        Return result
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column, PKEY, so a row from NewRow has
      ''' a key before any caller sets one.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region

#Region "NewRow"

      ''' <summary>
      ''' Creates the typed row and passes it through InitRow before returning it. Rows made here
      ''' come back with PKEY already filled in.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_BDMERKIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Reports BV_BDMERKIDBERRow. This must stay the same class that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_BDMERKIDBERRow)
        End Get
      End Property

#End Region

#Region "Properties"

      ''' <summary>
      ''' Marks this table as MemoryTable. The three child tables report MemoryDynamicPlusSubSub
      ''' instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.MemoryTable
        End Get
      End Property

#End Region

      ''' <summary>
      ''' Typed row of BV_BDMERKIDBERTable. Besides its own columns, it exposes one child row from
      ''' each child table and shortcut properties that reach into those rows.
      ''' </summary>
      Public Class BV_BDMERKIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_BDMERKIDBERTable)
          MyBase.New(DirectCast(table, ObroFen.Data.ModelTable))
        End Sub

        ''' <summary>
        ''' Every typed property casts _container to BV_BDMERKIDBERTable to reach the column field.
        ''' DirectCast throws InvalidCastException if the container is some other table type.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, BV_BDMERKIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, BV_BDMERKIDBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The lookups in the child-row getters below use the value read here as the key, so
        ''' changing PKEY after child rows exist breaks the link to them.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Stored as is. None of the code in this class reads it.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

#Region "BDMERKIDBERTable"

        ''' <summary>
        ''' Gets the BDMERKIDBER row whose REFPKEY equals this row's PKEY. If none exists, it
        ''' creates one and adds it to the child table. Reading this property can therefore change
        ''' data. For example, a parent with PKEY "A" and no matching child row leaves one new child
        ''' row with REFPKEY "A" behind after the first read.
        ''' </summary>
        Public ReadOnly Property BDMERKIDBER_Row As BDMERKIDBERTable.BDMERKIDBERRow
          Get
            Dim childRow As BDMERKIDBERTable.BDMERKIDBERRow
            ' The child table is found by its name, "BDMERKIDBER", and cast to its typed class.
            ' The cast throws if a table of another type is registered under that name.
            Dim childTable As BDMERKIDBERTable = DirectCast(GetSafeChildTableProperties("BDMERKIDBER"), BDMERKIDBERTable)
            ' Uses the child table's index on REFPKEY to collect every row whose REFPKEY equals
            ' this row's PKEY.
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

            ' When several child rows share the same REFPKEY, only the first in the collection is
            ' returned and the rest are ignored.
            If rows.Count <> 0 Then
              childRow = DirectCast(rows(0), BDMERKIDBERTable.BDMERKIDBERRow)
            Else
              'ROW nicht vorhanden also neu anlgen:

              childRow = DirectCast(childTable.NewRow(), BDMERKIDBERTable.BDMERKIDBERRow)
              ' A new GUID in "N" format is 32 hex digits with no hyphens. It replaces the
              ' RowIdentifier that InitRow put into PKEY.
              childRow.PKEY = System.Guid.NewGuid.ToString("N")
              ' Setting REFPKEY to this row's PKEY is what lets the index lookup above find this
              ' child row on later reads.
              childRow.REFPKEY = Me.PKEY

              ' The row is only added after PKEY and REFPKEY are set, so it joins the table with
              ' its keys already in place.
              childTable.AddRow(childRow)
            End If

            Return childRow
          End Get
        End Property

        ''' <summary>
        ''' Shortcut to the BDMERKIDBER child row. Reading it returns VALUEDB; writing it sets both
        ''' VALUEDB and VALUE. Both directions go through BDMERKIDBER_Row, so either may create the
        ''' child row first.
        ''' </summary>
        Public Property BDMERK As String
          Get
            Return BDMERKIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' The With block evaluates BDMERKIDBER_Row once, so the comparison and both writes act
            ' on the same child row.
            With BDMERKIDBER_Row
              ' If CommonFunctions.Compare.String reports the stored VALUEDB and the new value as
              ' equal, neither column is written.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE is given the same string as VALUEDB, so BDMERK_DESC afterwards returns
                ' what was assigned here.
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the child row's VALUE column. It matches BDMERK only as long as the setter above
        ''' is the only writer of both columns.
        ''' </summary>
        Public ReadOnly Property BDMERK_DESC As String
          Get
            Return BDMERKIDBER_Row.VALUE
          End Get
        End Property

#End Region

#Region "BDMERKDTIDBERTable"

        ''' <summary>
        ''' Same find-or-create logic as BDMERKIDBER_Row, but against the child table named
        ''' "BDMERKDTIDBER". A read adds a child row when no row's REFPKEY matches this row's PKEY,
        ''' and returns the first match when several do.
        ''' </summary>
        Public ReadOnly Property BDMERKDTIDBER_Row As BDMERKDTIDBERTable.BDMERKDTIDBERRow
          Get
            Dim childRow As BDMERKDTIDBERTable.BDMERKDTIDBERRow
            Dim childTable As BDMERKDTIDBERTable = DirectCast(GetSafeChildTableProperties("BDMERKDTIDBER"), BDMERKDTIDBERTable)
            ' Uses the REFPKEY index of BDMERKDTIDBERTable, keyed by this row's PKEY.
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

            If rows.Count <> 0 Then
              childRow = DirectCast(rows(0), BDMERKDTIDBERTable.BDMERKDTIDBERRow)
            Else
              'ROW nicht vorhanden also neu anlgen:

              childRow = DirectCast(childTable.NewRow(), BDMERKDTIDBERTable.BDMERKDTIDBERRow)
              ' A fresh "N"-format GUID, 32 hex digits without hyphens, overwrites the identifier
              ' InitRow placed in PKEY.
              childRow.PKEY = System.Guid.NewGuid.ToString("N")
              childRow.REFPKEY = Me.PKEY

              childTable.AddRow(childRow)
            End If

            Return childRow
          End Get
        End Property

        ''' <summary>
        ''' Reads VALUEDB from the BDMERKDTIDBER child row and writes both VALUEDB and VALUE to it.
        ''' Either access can create that child row.
        ''' </summary>
        Public Property BDMERKDT As String
          Get
            Return BDMERKDTIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With BDMERKDTIDBER_Row
              ' If the compare reports no change, both columns keep their current values.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE from the BDMERKDTIDBER child row. That column is filled by the BDMERKDT
        ''' setter.
        ''' </summary>
        Public ReadOnly Property BDMERKDT_DESC As String
          Get
            Return BDMERKDTIDBER_Row.VALUE
          End Get
        End Property

#End Region

#Region "BDMERKPERSIDBERTable"

        ''' <summary>
        ''' Find-or-create accessor for the child table named "BDMERKPERSIDBER". It returns the
        ''' first row whose REFPKEY equals this row's PKEY, or adds a new one when there is none.
        ''' </summary>
        Public ReadOnly Property BDMERKPERSIDBER_Row As BDMERKPERSIDBERTable.BDMERKPERSIDBERRow
          Get
            Dim childRow As BDMERKPERSIDBERTable.BDMERKPERSIDBERRow
            Dim childTable As BDMERKPERSIDBERTable = DirectCast(GetSafeChildTableProperties("BDMERKPERSIDBER"), BDMERKPERSIDBERTable)
            ' Looks up the REFPKEY index of BDMERKPERSIDBERTable with this row's PKEY as the key.
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

            If rows.Count <> 0 Then
              childRow = DirectCast(rows(0), BDMERKPERSIDBERTable.BDMERKPERSIDBERRow)
            Else
              'ROW nicht vorhanden also neu anlgen:

              childRow = DirectCast(childTable.NewRow(), BDMERKPERSIDBERTable.BDMERKPERSIDBERRow)
              childRow.PKEY = System.Guid.NewGuid.ToString("N")
              ' Links the new child to this row, so later reads find it through the index instead
              ' of adding another.
              childRow.REFPKEY = Me.PKEY

              childTable.AddRow(childRow)
            End If

            Return childRow
          End Get
        End Property

        ''' <summary>
        ''' Reads VALUEDB from the BDMERKPERSIDBER child row and writes both VALUEDB and VALUE to
        ''' it. Either access can add a child row.
        ''' </summary>
        Public Property BDMERKPERS As String
          Get
            Return BDMERKPERSIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With BDMERKPERSIDBER_Row
              ' An assignment the compare treats as equal leaves both VALUEDB and VALUE untouched.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the BDMERKPERSIDBER child row, which the BDMERKPERS setter keeps equal
        ''' to VALUEDB.
        ''' </summary>
        Public ReadOnly Property BDMERKPERS_DESC As String
          Get
            Return BDMERKPERSIDBER_Row.VALUE
          End Get
        End Property

#End Region

      End Class
    End Class

    ''' <summary>
    ''' Child table of BV_BDMERKIDBERTable. Its REFPKEY column holds the PKEY of the owning parent
    ''' row, and BV_BDMERKIDBERRow finds or creates its single matching row here.
    ''' </summary>
    Public Class BDMERKIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constants"

#End Region

#Region "Columns"
      ''' <summary>
      ''' Thirteen columns: PKEY (the key), REFPKEY (the link to the parent), the integer IDX, and
      ''' paired ID* and VALUE* string columns. Only VALUE and VALUEDB are written by the parent
      ''' row's shortcut properties.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Integer column with default 0. All other columns in this table are strings whose default
      ''' is Nothing.
      ''' </summary>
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

#End Region

#Region "Constructors"
      ''' <summary>
      ''' Parameterless construction without a parent table. Clone uses it, so a clone is not
      ''' attached to any BV_BDMERKIDBERTable.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BDMERKIDBER")

        'Columns:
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

      ''' <summary>
      ''' Builds the table under a BV_BDMERKIDBERTable, as CreateChildTables of that table does. The
      ''' name passed here is the one the parent's relations and GetSafeChildTableProperties look
      ''' up.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
        MyBase.New("BDMERKIDBER", parentTable)

        'Columns:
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

      ''' <summary>
      ''' Copy made with the parameterless constructor: it has the same columns, Expressions and
      ''' ExtendedProperties, but no rows and no parent.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New BDMERKIDBERTable()
        Me.Expressions.CopyTo(result.Expressions)
        Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' Adds the thirteen columns in the same order in which they are declared. Both constructors
      ''' call this only after every field is assigned.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(IDColumn)
        Me.Columns.Add(IDFICColumn)
        Me.Columns.Add(IDQMODEColumn)
        Me.Columns.Add(IDINFOCONDPARAMColumn)
        Me.Columns.Add(IDDBColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Puts RowIdentifier into PKEY, the IsPKey column. The parent row's find-or-create getter
      ''' later overwrites it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region

#Region "NewRow"

      ''' <summary>
      ''' Returns a BDMERKIDBERRow that has already passed through InitRow, so the caller can cast
      ''' the result to the typed row.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BDMERKIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Must name the same class that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BDMERKIDBERRow)
        End Get
      End Property

#End Region

#Region "Properties"

      ''' <summary>
      ''' Reports MemoryDynamicPlusSubSub, which differs from the MemoryTable kind of the parent
      ''' table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.MemoryDynamicPlusSubSub
        End Get
      End Property

#End Region

      ''' <summary>
      ''' Typed row of BDMERKIDBERTable. Each property casts _container to BDMERKIDBERTable and
      ''' reads or writes through the matching column field.
      ''' </summary>
      Public Class BDMERKIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BDMERKIDBERTable)
          MyBase.New(DirectCast(table, ObroFen.Data.ModelTable))
        End Sub

        ''' <summary>
        ''' The parent's find-or-create getter assigns a GUID here. Any other value leaves the row
        ''' where the parent's relation can no longer be matched to it by key.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Must equal the owning parent row's PKEY; the parent's index lookup searches on this
        ''' column.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, BDMERKIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, BDMERKIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The parent's BDMERK_DESC returns this value, and the BDMERK setter writes it together
        ''' with VALUEDB.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The parent's BDMERK property reads this column and compares against it before writing.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Child table named "BDMERKDTIDBER". Its layout and behaviour match BDMERKIDBERTable; only the
    ''' table name and the parent accessors that use it (BDMERKDTIDBER_Row, BDMERKDT, BDMERKDT_DESC)
    ''' differ.
    ''' </summary>
    Public Class BDMERKDTIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constants"

#End Region

#Region "Columns"
      ''' <summary>
      ''' Same thirteen columns as the other two child tables; PKEY is the key and REFPKEY holds the
      ''' parent's PKEY.
      ''' </summary>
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

#End Region

#Region "Constructors"
      ''' <summary>
      ''' Used by Clone; creates the table with its columns but no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BDMERKDTIDBER")

        'Columns:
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

      ''' <summary>
      ''' Called from the parent's CreateChildTables with the parent table as argument.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
        MyBase.New("BDMERKDTIDBER", parentTable)

        'Columns:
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

      ''' <summary>
      ''' The copy has fresh columns plus the copied Expressions and ExtendedProperties, and no rows
      ''' or parent.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New BDMERKDTIDBERTable()
        Me.Expressions.CopyTo(result.Expressions)
        Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' Column order matches the declaration order; both constructors call this after all fields
      ''' are set.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(IDColumn)
        Me.Columns.Add(IDFICColumn)
        Me.Columns.Add(IDQMODEColumn)
        Me.Columns.Add(IDINFOCONDPARAMColumn)
        Me.Columns.Add(IDDBColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Fills PKEY with RowIdentifier. BDMERKDTIDBER_Row on the parent then replaces it with a
      ''' GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region

#Region "NewRow"

      ''' <summary>
      ''' The result can be cast to BDMERKDTIDBERRow, which is what the parent's accessor does.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BDMERKDTIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BDMERKDTIDBERRow)
        End Get
      End Property

#End Region

#Region "Properties"

      ''' <summary>
      ''' Same table kind as the other two child tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.MemoryDynamicPlusSubSub
        End Get
      End Property

#End Region

      ''' <summary>
      ''' Typed row of BDMERKDTIDBERTable. DirectCast on _container throws if the row is held by
      ''' another table type.
      ''' </summary>
      Public Class BDMERKDTIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BDMERKDTIDBERTable)
          MyBase.New(DirectCast(table, ObroFen.Data.ModelTable))
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKDTIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKDTIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Index key for the parent's lookup; it holds the owning parent row's PKEY.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKDTIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKDTIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, BDMERKDTIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, BDMERKDTIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKDTIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKDTIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKDTIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKDTIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKDTIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKDTIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKDTIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKDTIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKDTIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKDTIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Written together with VALUEDB by the parent's BDMERKDT setter, and returned by
        ''' BDMERKDT_DESC.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKDTIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKDTIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKDTIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKDTIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKDTIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKDTIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKDTIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read by the parent's BDMERKDT getter and compared before any write.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKDTIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKDTIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Child table named "BDMERKPERSIDBER". It has the same columns and behaviour as
    ''' BDMERKIDBERTable and serves the parent's BDMERKPERSIDBER_Row, BDMERKPERS and
    ''' BDMERKPERS_DESC.
    ''' </summary>
    Public Class BDMERKPERSIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constants"

#End Region

#Region "Columns"
      ''' <summary>
      ''' Same thirteen-column layout as the sibling child tables; PKEY is the key and REFPKEY links
      ''' to the parent.
      ''' </summary>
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

#End Region

#Region "Constructors"
      ''' <summary>
      ''' Parentless construction, used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BDMERKPERSIDBER")

        'Columns:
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

      ''' <summary>
      ''' Constructed by the parent's CreateChildTables. The name passed to the base constructor is
      ''' the one the parent looks up.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
        MyBase.New("BDMERKPERSIDBER", parentTable)

        'Columns:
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

      ''' <summary>
      ''' Copies Expressions and ExtendedProperties into a new, parentless, empty table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New BDMERKPERSIDBERTable()
        Me.Expressions.CopyTo(result.Expressions)
        Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' All thirteen columns, added in declaration order once every field is assigned.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(IDColumn)
        Me.Columns.Add(IDFICColumn)
        Me.Columns.Add(IDQMODEColumn)
        Me.Columns.Add(IDINFOCONDPARAMColumn)
        Me.Columns.Add(IDDBColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' PKEY starts as RowIdentifier until the parent's accessor overwrites it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region

#Region "NewRow"

      ''' <summary>
      ''' Returns a BDMERKPERSIDBERRow with PKEY already set by InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BDMERKPERSIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BDMERKPERSIDBERRow)
        End Get
      End Property

#End Region

#Region "Properties"

      ''' <summary>
      ''' Matches the kind reported by the other child tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.MemoryDynamicPlusSubSub
        End Get
      End Property

#End Region

      ''' <summary>
      ''' Typed row of BDMERKPERSIDBERTable. Every property reaches its column through a cast of
      ''' _container.
      ''' </summary>
      Public Class BDMERKPERSIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BDMERKPERSIDBERTable)
          MyBase.New(DirectCast(table, ObroFen.Data.ModelTable))
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the parent row's PKEY; the parent's index lookup on this column finds the row.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, BDMERKPERSIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, BDMERKPERSIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Kept equal to VALUEDB whenever the parent's BDMERKPERS setter writes, and returned by
        ''' BDMERKPERS_DESC.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Value returned by the parent's BDMERKPERS getter and compared before the setter writes.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, BDMERKPERSIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

  End Class
End Namespace

#End Region
