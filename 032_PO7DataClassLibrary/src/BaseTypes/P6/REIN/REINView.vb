' Defines a typed data model with one main table, two child tables that point back to it, and a
' view that exposes the main table's columns under prefixed names. REINTable declares twelve typed
' columns. Its document constructor builds both child tables and relates its PKEY to each child's
' REFPKEY under a named relation. Each REINRow reads and writes cells through its table's column
' fields. Its LastModifiedBy and Author properties reach into the matching child row and create
' one when none exists yet. REINView wraps a REINTable, builds its own column per table column in
' CreateColumns, and hands out REINRowView wrappers whose properties go through those view
' columns.
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.REIN

#Region "SCHEMADEFINITION"

  Partial Public Class REINView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds a new REINTable bound to the document and delegates to the table overload. That table
    ''' construction also creates both child tables and their relations, so a view made here always
    ''' works on a freshly built table rather than an existing one.
    ''' </summary>
    Public Sub New(ByVal document As REINDocument)
      Me.New(New REINTable(document))
    End Sub

    ''' <summary>
    ''' Passes the name "REIN" to the base. CreateColumns later looks the table up in _tables under
    ''' that same "REIN" key.
    ''' </summary>
    Public Sub New(ByVal mt As REINTable)
      MyBase.New("REIN", mt)
    End Sub

    ''' <summary>
    ''' Overload that takes a parent REINRowView and a relation instead of a table. It passes the
    ''' same "REIN" name, which is the key CreateColumns reads from _tables.
    ''' </summary>
    Public Sub New(ByVal parentRow As REINRowView, ByVal relation As ModelRelation)
      MyBase.New("REIN", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Same as the previous overload, but the parent is a table-level REINTable.REINRow rather than
    ''' a view row.
    ''' </summary>
    Public Sub New(ByVal parentRow As REINTable.REINRow, ByVal relation As ModelRelation)
      MyBase.New("REIN", parentRow, relation)
    End Sub

#Region "Columns"

    ''' <summary>
    ''' Builds one view column per main-table column. Each pairs a "REIN_"-prefixed view name with
    ''' the table column of the same CLR type: String/String, Integer/Integer or Date/Date. They are
    ''' added in alphabetical order of the view name, which differs from the table's AddColumns
    ''' order. The backing fields stay Nothing until this method runs, so the public column
    ''' properties below return Nothing before then.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' DirectCast throws InvalidCastException if the "REIN" entry is another table type. If the
      ' entry is Nothing, mainTable is Nothing and the next line throws NullReferenceException.
      Dim mainTable As REINTable = DirectCast(Me._tables("REIN"), REINTable)

      ' The field assigned here is what REINRowView.REIN_BEZEICHNUNG passes to Get and Set. Each
      ' later pair feeds its REINRowView property the same way.
      Me._REIN_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("REIN_BEZEICHNUNG", mainTable.BEZEICHNUNGColumn)
      Me.Columns.Add(Me._REIN_BEZEICHNUNGColumn)

      ' CHECKINDIALOG is the only Integer column in the view. Its table column is built with 0 as
      ' the second argument.
      Me._REIN_CHECKINDIALOGColumn = New ModelColumn(Of Integer, Integer)("REIN_CHECKINDIALOG", mainTable.CHECKINDIALOGColumn)
      Me.Columns.Add(Me._REIN_CHECKINDIALOGColumn)

      ' DATUMÄN1, DATUMÄN2, DATUMÄN3 and DATUMZU are the Date columns. Each wraps a table column
      ' built with Date.MinValue as the second argument.
      Me._REIN_DATUMÄN1Column = New ModelColumn(Of Date, Date)("REIN_DATUMÄN1", mainTable.DATUMÄN1Column)
      Me.Columns.Add(Me._REIN_DATUMÄN1Column)

      Me._REIN_DATUMÄN2Column = New ModelColumn(Of Date, Date)("REIN_DATUMÄN2", mainTable.DATUMÄN2Column)
      Me.Columns.Add(Me._REIN_DATUMÄN2Column)

      Me._REIN_DATUMÄN3Column = New ModelColumn(Of Date, Date)("REIN_DATUMÄN3", mainTable.DATUMÄN3Column)
      Me.Columns.Add(Me._REIN_DATUMÄN3Column)

      Me._REIN_DATUMZUColumn = New ModelColumn(Of Date, Date)("REIN_DATUMZU", mainTable.DATUMZUColumn)
      Me.Columns.Add(Me._REIN_DATUMZUColumn)

      Me._REIN_DOCURLColumn = New ModelColumn(Of String, String)("REIN_DOCURL", mainTable.DOCURLColumn)
      Me.Columns.Add(Me._REIN_DOCURLColumn)

      ' PKEY is exposed here as an ordinary view column. The IsPKey flag is set on
      ' REINTable.PKEYColumn, not on this view column.
      Me._REIN_PKEYColumn = New ModelColumn(Of String, String)("REIN_PKEY", mainTable.PKEYColumn)
      Me.Columns.Add(Me._REIN_PKEYColumn)

      Me._REIN_USERÄN1Column = New ModelColumn(Of String, String)("REIN_USERÄN1", mainTable.USERÄN1Column)
      Me.Columns.Add(Me._REIN_USERÄN1Column)

      Me._REIN_USERÄN2Column = New ModelColumn(Of String, String)("REIN_USERÄN2", mainTable.USERÄN2Column)
      Me.Columns.Add(Me._REIN_USERÄN2Column)

      Me._REIN_USERÄN3Column = New ModelColumn(Of String, String)("REIN_USERÄN3", mainTable.USERÄN3Column)
      Me.Columns.Add(Me._REIN_USERÄN3Column)

      Me._REIN_USERZUColumn = New ModelColumn(Of String, String)("REIN_USERZU", mainTable.USERZUColumn)
      Me.Columns.Add(Me._REIN_USERZUColumn)

    End Sub

    ''' <summary>
    ''' The backing fields are Protected, so a derived view that overrides CreateColumns can assign
    ''' them. The paired ReadOnly properties only return them.
    ''' </summary>
    Protected _REIN_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Public ReadOnly Property REIN_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
      Get
        Return Me._REIN_BEZEICHNUNGColumn
      End Get
    End Property
    Protected _REIN_CHECKINDIALOGColumn As ModelColumn(Of Integer, Integer)
    Public ReadOnly Property REIN_CHECKINDIALOGColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return Me._REIN_CHECKINDIALOGColumn
      End Get
    End Property
    Protected _REIN_DATUMÄN1Column As ModelColumn(Of Date, Date)
    Public ReadOnly Property REIN_DATUMÄN1Column() As ModelColumn(Of Date, Date)
      Get
        Return Me._REIN_DATUMÄN1Column
      End Get
    End Property
    Protected _REIN_DATUMÄN2Column As ModelColumn(Of Date, Date)
    Public ReadOnly Property REIN_DATUMÄN2Column() As ModelColumn(Of Date, Date)
      Get
        Return Me._REIN_DATUMÄN2Column
      End Get
    End Property
    Protected _REIN_DATUMÄN3Column As ModelColumn(Of Date, Date)
    Public ReadOnly Property REIN_DATUMÄN3Column() As ModelColumn(Of Date, Date)
      Get
        Return Me._REIN_DATUMÄN3Column
      End Get
    End Property
    Protected _REIN_DATUMZUColumn As ModelColumn(Of Date, Date)
    Public ReadOnly Property REIN_DATUMZUColumn() As ModelColumn(Of Date, Date)
      Get
        Return Me._REIN_DATUMZUColumn
      End Get
    End Property
    Protected _REIN_DOCURLColumn As ModelColumn(Of String, String)
    Public ReadOnly Property REIN_DOCURLColumn() As ModelColumn(Of String, String)
      Get
        Return Me._REIN_DOCURLColumn
      End Get
    End Property
    Protected _REIN_PKEYColumn As ModelColumn(Of String, String)
    Public ReadOnly Property REIN_PKEYColumn() As ModelColumn(Of String, String)
      Get
        Return Me._REIN_PKEYColumn
      End Get
    End Property
    Protected _REIN_USERÄN1Column As ModelColumn(Of String, String)
    Public ReadOnly Property REIN_USERÄN1Column() As ModelColumn(Of String, String)
      Get
        Return Me._REIN_USERÄN1Column
      End Get
    End Property
    Protected _REIN_USERÄN2Column As ModelColumn(Of String, String)
    Public ReadOnly Property REIN_USERÄN2Column() As ModelColumn(Of String, String)
      Get
        Return Me._REIN_USERÄN2Column
      End Get
    End Property
    Protected _REIN_USERÄN3Column As ModelColumn(Of String, String)
    Public ReadOnly Property REIN_USERÄN3Column() As ModelColumn(Of String, String)
      Get
        Return Me._REIN_USERÄN3Column
      End Get
    End Property
    Protected _REIN_USERZUColumn As ModelColumn(Of String, String)
    Public ReadOnly Property REIN_USERZUColumn() As ModelColumn(Of String, String)
      Get
        Return Me._REIN_USERZUColumn
      End Get
    End Property
#End Region

#Region "Rows"

    ''' <summary>
    ''' Wraps an inner table row in a REINRowView tied to this view. The cast requires a
    ''' REINTable.REINRow, so a row from USERDATAENIDBERTable, USERDATZUIDBERTable or any other
    ''' table throws InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New REINRowView(Me, DirectCast(innerRow, REINTable.REINRow))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow creates, so the two have to change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(REINRowView)
      End Get
    End Property

    ''' <summary>
    ''' Main table. It declares its columns as public read-only fields and registers them in
    ''' AddColumns. In its document constructor it creates the two child tables and relates its PKEY
    ''' to their REFPKEY columns.
    ''' </summary>
    Public Class REINTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The only column flagged IsPKey in this table. Its second argument is Nothing, and new rows
      ''' get their key from InitRow instead.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Every Date column here gets Date.MinValue as its second constructor argument, every String
      ''' column Nothing, and the one Integer column 0.
      ''' </summary>
      Public ReadOnly DATUMÄN1Column As New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
      Public ReadOnly USERÄN1Column As New ModelColumn(Of String)("USERÄN1", Nothing)
      Public ReadOnly DATUMÄN2Column As New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
      Public ReadOnly USERÄN2Column As New ModelColumn(Of String)("USERÄN2", Nothing)
      Public ReadOnly DATUMÄN3Column As New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
      Public ReadOnly USERÄN3Column As New ModelColumn(Of String)("USERÄN3", Nothing)
      Public ReadOnly DATUMZUColumn As New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
      Public ReadOnly USERZUColumn As New ModelColumn(Of String)("USERZU", Nothing)
      Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      Public ReadOnly DOCURLColumn As New ModelColumn(Of String)("DOCURL", Nothing)
      Public ReadOnly CHECKINDIALOGColumn As New ModelColumn(Of Integer)("CHECKINDIALOG", 0)

      ''' <summary>
      ''' Parameterless constructor used by Clone. It adds the columns and runs InitClass, but has
      ''' no document and creates no child tables and no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("REIN")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' The order of steps matters. Columns are added before CreateRelation reads
      ''' MyBase.Columns.Column("PKEY"). Both child tables are constructed before the two
      ''' CreateRelation calls that name them. InitClass runs last, once columns, children and
      ''' relations are in place.
      ''' </summary>
      Public Sub New(ByVal document As REINDocument)
        MyBase.New("REIN", document)
        Me.AddColumns()
        Me.CreateChildTables()
        ' Relates PKEY here to the REFPKEY column of the USERDATAENIDBER table. The relation name
        ' is the parent and child table names joined by an underscore. The REINRow accessors do
        ' not go through this relation; they query the child's REFPKEY index directly.
        MyBase.CreateRelation("REIN_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
        ' Same link for USERDATZUIDBER, which stores Author in the way USERDATAENIDBER stores
        ' LastModifiedBy.
        MyBase.CreateRelation("REIN_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Hands InitClone a bare REINTable from the protected constructor. That table has the twelve
      ''' columns but no document, child tables or relations of its own.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New REINTable())
      End Function

      ''' <summary>
      ''' The registration order fixes this table's column order, which is not the alphabetical
      ''' order used by REINView.CreateColumns. Both constructors call this before InitClass.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(Me.PKEYColumn)
        MyBase.Columns.Add(Me.DATUMÄN1Column)
        MyBase.Columns.Add(Me.USERÄN1Column)
        MyBase.Columns.Add(Me.DATUMÄN2Column)
        MyBase.Columns.Add(Me.USERÄN2Column)
        MyBase.Columns.Add(Me.DATUMÄN3Column)
        MyBase.Columns.Add(Me.USERÄN3Column)
        MyBase.Columns.Add(Me.DATUMZUColumn)
        MyBase.Columns.Add(Me.USERZUColumn)
        MyBase.Columns.Add(Me.BEZEICHNUNGColumn)
        MyBase.Columns.Add(Me.DOCURLColumn)
        MyBase.Columns.Add(Me.CHECKINDIALOGColumn)
      End Sub

      ''' <summary>
      ''' Constructs both child tables with this table as parent. It is Overridable, but the
      ''' document constructor's two CreateRelation calls that follow name both USERDATAENIDBER and
      ''' USERDATZUIDBER.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim enidberTable As New USERDATAENIDBERTable(Me)
        Dim zuidberTable As New USERDATZUIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Returns a view built through REINView's table constructor over this table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New REINView(Me)
      End Function

      ''' <summary>
      ''' Seeds the new row's primary key with initialPrimaryKeyValue, unlike the two child tables,
      ''' which key each new row with its RowIdentifier. NewRow does not add the row to the table;
      ''' callers do that, as the child-row accessors do with AddRow.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result(MyBase.PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New REINRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(REINRow)
        End Get
      End Property

      ''' <summary>
      ''' Main here, against UserData on both child tables, is what tells this table apart from its
      ''' children by kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Main
        End Get
      End Property

      ''' <summary>
      ''' Typed row of REINTable. Every property casts _container to REINTable and reads or writes
      ''' through that table's column field. A REINRow held by any other container type therefore
      ''' throws InvalidCastException on property access.
      ''' </summary>
      Public Class REINRow
        Inherits ModelRow

        Public Sub New(ByVal table As REINTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY is the lookup value for both child-row accessors below. If it changes after child
        ''' rows exist, the next accessor call looks up the new value, finds no child with that
        ''' REFPKEY, and creates a fresh child row. The old child keeps the previous value.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, REINTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, REINTable).PKEYColumn, value)
          End Set
        End Property
        Public Property DATUMÄN1() As Date
          Get
            Return Me.Get(Of Date)(DirectCast(Me._container, REINTable).DATUMÄN1Column)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(DirectCast(Me._container, REINTable).DATUMÄN1Column, value)
          End Set
        End Property
        Public Property USERÄN1() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, REINTable).USERÄN1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, REINTable).USERÄN1Column, value)
          End Set
        End Property
        Public Property DATUMÄN2() As Date
          Get
            Return Me.Get(Of Date)(DirectCast(Me._container, REINTable).DATUMÄN2Column)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(DirectCast(Me._container, REINTable).DATUMÄN2Column, value)
          End Set
        End Property
        Public Property USERÄN2() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, REINTable).USERÄN2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, REINTable).USERÄN2Column, value)
          End Set
        End Property
        Public Property DATUMÄN3() As Date
          Get
            Return Me.Get(Of Date)(DirectCast(Me._container, REINTable).DATUMÄN3Column)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(DirectCast(Me._container, REINTable).DATUMÄN3Column, value)
          End Set
        End Property
        Public Property USERÄN3() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, REINTable).USERÄN3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, REINTable).USERÄN3Column, value)
          End Set
        End Property
        Public Property DATUMZU() As Date
          Get
            Return Me.Get(Of Date)(DirectCast(Me._container, REINTable).DATUMZUColumn)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(DirectCast(Me._container, REINTable).DATUMZUColumn, value)
          End Set
        End Property
        Public Property USERZU() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, REINTable).USERZUColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, REINTable).USERZUColumn, value)
          End Set
        End Property
        Public Property BEZEICHNUNG() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, REINTable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, REINTable).BEZEICHNUNGColumn, value)
          End Set
        End Property
        Public Property DOCURL() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, REINTable).DOCURLColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, REINTable).DOCURLColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The only Integer property of the row. Its column is built with 0 where the String
        ''' columns get Nothing and the Date columns Date.MinValue.
        ''' </summary>
        Public Property CHECKINDIALOG() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, REINTable).CHECKINDIALOGColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, REINTable).CHECKINDIALOGColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Lookup-or-create accessor. It asks the child table's index container for the index over
        ''' REFPKEY and takes the rows whose REFPKEY equals this row's PKEY. If there is one, the
        ''' first is returned. Otherwise a new child row gets a GUID key and this PKEY as REFPKEY
        ''' and is added to the child table. Reading this property can therefore add a row. Example:
        ''' for PKEY "A1" with no child yet, the first call adds a row with REFPKEY "A1", and later
        ''' calls return that row.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
            Dim childTable As USERDATAENIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim rows As ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
            ' Nothing here enforces one child per parent. If several rows share this REFPKEY, only
            ' the first one the index returns is used.
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              ' NewRow runs the child table's InitRow, which sets PKEY to the row's RowIdentifier.
              ' The next line overwrites that key with a GUID string.
              row = DirectCast(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
              ' The "N" format gives 32 hexadecimal digits with no hyphens or braces.
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = Me.PKEY
              ' The row is added only after both PKEY and REFPKEY are set, so it enters the child
              ' table already linked to this parent.
              DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Stored in the USERDATAENIDBER child row, not in a column of this table. A read goes
        ''' through the lookup-or-create accessor. On a row with no child yet, the read first adds a
        ''' child and then returns whatever that new child holds in VALUEDB.
        ''' </summary>
        Public Property LastModifiedBy() As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' The accessor is evaluated once for the With block, so the comparison and both writes
            ' all use the same child row.
            With Me.USERDATAENIDBER_Row
              ' Writes only when Compare.String reports that the stored VALUEDB and the new value
              ' differ, so setting an equal value touches neither cell. When it does write, VALUE
              ' receives the same string as VALUEDB.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE rather than VALUEDB. After a write through LastModifiedBy the two hold the
        ''' same string, but they can differ if VALUE is set directly on the child row.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create pattern as USERDATAENIDBER_Row, against the USERDATZUIDBER child
        ''' table. Reading it can likewise add a child row with a GUID key and REFPKEY equal to this
        ''' row's PKEY.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
            Dim childTable As USERDATZUIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            Dim rows As ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              row = DirectCast(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = Me.PKEY
              DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Same storage scheme as LastModifiedBy, kept in the USERDATZUIDBER child row. It reads
        ''' VALUEDB, and the setter writes VALUEDB and VALUE together only when Compare.String
        ''' reports a change.
        ''' </summary>
        Public Property Author() As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.USERDATZUIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE from the USERDATZUIDBER child row. It matches Author unless VALUE was
        ''' written on that row separately.
        ''' </summary>
        Public ReadOnly Property Author_DESC() As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUE
          End Get
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Child table of REINTable. Each row carries its own PKEY, a REFPKEY holding the PKEY of the
    ''' owning REIN row, an Integer IDX, and String ID and VALUE column groups. REINRow uses only
    ''' VALUE and VALUEDB.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Only PKEY is flagged IsPKey. REFPKEY is a plain column, so this table does not stop two
      ''' rows from sharing one REFPKEY.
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
      ''' Parameterless constructor used by Clone. It adds columns and runs InitClass without a
      ''' parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Registers this table under the parent passed in. REINTable.CreateChildTables constructs it
      ''' this way.
      ''' </summary>
      Public Sub New(ByVal parentTable As REINTable)
        MyBase.New("USERDATAENIDBER", parentTable)
        Me.AddColumns()
        Me.InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New USERDATAENIDBERTable())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(Me.PKEYColumn)
        MyBase.Columns.Add(Me.REFPKEYColumn)
        MyBase.Columns.Add(Me.IDXColumn)
        MyBase.Columns.Add(Me.IDColumn)
        MyBase.Columns.Add(Me.IDFICColumn)
        MyBase.Columns.Add(Me.IDQMODEColumn)
        MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.IDDBColumn)
        MyBase.Columns.Add(Me.VALUEColumn)
        MyBase.Columns.Add(Me.VALUEFICColumn)
        MyBase.Columns.Add(Me.VALUEQMODEColumn)
        MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Keys each new row with its RowIdentifier. When REINRow.USERDATAENIDBER_Row creates the
      ''' row, it replaces that key with a GUID string before adding it.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result(MyBase.PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' UserData kind, as opposed to the Main kind reported by REINTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.UserData
        End Get
      End Property

      ''' <summary>
      ''' Typed row of USERDATAENIDBERTable. Every property casts _container to that table type, so
      ''' the row must belong to a USERDATAENIDBERTable.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ModelRow

        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Holds the PKEY of the owning REINRow. REINRow.USERDATAENIDBER_Row sets it on creation
        ''' and matches against it through the REFPKEY index.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Written together with VALUEDB by REINRow.LastModifiedBy's setter, and read back by
        ''' LastModifiedBy_DESC.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, newValue)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Read by REINRow.LastModifiedBy, whose setter compares against it before writing
        ''' anything.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Same columns, constructors, row keying and UserData kind as USERDATAENIDBERTable, under the
    ''' name USERDATZUIDBER. REINRow reaches it through USERDATZUIDBER_Row to back Author and
    ''' Author_DESC.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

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

      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Registers this table under the parent passed in. REINTable.CreateChildTables constructs it
      ''' this way.
      ''' </summary>
      Public Sub New(ByVal parentTable As REINTable)
        MyBase.New("USERDATZUIDBER", parentTable)
        Me.AddColumns()
        Me.InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New USERDATZUIDBERTable())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(Me.PKEYColumn)
        MyBase.Columns.Add(Me.REFPKEYColumn)
        MyBase.Columns.Add(Me.IDXColumn)
        MyBase.Columns.Add(Me.IDColumn)
        MyBase.Columns.Add(Me.IDFICColumn)
        MyBase.Columns.Add(Me.IDQMODEColumn)
        MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.IDDBColumn)
        MyBase.Columns.Add(Me.VALUEColumn)
        MyBase.Columns.Add(Me.VALUEFICColumn)
        MyBase.Columns.Add(Me.VALUEQMODEColumn)
        MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Keys each new row with its RowIdentifier. REINRow.USERDATZUIDBER_Row replaces that key
      ''' with a GUID string when it creates the row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result(MyBase.PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.UserData
        End Get
      End Property

      ''' <summary>
      ''' Typed row of USERDATZUIDBERTable. Every property casts _container to that table type.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ModelRow

        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Holds the PKEY of the owning REINRow and is the key USERDATZUIDBER_Row looks up.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Written together with VALUEDB by REINRow.Author's setter, and read by Author_DESC.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, newValue)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Read by REINRow.Author, whose setter compares against it before writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    Partial Public Class REINRowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayNameAttribute from System.ComponentModel gives the property the name without the
      ''' "REIN_" prefix wherever display names are read. Each property here casts _container to
      ''' REINView and goes through that view's column field, not through the REINTable column.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
      Public Property REIN_BEZEICHNUNG() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, REINView).REIN_BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(Me._container, REINView).REIN_BEZEICHNUNGColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Integer-typed like REINRow.CHECKINDIALOG. Every other property of this row view is String
      ''' or Date.
      ''' </summary>
      <System.ComponentModel.DisplayName("CHECKINDIALOG")> _
      Public Property REIN_CHECKINDIALOG() As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(Me._container, REINView).REIN_CHECKINDIALOGColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(Me._container, REINView).REIN_CHECKINDIALOGColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATUMÄN1")> _
      Public Property REIN_DATUMÄN1() As Date
        Get
          Return Me.Get(Of Date)(DirectCast(Me._container, REINView).REIN_DATUMÄN1Column)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(DirectCast(Me._container, REINView).REIN_DATUMÄN1Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATUMÄN2")> _
      Public Property REIN_DATUMÄN2() As Date
        Get
          Return Me.Get(Of Date)(DirectCast(Me._container, REINView).REIN_DATUMÄN2Column)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(DirectCast(Me._container, REINView).REIN_DATUMÄN2Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATUMÄN3")> _
      Public Property REIN_DATUMÄN3() As Date
        Get
          Return Me.Get(Of Date)(DirectCast(Me._container, REINView).REIN_DATUMÄN3Column)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(DirectCast(Me._container, REINView).REIN_DATUMÄN3Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATUMZU")> _
      Public Property REIN_DATUMZU() As Date
        Get
          Return Me.Get(Of Date)(DirectCast(Me._container, REINView).REIN_DATUMZUColumn)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(DirectCast(Me._container, REINView).REIN_DATUMZUColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DOCURL")> _
      Public Property REIN_DOCURL() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, REINView).REIN_DOCURLColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(Me._container, REINView).REIN_DOCURLColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Goes through REINView.REIN_PKEYColumn, which wraps the IsPKey column of REINTable.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")> _
      Public Property REIN_PKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, REINView).REIN_PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(Me._container, REINView).REIN_PKEYColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USERÄN1")> _
      Public Property REIN_USERÄN1() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, REINView).REIN_USERÄN1Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(Me._container, REINView).REIN_USERÄN1Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USERÄN2")> _
      Public Property REIN_USERÄN2() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, REINView).REIN_USERÄN2Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(Me._container, REINView).REIN_USERÄN2Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USERÄN3")> _
      Public Property REIN_USERÄN3() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, REINView).REIN_USERÄN3Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(Me._container, REINView).REIN_USERÄN3Column, value)
        End Set
      End Property
      ''' <summary>
      ''' Last of the view properties. Like the rest, it throws InvalidCastException if this row
      ''' view's container is not a REINView.
      ''' </summary>
      <System.ComponentModel.DisplayName("USERZU")> _
      Public Property REIN_USERZU() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, REINView).REIN_USERZUColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(Me._container, REINView).REIN_USERZUColumn, value)
        End Set
      End Property
    End Class

#End Region

  End Class

#End Region

End Namespace
