' Models COMU records in memory: a master table with eight typed columns, child tables linked to
' it through a REFPKEY column, and a view that flattens chosen columns of COMU, BASEID, SENDER and
' STATUS into one row type. COMUTable's document constructor adds its columns, then builds its
' child tables, then relates COMU.PKEY to each child's REFPKEY. The relation lookups depend on
' that order. COMURow gives typed field access, plus accessors that search a child table's REFPKEY
' index for this row's PKEY and create rows when they are missing. COMUView takes its source
' tables from _tables by name and wraps each inner COMURow in a COMURowView.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic


Namespace BaseTypes.PO.COMU

  ''' <summary>
  ''' Serves both as the enclosing type for the COMU table and row classes and as the ModelView over
  ''' them. Its own members, further down, build view columns drawn from the COMU, BASEID, SENDER
  ''' and STATUS tables and hand out COMURowView rows.
  ''' </summary>
  Public Class COMUView
    Inherits ObroFen.Data.Specialized.ModelView




#Region "TableType"

    ''' <summary>
    ''' Master table named COMU. Only rows of this table carry the master PKEY, and each child table
    ''' below stores that value in its REFPKEY column. TableKind reports MasterTable here and
    ''' ChildTable in the child classes.
    ''' </summary>
    Public Class COMUTable
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' The column fields are initialized as soon as MyBase.New returns and before AddColumns
      ''' runs, so AddColumns always registers these exact instances. PKEY is the only column
      ''' flagged IsPKey.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      ''' <summary>
      ''' The Short columns pass 0S and the DateTime columns pass Date.MinValue as the second
      ''' constructor argument, while the string columns pass Nothing. The matching COMURow getters
      ''' return value types for the Short and Date columns, so those getters never return Nothing.
      ''' </summary>
      Public ReadOnly PATTERNColumn As New ModelColumn(Of Short)("PATTERN", 0S)
      Public ReadOnly SENDDATEColumn As New ModelColumn(Of DateTime)("SENDDATE", Date.MinValue)
      Public ReadOnly PRIORITYColumn As New ModelColumn(Of Short)("PRIORITY", 0S)
      Public ReadOnly FORWARDABLEColumn As New ModelColumn(Of Short)("FORWARDABLE", 0S)
      Public ReadOnly UNTILColumn As New ModelColumn(Of DateTime)("UNTIL", Date.MinValue)
      Public ReadOnly MESSAGEBLOCKColumn As New ModelColumn(Of String)("MESSAGEBLOCK", Nothing)

      ''' <summary>
      ''' Clone calls this constructor. It adds the columns and runs InitClass, but it creates no
      ''' child tables and no relations, so a table built through it carries only the eight COMU
      ''' columns.
      ''' </summary>
      Protected Sub New()
        ' COMU is the same string that COMUView.CreateColumns passes to _tables.Value when it
        ' looks up this table.
        MyBase.New("COMU")
        '===> "Column based"
        Me.AddColumns()
        Call Me.InitClass()
      End Sub

      ''' <summary>
      ''' Builds a full COMU table attached to a COMUDocument. The steps must stay in this order:
      ''' columns first so PKEY can be found by name, child tables next so their REFPKEY columns
      ''' exist, relations after both, and InitClass last.
      ''' </summary>
      Public Sub New(ByVal document As COMUDocument)
        MyBase.New("COMU", document)

        '===> "Column based"
        Me.AddColumns()
        '===> "Table based"
        Me.CreateChildTables()

        ' Each relation pairs this table's PKEY, fetched by name from MyBase.Columns, with the
        ' REFPKEY column of a child table fetched by table name through MyBase.Column. The child
        ' name string here must match the name that child passes to its base constructor. The
        ' relation names follow the pattern COMU_ plus the child name, so each one is distinct.
        MyBase.CreateRelation("COMU_COMUST04", MyBase.Columns.Column("PKEY"), MyBase.Column("COMUST04", "REFPKEY"), True)
        MyBase.CreateRelation("COMU_COMUST01", MyBase.Columns.Column("PKEY"), MyBase.Column("COMUST01", "REFPKEY"), True)
        MyBase.CreateRelation("COMU_COMUST02", MyBase.Columns.Column("PKEY"), MyBase.Column("COMUST02", "REFPKEY"), True)

        ' The five single-row children use the same PKEY to REFPKEY link. COMURow's accessors for
        ' them query the child table's REFPKEY index directly rather than these relation objects,
        ' and they fill REFPKEY with the parent's PKEY themselves when they create a row.
        MyBase.CreateRelation("COMU_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
        MyBase.CreateRelation("COMU_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
        MyBase.CreateRelation("COMU_STATUS", MyBase.Columns.Column("PKEY"), MyBase.Column("STATUS", "REFPKEY"), True)
        MyBase.CreateRelation("COMU_SENDER", MyBase.Columns.Column("PKEY"), MyBase.Column("SENDER", "REFPKEY"), True)
        MyBase.CreateRelation("COMU_BASEID", MyBase.Columns.Column("PKEY"), MyBase.Column("BASEID", "REFPKEY"), True)

        ' Both constructors end with InitClass. In this constructor it runs only after all
        ' columns, child tables and relations are in place.
        Call Me.InitClass()
      End Sub

      ''' <summary>
      ''' Builds an empty COMUTable through the protected constructor, which has the columns but no
      ''' child tables or relations, and returns what InitClone makes of it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New COMUTable)
      End Function

      '===> "Column based"
      Protected Sub AddColumns()
        ' Registering the fields in MyBase.Columns is what lets the constructor find PKEY with
        ' MyBase.Columns.Column("PKEY") when it builds the relations. A column left out here would
        ' still exist as a field but would be absent from that collection.
        MyBase.Columns.Add(Me.PKEYColumn)
        MyBase.Columns.Add(Me.BEZEICHNUNGColumn)
        MyBase.Columns.Add(Me.PATTERNColumn)
        MyBase.Columns.Add(Me.SENDDATEColumn)
        MyBase.Columns.Add(Me.PRIORITYColumn)
        MyBase.Columns.Add(Me.FORWARDABLEColumn)
        MyBase.Columns.Add(Me.UNTILColumn)
        MyBase.Columns.Add(Me.MESSAGEBLOCKColumn)
      End Sub

      '===> "Table based"
      Protected Overridable Sub CreateChildTables()
        ' Each child table receives this table as its parent in its constructor, and the locals
        ' are not read again, so construction is the whole effect. A derived class that overrides
        ' CreateChildTables must still provide tables under all eight names, because the
        ' constructor then looks up a REFPKEY column in each one.
        Dim comust04Table As New COMUST04View.COMUST04Table(Me)
        Dim comust01Table As New COMUST01View.COMUST01Table(Me)
        Dim comust02Table As New COMUST02View.COMUST02Table(Me)

        ' These five classes are declared further down inside COMUView. Each passes its own name
        ' (USERDATZUIDBER, USERDATAENIDBER, STATUS, SENDER or BASEID) to the base constructor
        ' together with this parent table.
        Dim userdatzuidberTable As New COMUView.USERDATZUIDBERTable(Me)
        Dim userdataenidberTable As New COMUView.USERDATAENIDBERTable(Me)
        Dim statusTable As New STATUSTable(Me)
        Dim senderTable As New SENDERTable(Me)
        Dim baseidTable As New BASEIDTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        ' The parentRelation and parentRow arguments are not used. The result is always a view
        ' over this whole table, built through the COMUView(COMUTable) constructor.
        Return New COMUView(Me)
      End Function

      ''' <summary>
      ''' Sets the key of every new master row to ModelTable.initialPrimaryKeyValue rather than to a
      ''' unique value; the child tables below use the row's RowIdentifier instead. Child rows
      ''' created through COMURow's accessors copy whatever PKEY holds at that moment into REFPKEY,
      ''' so creating them before a real key is assigned links them to the initial value.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Me.PrimaryKeyColumn : Primärschlüsselspalte wird von ModelTable zurückgegeben
        ' ModelTable.initialPrimaryKeyValue : initialisierungswert für Primärschlüsselspalte
        result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue

        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Builds a COMURow and initializes its key, but does not add it to the table. COMURow's
        ' child accessors show the full pattern: they call NewRow, fill in the keys, then call
        ' AddRow.
        Return InitRow(New COMURow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          ' Matches the row class that NewRow creates.
          Return GetType(COMURow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.MasterTable
        End Get
      End Property


      ''' <summary>
      ''' Typed row of COMUTable. The plain properties read and write one column each. The *_Row
      ''' accessors reach into child tables, and the string properties built on them (Author,
      ''' LastModifiedBy, STATUS, SENDER, BASEID) pair the child's VALUEDB with its VALUE, which is
      ''' exposed through the *_DESC properties.
      ''' </summary>
      Public Class COMURow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As COMUTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' Every accessor casts _container to COMUTable to reach the column field, so a COMURow
            ' must belong to a COMUTable; otherwise DirectCast throws InvalidCastException. PKEY
            ' is also the lookup value for every child accessor below.
            Return MyBase.Get(DirectCast(MyBase._container, COMUTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(MyBase._container, COMUTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            ' BEZEICHNUNG is a string column whose declared default is Nothing. It appears in the
            ' view as COMU_BEZEICHNUNG.
            Return MyBase.Get(DirectCast(MyBase._container, COMUTable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(MyBase._container, COMUTable).BEZEICHNUNGColumn, Value)
          End Set
        End Property


        Public Property PATTERN As Short
          Get
            ' PATTERN, PRIORITY and FORWARDABLE are Short columns declared with default 0S. Their
            ' getters return a Short in every case.
            Return MyBase.Get(DirectCast(MyBase._container, COMUTable).PATTERNColumn)
          End Get
          Set(ByVal Value As Short)
            MyBase.Set(DirectCast(MyBase._container, COMUTable).PATTERNColumn, Value)
          End Set
        End Property

        Public Property SENDDATE As Date
          Get
            ' Date is a value type, so this getter always yields a Date. COMUTable declares
            ' Date.MinValue as this column's default, and UNTIL below is declared the same way.
            Return MyBase.Get(DirectCast(MyBase._container, COMUTable).SENDDATEColumn)
          End Get
          Set(ByVal Value As Date)
            MyBase.Set(DirectCast(MyBase._container, COMUTable).SENDDATEColumn, Value)
          End Set
        End Property


        Public Property PRIORITY As Short
          Get
            Return MyBase.Get(DirectCast(MyBase._container, COMUTable).PRIORITYColumn)
          End Get
          Set(ByVal Value As Short)
            MyBase.Set(DirectCast(MyBase._container, COMUTable).PRIORITYColumn, Value)
          End Set
        End Property

        Public Property FORWARDABLE As Short
          Get
            Return MyBase.Get(DirectCast(MyBase._container, COMUTable).FORWARDABLEColumn)
          End Get
          Set(ByVal Value As Short)
            MyBase.Set(DirectCast(MyBase._container, COMUTable).FORWARDABLEColumn, Value)
          End Set
        End Property


        Public Property UNTIL As Date
          Get
            Return MyBase.Get(DirectCast(MyBase._container, COMUTable).UNTILColumn)
          End Get
          Set(ByVal Value As Date)
            MyBase.Set(DirectCast(MyBase._container, COMUTable).UNTILColumn, Value)
          End Set
        End Property

        Public Property MESSAGEBLOCK As String
          Get
            ' MESSAGEBLOCK is a plain string column. Like the other seven, it is copied into the
            ' view under the COMU_ prefix.
            Return MyBase.Get(DirectCast(MyBase._container, COMUTable).MESSAGEBLOCKColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(MyBase._container, COMUTable).MESSAGEBLOCKColumn, Value)
          End Set
        End Property


        ''' <summary>
        ''' Default property, so row(i) and row(i, True) reach it. It returns the COMUST04 child at
        ''' position rowIndex among the rows whose REFPKEY equals this row's PKEY. With ensureRow
        ''' True it appends rows until that position exists; otherwise it returns Nothing when there
        ''' are too few.
        ''' </summary>
        Default Public ReadOnly Property COMUST04_Row(ByVal rowIndex As Integer,
                                                      Optional ByVal ensureRow As Boolean = False
                                                     ) As COMUST04View.COMUST04Table.COMUST04Row
          Get
            Dim result As COMUST04View.COMUST04Table.COMUST04Row
            ' Finds the child table by the name COMUST04 and casts it. The name must match the one
            ' that table was built under, and DirectCast throws if the table found is not a
            ' COMUST04Table.
            Dim childTable As COMUST04View.COMUST04Table = DirectCast(MyBase.GetSafeChildTableProperties("COMUST04"), COMUST04View.COMUST04Table)
            ' Looks up the index keyed on REFPKEY alone and takes the rows matching this row's
            ' PKEY, so only children of this COMU row count. rowIndex is a position in that
            ' result, not a value of IDX.
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
            ' A negative rowIndex also passes this test and goes straight to the indexer.
            If rows.Count > rowIndex Then
              result = DirectCast(rows(rowIndex), COMUST04View.COMUST04Table.COMUST04Row)
            ElseIf ensureRow Then
              ' Worked example: no children yet, rowIndex 2, ensureRow True. The loop creates rows
              ' with IDX 0, 1 and 2 and stops once rows.Count reaches 3, so the returned row is
              ' the last one created, with IDX 2. The condition rereads rows.Count, so the loop
              ' ends only when each AddRow is counted in rows.
              Do
                result = DirectCast(childTable.NewRow(), COMUST04View.COMUST04Table.COMUST04Row)
                ' Replaces the key NewRow assigned with a fresh Guid in N format (32 hex digits,
                ' no hyphens), so each appended child gets its own PKEY.
                result.PKEY = Guid.NewGuid().ToString("N")
                result.REFPKEY = Me.PKEY
                ' IDX records the child's position at the moment it is appended. With two matching
                ' rows already present, the new row gets IDX 2.
                result.IDX = rows.Count
                ' REFPKEY and IDX are filled in before AddRow, so the row enters the table already
                ' linked to this parent.
                childTable.AddRow(result)
              Loop While rows.Count <= rowIndex
            Else
              result = Nothing
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Read-only counterpart that never creates rows. It enumerates the same REFPKEY index
        ''' result that COMUST04_Row uses, typed as COMUST04Row.
        ''' </summary>
        Public ReadOnly Property COMUST04_Rows As IEnumerable(Of COMUST04View.COMUST04Table.COMUST04Row)
          Get
            Dim childTable As COMUST04View.COMUST04Table = DirectCast(MyBase.GetSafeChildTableProperties("COMUST04"), COMUST04View.COMUST04Table)
            Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY}).AsEnumerable(Of COMUST04View.COMUST04Table.COMUST04Row)()
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-append logic as COMUST04_Row, applied to the COMUST01 child table. It is not
        ''' the default property, so callers must name it explicitly.
        ''' </summary>
        Public ReadOnly Property COMUST01_Row(ByVal rowIndex As Integer,
                                              Optional ByVal ensureRow As Boolean = False
                                             ) As COMUST01View.COMUST01Table.COMUST01Row
          Get
            Dim result As COMUST01View.COMUST01Table.COMUST01Row
            Dim childTable As COMUST01View.COMUST01Table = DirectCast(MyBase.GetSafeChildTableProperties("COMUST01"), COMUST01View.COMUST01Table)
            ' As above, rows holds only the COMUST01 children whose REFPKEY equals this row's
            ' PKEY.
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
            If rows.Count > rowIndex Then
              result = DirectCast(rows(rowIndex), COMUST01View.COMUST01Table.COMUST01Row)
            ElseIf ensureRow Then
              ' Appends COMUST01 rows with consecutive IDX values until position rowIndex exists.
              ' For example, with one existing child and rowIndex 1, a single row with IDX 1 is
              ' added and returned.
              Do
                result = DirectCast(childTable.NewRow(), COMUST01View.COMUST01Table.COMUST01Row)
                result.PKEY = Guid.NewGuid().ToString("N")
                result.REFPKEY = Me.PKEY
                result.IDX = rows.Count
                childTable.AddRow(result)
              Loop While rows.Count <= rowIndex
            Else
              result = Nothing
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Enumerates the COMUST01 children of this row without creating any; an ensured row must
        ''' come from COMUST01_Row.
        ''' </summary>
        Public ReadOnly Property COMUST01_Rows As IEnumerable(Of COMUST01View.COMUST01Table.COMUST01Row)
          Get
            Dim childTable As COMUST01View.COMUST01Table = DirectCast(MyBase.GetSafeChildTableProperties("COMUST01"), COMUST01View.COMUST01Table)
            Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY}).AsEnumerable(Of COMUST01View.COMUST01Table.COMUST01Row)()
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-append logic, for the COMUST02 child table.
        ''' </summary>
        Public ReadOnly Property COMUST02_Row(ByVal rowIndex As Integer,
                                              Optional ByVal ensureRow As Boolean = False
                                             ) As COMUST02View.COMUST02Table.COMUST02Row
          Get
            Dim result As COMUST02View.COMUST02Table.COMUST02Row
            Dim childTable As COMUST02View.COMUST02Table = DirectCast(MyBase.GetSafeChildTableProperties("COMUST02"), COMUST02View.COMUST02Table)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
            If rows.Count > rowIndex Then
              result = DirectCast(rows(rowIndex), COMUST02View.COMUST02Table.COMUST02Row)
            ElseIf ensureRow Then
              ' Worked example: with three existing children and rowIndex 3, the count test 3 > 3
              ' fails, so one row with IDX 3 is appended and the loop stops at a count of 4.
              Do
                result = DirectCast(childTable.NewRow(), COMUST02View.COMUST02Table.COMUST02Row)
                result.PKEY = Guid.NewGuid().ToString("N")
                result.REFPKEY = Me.PKEY
                result.IDX = rows.Count
                childTable.AddRow(result)
              Loop While rows.Count <= rowIndex
            Else
              result = Nothing
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Enumerates COMUST02 children only. To add one, use COMUST02_Row with ensureRow True.
        ''' </summary>
        Public ReadOnly Property COMUST02_Rows As IEnumerable(Of COMUST02View.COMUST02Table.COMUST02Row)
          Get
            Dim childTable As COMUST02View.COMUST02Table = DirectCast(MyBase.GetSafeChildTableProperties("COMUST02"), COMUST02View.COMUST02Table)
            Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY}).AsEnumerable(Of COMUST02View.COMUST02Table.COMUST02Row)()
          End Get
        End Property


        ''' <summary>
        ''' Returns the USERDATZUIDBER child of this row, creating and adding one if no row has this
        ''' row's PKEY as REFPKEY. Because of this, any read of Author or Author_DESC can add a row
        ''' to the child table.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
            Dim childTable As USERDATZUIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
            ' Only the first matching row is used. Any further rows with the same REFPKEY are
            ' never reached by this accessor.
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              ' Unlike the COMUST accessors, this one assigns no IDX, so the row keeps whatever
              ' NewRow set, and there is no ensure flag: a missing row is always created.
              result = DirectCast(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = Me.PKEY
              childTable.AddRow(result)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Backed by the VALUEDB column of the USERDATZUIDBER child. Author_DESC reads the VALUE
        ''' column of the same row.
        ''' </summary>
        Public Property Author As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With USERDATZUIDBER_Row
              ' Writes only when CommonFunctions.Compare.String reports the stored and new values
              ' as different, and then sets VALUEDB and VALUE together. Example: with VALUEDB A
              ' and VALUE Alpha, setting A changes nothing and VALUE stays Alpha, while setting B
              ' makes both columns B.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' After the Author setter runs with a changed value, this returns that same value until
        ''' other code writes VALUE.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Get-or-create accessor for the USERDATAENIDBER child, built like USERDATZUIDBER_Row: it
        ''' returns the first matching row, or a new one with a Guid key and this row's PKEY as
        ''' REFPKEY.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
            Dim childTable As USERDATAENIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              result = DirectCast(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = Me.PKEY
              childTable.AddRow(result)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Backed by VALUEDB of the USERDATAENIDBER child. LastModifiedBy_DESC returns VALUE of the
        ''' same row.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With USERDATAENIDBER_Row
              ' Same compare-then-write rule as Author. The With block evaluates
              ' USERDATAENIDBER_Row once, so the compare and both writes act on one row.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Equal to LastModifiedBy right after a changing assignment through the setter above.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Get-or-create accessor for the STATUS child row. The STATUS property and STATUS_DESC
        ''' both go through it, so reading either can add a row.
        ''' </summary>
        Public ReadOnly Property STATUS_Row As STATUSTable.STATUSRow
          Get
            Dim result As STATUSTable.STATUSRow
            Dim childTable As STATUSTable = DirectCast(MyBase.GetSafeChildTableProperties("STATUS"), STATUSTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), STATUSTable.STATUSRow)
            Else
              result = DirectCast(childTable.NewRow(), STATUSTable.STATUSRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = Me.PKEY
              childTable.AddRow(result)
            End If
            Return result
          End Get
        End Property

        Public Property [STATUS] As String
          Get
            ' Reads VALUEDB of the STATUS child row.
            Return STATUS_Row.VALUEDB
          End Get
          Set(value As String)
            With STATUS_Row
              ' When the value changes, VALUEDB and VALUE take the new value and VALUE1 to VALUE3
              ' are cleared to Nothing; no other setter here resets extra columns. Example:
              ' changing A to B leaves VALUE B and VALUE1 to VALUE3 empty, while assigning A again
              ' when it is already A changes nothing.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property [STATUS_DESC] As String
          Get
            ' Returns VALUE of the STATUS child row, which the STATUS setter sets equal to VALUEDB
            ' whenever it changes the status.
            Return STATUS_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Get-or-create accessor for the SENDER child row. As with the others, reading SENDER or
        ''' SENDER_DESC can add a row.
        ''' </summary>
        Public ReadOnly Property SENDER_Row As SENDERTable.SENDERRow
          Get
            Dim result As SENDERTable.SENDERRow
            Dim childTable As SENDERTable = DirectCast(MyBase.GetSafeChildTableProperties("SENDER"), SENDERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), SENDERTable.SENDERRow)
            Else
              result = DirectCast(childTable.NewRow(), SENDERTable.SENDERRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = Me.PKEY
              childTable.AddRow(result)
            End If
            Return result
          End Get
        End Property

        Public Property SENDER As String
          Get
            Return SENDER_Row.VALUEDB
          End Get
          Set(value As String)
            With SENDER_Row
              ' Writes VALUEDB and VALUE only when the new value differs from the stored VALUEDB.
              ' Unlike STATUS, no other columns are touched.
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property SENDER_DESC As String
          Get
            ' Returns VALUE of the SENDER child row.
            Return SENDER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Get-or-create accessor for the BASEID child row, keyed by this row's PKEY.
        ''' </summary>
        Public ReadOnly Property BASEID_Row As BASEIDTable.BASEIDRow
          Get
            Dim result As BASEIDTable.BASEIDRow
            Dim childTable As BASEIDTable = DirectCast(MyBase.GetSafeChildTableProperties("BASEID"), BASEIDTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
            If rows.Count <> 0 Then
              result = DirectCast(rows(0), BASEIDTable.BASEIDRow)
            Else
              result = DirectCast(childTable.NewRow(), BASEIDTable.BASEIDRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = Me.PKEY
              childTable.AddRow(result)
            End If
            Return result
          End Get
        End Property

        Public Property [BASEID] As String
          Get
            ' Reads VALUEDB of the BASEID child row. The setter follows the same
            ' compare-then-write rule as SENDER.
            Return BASEID_Row.VALUEDB
          End Get
          Set(value As String)
            With BASEID_Row
              If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property [BASEID_DESC] As String
          Get
            ' Returns VALUE of the BASEID child row.
            Return BASEID_Row.VALUE
          End Get
        End Property

      End Class

    End Class
#End Region

#Region "order sub tables"

    ''' <summary>
    ''' Child table named BASEID. COMUTable.CreateChildTables creates it, and COMUTable relates it
    ''' to COMU through REFPKEY. COMURow reads only the first row matching a COMU key, and COMUView
    ''' exposes five of its columns.
    ''' </summary>
    Public Class BASEIDTable
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' BASEID, SENDER and STATUS share this column layout: a PKEY that COMURow's accessor sets to
      ''' a Guid string, the REFPKEY link, IDX, and a group of VALUE columns. COMURow writes only
      ''' VALUEDB and VALUE from that group.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is declared with default 0, and BASEID_Row never sets it.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)


      ''' <summary>
      ''' Clone calls this constructor. It builds the columns only, with no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BASEID")

        '===> "Column based"
        Me.AddColumns()
        Call Me.InitClass()
      End Sub

      Public Sub New(ByVal parentTable As COMUTable)
        ' Passes the parent COMUTable to the base constructor. The relation to COMU is created
        ' later by COMUTable, not here.
        MyBase.New("BASEID", parentTable)

        '===> "Column based"
        Me.AddColumns()

        Call Me.InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Clone goes through the protected constructor, so the new table starts without a parent
        ' table.
        Return MyBase.InitClone(New BASEIDTable)
      End Function

      '===> "Column based"
      Protected Sub AddColumns()
        MyBase.Columns.Add(Me.PKEYColumn)
        MyBase.Columns.Add(Me.REFPKEYColumn)
        MyBase.Columns.Add(Me.IDXColumn)
        MyBase.Columns.Add(Me.VALUEColumn)
        MyBase.Columns.Add(Me.VALUEFICColumn)
        MyBase.Columns.Add(Me.VALUEQMODEColumn)
        MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.VALUEDBColumn)

      End Sub

      '-----------------------------------------'
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Child keys start as the row's RowIdentifier, unlike COMUTable's initialPrimaryKeyValue.
        ' COMURow.BASEID_Row then overwrites PKEY with a Guid string before adding the row.
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase

        ' Creates a typed BASEIDRow with its initial key; adding it to the table is left to the
        ' caller.
        Return InitRow(New BASEIDRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BASEIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' Reports ChildTable, whereas COMUTable reports MasterTable.
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row over BASEIDTable. Every accessor casts _container to BASEIDTable, so the row
      ''' must belong to one.
      ''' </summary>
      Public Class BASEIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BASEIDTable)
          MyBase.New(table)

        End Sub

        '==================================================================
        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(Me._container, BASEIDTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, BASEIDTable).PKEYColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property REFPKEY As String
          Get
            ' Holds the PKEY of the owning COMU row. COMURow.BASEID_Row finds this row by that
            ' value through the table's REFPKEY index.
            Return Me.Get(DirectCast(Me._container, BASEIDTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, BASEIDTable).REFPKEYColumn, Value)
          End Set
        End Property

        '==================================================================
        ''' <summary>
        ''' <para>IDX Integer in db [INTEGER]</para>
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property IDX As Integer
          Get
            Return Me.Get(DirectCast(Me._container, BASEIDTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(DirectCast(Me._container, BASEIDTable).IDXColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUE As String
          Get
            ' COMURow exposes this column as BASEID_DESC, and COMURowView shows it under the
            ' display name BASEID_DESC.
            Return Me.Get(DirectCast(Me._container, BASEIDTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, BASEIDTable).VALUEColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(Me._container, BASEIDTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, BASEIDTable).VALUEFICColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(Me._container, BASEIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, BASEIDTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(Me._container, BASEIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, BASEIDTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property


        Public Property VALUEDB As String
          Get
            ' COMURow exposes this column as BASEID, and the BASEID setter compares against it
            ' before writing.
            Return Me.Get(DirectCast(Me._container, BASEIDTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, BASEIDTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Child table named SENDER, with the same column layout as BASEIDTable. COMURow's SENDER and
    ''' SENDER_DESC properties use its VALUEDB and VALUE columns.
    ''' </summary>
    Public Class SENDERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)


      Protected Sub New()
        MyBase.New("SENDER")

        '===> "Column based"
        Me.AddColumns()
        Call Me.InitClass()
      End Sub

      Public Sub New(ByVal parentTable As COMUTable)
        ' Takes the parent COMUTable; the relation to COMU is created by COMUTable.
        MyBase.New("SENDER", parentTable)


        '===> "Column based"
        Me.AddColumns()
        Call Me.InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New SENDERTable)
      End Function

      '===> "Column based"
      Protected Sub AddColumns()
        MyBase.Columns.Add(Me.PKEYColumn)
        MyBase.Columns.Add(Me.REFPKEYColumn)
        MyBase.Columns.Add(Me.IDXColumn)
        MyBase.Columns.Add(Me.VALUEColumn)
        MyBase.Columns.Add(Me.VALUEFICColumn)
        MyBase.Columns.Add(Me.VALUEQMODEColumn)
        MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.VALUEDBColumn)

      End Sub

      '-----------------------------------------'
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The initial key comes from RowIdentifier. COMURow.SENDER_Row replaces it with a Guid
        ' string.
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase

        Return InitRow(New SENDERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(SENDERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row over SENDERTable. COMUView's SENDER_ columns are built over the same column
      ''' fields these accessors use.
      ''' </summary>
      Public Class SENDERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As SENDERTable)
          MyBase.New(table)

        End Sub

        '==================================================================
        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(Me._container, SENDERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, SENDERTable).PKEYColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property REFPKEY As String
          Get
            ' Matched against COMU.PKEY by the SENDER_Row accessor.
            Return Me.Get(DirectCast(Me._container, SENDERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, SENDERTable).REFPKEYColumn, Value)
          End Set
        End Property

        '==================================================================
        ''' <summary>
        ''' <para>IDX Integer in db [INTEGER]</para>
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property IDX As Integer
          Get
            Return Me.Get(DirectCast(Me._container, SENDERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(DirectCast(Me._container, SENDERTable).IDXColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUE As String
          Get
            ' Shown as SENDER_DESC by both COMURow and COMURowView.
            Return Me.Get(DirectCast(Me._container, SENDERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, SENDERTable).VALUEColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(Me._container, SENDERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, SENDERTable).VALUEFICColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(Me._container, SENDERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, SENDERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(Me._container, SENDERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, SENDERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property


        Public Property VALUEDB As String
          Get
            ' Shown as SENDER by COMURowView, and compared by the COMURow.SENDER setter.
            Return Me.Get(DirectCast(Me._container, SENDERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, SENDERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Child table named STATUS. It has the BASEIDTable layout plus VALUE1, VALUE2 and VALUE3,
    ''' which COMURow's STATUS setter clears whenever the status value changes.
    ''' </summary>
    Public Class STATUSTable
      Inherits ObroFen.Data.Specialized.ModelTable


      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
      ''' <summary>
      ''' These three columns are not among the STATUS columns that COMUView exposes.
      ''' </summary>
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
      Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
      Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)

      Protected Sub New()
        MyBase.New("STATUS")

        '===> "Column based"
        Me.AddColumns()
        Call Me.InitClass()
      End Sub

      Public Sub New(ByVal parentTable As COMUTable)
        ' Takes the parent COMUTable, like the other single-row children.
        MyBase.New("STATUS", parentTable)

        '===> "Column based"
        Me.AddColumns()
        Call Me.InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New STATUSTable)
      End Function

      '===> "Column based"
      Protected Sub AddColumns()
        MyBase.Columns.Add(Me.PKEYColumn)
        MyBase.Columns.Add(Me.REFPKEYColumn)
        MyBase.Columns.Add(Me.IDXColumn)
        MyBase.Columns.Add(Me.VALUEColumn)
        MyBase.Columns.Add(Me.VALUEFICColumn)
        MyBase.Columns.Add(Me.VALUEQMODEColumn)
        MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.VALUEDBColumn)
        ' The three extra columns are registered after VALUEDB, following the shared layout.
        MyBase.Columns.Add(Me.VALUE1Column)
        MyBase.Columns.Add(Me.VALUE2Column)
        MyBase.Columns.Add(Me.VALUE3Column)

      End Sub

      '-----------------------------------------'
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The key starts as RowIdentifier and is replaced with a Guid string by
        ' COMURow.STATUS_Row.
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase

        Return InitRow(New STATUSRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(STATUSRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row over STATUSTable, the only child row type here with VALUE1 to VALUE3.
      ''' </summary>
      Public Class STATUSRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As STATUSTable)
          MyBase.New(table)

        End Sub

        '==================================================================
        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(Me._container, STATUSTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, STATUSTable).PKEYColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(Me._container, STATUSTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, STATUSTable).REFPKEYColumn, Value)
          End Set
        End Property

        '==================================================================
        ''' <summary>
        ''' <para>IDX Integer in db [INTEGER]</para>
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property IDX As Integer
          Get
            Return Me.Get(DirectCast(Me._container, STATUSTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(DirectCast(Me._container, STATUSTable).IDXColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(Me._container, STATUSTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, STATUSTable).VALUEColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(Me._container, STATUSTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, STATUSTable).VALUEFICColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(Me._container, STATUSTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, STATUSTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(Me._container, STATUSTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, STATUSTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property


        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(Me._container, STATUSTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, STATUSTable).VALUEDBColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' COMURow's STATUS setter sets this to Nothing each time the status changes, so a value
        ''' written here before a status change is lost. VALUE2 and VALUE3 behave the same way.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return Me.Get(DirectCast(Me._container, STATUSTable).VALUE1Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, STATUSTable).VALUE1Column, Value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return Me.Get(DirectCast(Me._container, STATUSTable).VALUE2Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, STATUSTable).VALUE2Column, Value)
          End Set
        End Property

        Public Property VALUE3 As String
          Get
            Return Me.Get(DirectCast(Me._container, STATUSTable).VALUE3Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, STATUSTable).VALUE3Column, Value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Child table named USERDATZUIDBER, read and written by COMURow's Author properties. Besides
    ''' the shared VALUE columns it has a parallel group of ID columns. Neither COMURow nor COMUView
    ''' touches the ID group.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      ''' <summary>
      ''' The ID columns mirror the VALUE columns one for one: ID, IDFIC, IDQMODE, IDINFOCONDPARAM
      ''' and IDDB.
      ''' </summary>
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

        '===> "Column based"
        Me.AddColumns()
        Call Me.InitClass()
      End Sub

      Public Sub New(ByVal parentTable As COMUTable)
        ' Takes the parent COMUTable, as the other single-row children do.
        MyBase.New("USERDATZUIDBER", parentTable)


        '===> "Column based"
        Me.AddColumns()
        Call Me.InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATZUIDBERTable)
      End Function

      '===> "Column based"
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

      '-----------------------------------------'
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Uses the same RowIdentifier initial key as the other child tables; USERDATZUIDBER_Row
        ' overwrites it.
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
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

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row over USERDATZUIDBERTable. Its accessors cast _container to that type.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)

        End Sub

        '==================================================================
        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        '==================================================================
        ''' <summary>
        ''' <para>IDX Integer in db [INTEGER]</para>
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property IDX As Integer
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property ID As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property IDFIC As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property IDQMODE As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
          End Set
        End Property


        Public Property IDDB As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, Value)
          End Set
        End Property
        '==================================================================
        Public Property VALUE As String
          Get
            ' COMURow.Author_DESC returns this column.
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property


        Public Property VALUEDB As String
          Get
            ' COMURow.Author reads this column and compares against it.
            Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Child table named USERDATAENIDBER, with the same layout as USERDATZUIDBERTable. It backs
    ''' COMURow.LastModifiedBy and LastModifiedBy_DESC and has no columns in COMUView.
    ''' </summary>
    Public Class USERDATAENIDBERTable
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
        MyBase.New("USERDATAENIDBER")

        '===> "Column based"
        Me.AddColumns()
        Call Me.InitClass()
      End Sub

      Public Sub New(ByVal parentTable As COMUTable)
        ' Takes the parent COMUTable; the relation is added by COMUTable.
        MyBase.New("USERDATAENIDBER", parentTable)


        '===> "Column based"
        Me.AddColumns()
        Call Me.InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATAENIDBERTable)
      End Function

      '===> "Column based"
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

      '-----------------------------------------'
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The initial key comes from RowIdentifier and is later replaced by a Guid string in
        ' USERDATAENIDBER_Row.
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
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

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row over USERDATAENIDBERTable.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)

        End Sub

        '==================================================================
        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        '==================================================================
        ''' <summary>
        ''' <para>IDX Integer in db [INTEGER]</para>
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property IDX As Integer
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property ID As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property IDFIC As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property IDQMODE As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
          End Set
        End Property


        Public Property IDDB As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, Value)
          End Set
        End Property
        '==================================================================
        Public Property VALUE As String
          Get
            ' COMURow.LastModifiedBy_DESC returns this column.
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        '==================================================================
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property


        Public Property VALUEDB As String
          Get
            ' COMURow.LastModifiedBy reads this column and compares against it.
            Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class
    End Class
#End Region

#Region "View columns"

    ''' <summary>
    ''' View column fields. Each is assigned once in CreateColumns and exposed through a read-only
    ''' property below, and each is Nothing until CreateColumns runs. Each one is a ModelColumn(Of
    ''' T, T) over one column of COMU, BASEID, SENDER or STATUS.
    ''' </summary>
    Protected [_COMU_BEZEICHNUNGColumn] As ModelColumn(Of String, String)
    Protected [_COMU_FORWARDABLEColumn] As ModelColumn(Of Short, Short)
    Protected [_COMU_MESSAGEBLOCKColumn] As ModelColumn(Of String, String)
    Protected [_COMU_PATTERNColumn] As ModelColumn(Of Short, Short)
    Protected [_COMU_PKEYColumn] As ModelColumn(Of String, String)
    Protected [_COMU_PRIORITYColumn] As ModelColumn(Of Short, Short)
    Protected [_COMU_SENDDATEColumn] As ModelColumn(Of DateTime, DateTime)
    Protected [_COMU_UNTILColumn] As ModelColumn(Of DateTime, DateTime)
    ''' <summary>
    ''' BASEID, SENDER and STATUS each contribute the same five columns. The children's IDX, PKEY
    ''' and REFPKEY, the STATUS columns VALUE1 to VALUE3, and the USERDATZUIDBER and USERDATAENIDBER
    ''' tables get no view column.
    ''' </summary>
    Protected [_BASEID_VALUEColumn] As ModelColumn(Of String, String)
    Protected [_BASEID_VALUEDBColumn] As ModelColumn(Of String, String)
    Protected [_BASEID_VALUEFICColumn] As ModelColumn(Of String, String)
    Protected [_BASEID_VALUEINFOCONDPARAMColumn] As ModelColumn(Of String, String)
    Protected [_BASEID_VALUEQMODEColumn] As ModelColumn(Of String, String)
    Protected [_SENDER_VALUEColumn] As ModelColumn(Of String, String)
    Protected [_SENDER_VALUEDBColumn] As ModelColumn(Of String, String)
    Protected [_SENDER_VALUEFICColumn] As ModelColumn(Of String, String)
    Protected [_SENDER_VALUEINFOCONDPARAMColumn] As ModelColumn(Of String, String)
    Protected [_SENDER_VALUEQMODEColumn] As ModelColumn(Of String, String)
    Protected [_STATUS_VALUEColumn] As ModelColumn(Of String, String)
    Protected [_STATUS_VALUEDBColumn] As ModelColumn(Of String, String)
    Protected [_STATUS_VALUEFICColumn] As ModelColumn(Of String, String)
    Protected [_STATUS_VALUEINFOCONDPARAMColumn] As ModelColumn(Of String, String)
    Protected [_STATUS_VALUEQMODEColumn] As ModelColumn(Of String, String)

#End Region

#Region "COMUView"

    Public Sub New(ByVal document As COMUDocument)
      ' Creates a fresh COMUTable attached to the document, with its child tables and relations,
      ' and views the whole table.
      Me.New(New COMUTable(document))
    End Sub

    Public Sub New(ByVal mt As COMUTable)
      ' Views an existing COMUTable; COMUTable.CreateView uses this constructor.
      MyBase.New("COMU", mt)
    End Sub

    Public Sub New(ByVal parentRow As COMURowView, ByVal relation As ModelRelation)
      ' Both parent-row constructors pass the name COMU, the parent and the relation to the base
      ' constructor. This one takes a COMURowView as the parent.
      MyBase.New("COMU", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMUTable.COMURow, ByVal relation As ModelRelation)
      ' Same as the previous constructor, but the parent is a table row instead of a row view.
      MyBase.New("COMU", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Looks up the COMU, BASEID, SENDER and STATUS tables in _tables by name, so those entries
    ''' must be present before this runs; DirectCast throws if an entry is not of the expected table
    ''' type. It then creates one view column per exposed source column and adds it to the view's
    ''' Columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim comuTab As COMUTable = DirectCast(_tables.Value("COMU"), COMUTable)
      Dim baseidTab As BASEIDTable = DirectCast(_tables.Value("BASEID"), BASEIDTable)
      Dim senderTab As SENDERTable = DirectCast(_tables.Value("SENDER"), SENDERTable)
      Dim statusTab As STATUSTable = DirectCast(_tables.Value("STATUS"), STATUSTable)

      ' Each view column is named table_column (for example COMU_BEZEICHNUNG) and wraps the source
      ' table's column field. The COMU columns are added in alphabetical order rather than in the
      ' table's declaration order.
      Me.[_COMU_BEZEICHNUNGColumn] = New ModelColumn(Of String, String)("COMU_BEZEICHNUNG", comuTab.BEZEICHNUNGColumn, Nothing, Nothing)
      MyBase.Columns.Add([_COMU_BEZEICHNUNGColumn])

      Me.[_COMU_FORWARDABLEColumn] = New ModelColumn(Of Short, Short)("COMU_FORWARDABLE", comuTab.FORWARDABLEColumn, Nothing, Nothing)
      MyBase.Columns.Add([_COMU_FORWARDABLEColumn])

      Me.[_COMU_MESSAGEBLOCKColumn] = New ModelColumn(Of String, String)("COMU_MESSAGEBLOCK", comuTab.MESSAGEBLOCKColumn, Nothing, Nothing)
      MyBase.Columns.Add([_COMU_MESSAGEBLOCKColumn])

      Me.[_COMU_PATTERNColumn] = New ModelColumn(Of Short, Short)("COMU_PATTERN", comuTab.PATTERNColumn, Nothing, Nothing)
      MyBase.Columns.Add([_COMU_PATTERNColumn])

      ' COMU_PKEY carries the master key into the view.
      Me.[_COMU_PKEYColumn] = New ModelColumn(Of String, String)("COMU_PKEY", comuTab.PKEYColumn, Nothing, Nothing)
      MyBase.Columns.Add([_COMU_PKEYColumn])

      Me.[_COMU_PRIORITYColumn] = New ModelColumn(Of Short, Short)("COMU_PRIORITY", comuTab.PRIORITYColumn, Nothing, Nothing)
      MyBase.Columns.Add([_COMU_PRIORITYColumn])

      Me.[_COMU_SENDDATEColumn] = New ModelColumn(Of DateTime, DateTime)("COMU_SENDDATE", comuTab.SENDDATEColumn, Nothing, Nothing)
      MyBase.Columns.Add([_COMU_SENDDATEColumn])

      Me.[_COMU_UNTILColumn] = New ModelColumn(Of DateTime, DateTime)("COMU_UNTIL", comuTab.UNTILColumn, Nothing, Nothing)
      MyBase.Columns.Add([_COMU_UNTILColumn])

      ' From here on the columns come from the child tables. For each of BASEID, SENDER and STATUS
      ' they are added in the order VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM, VALUEQMODE.
      Me.[_BASEID_VALUEColumn] = New ModelColumn(Of String, String)("BASEID_VALUE", baseidTab.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add([_BASEID_VALUEColumn])

      Me.[_BASEID_VALUEDBColumn] = New ModelColumn(Of String, String)("BASEID_VALUEDB", baseidTab.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add([_BASEID_VALUEDBColumn])

      Me.[_BASEID_VALUEFICColumn] = New ModelColumn(Of String, String)("BASEID_VALUEFIC", baseidTab.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add([_BASEID_VALUEFICColumn])

      Me.[_BASEID_VALUEINFOCONDPARAMColumn] = New ModelColumn(Of String, String)("BASEID_VALUEINFOCONDPARAM", baseidTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add([_BASEID_VALUEINFOCONDPARAMColumn])

      Me.[_BASEID_VALUEQMODEColumn] = New ModelColumn(Of String, String)("BASEID_VALUEQMODE", baseidTab.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add([_BASEID_VALUEQMODEColumn])

      ' The SENDER columns follow the same five-column pattern as BASEID.
      Me.[_SENDER_VALUEColumn] = New ModelColumn(Of String, String)("SENDER_VALUE", senderTab.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add([_SENDER_VALUEColumn])

      Me.[_SENDER_VALUEDBColumn] = New ModelColumn(Of String, String)("SENDER_VALUEDB", senderTab.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add([_SENDER_VALUEDBColumn])

      Me.[_SENDER_VALUEFICColumn] = New ModelColumn(Of String, String)("SENDER_VALUEFIC", senderTab.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add([_SENDER_VALUEFICColumn])

      Me.[_SENDER_VALUEINFOCONDPARAMColumn] = New ModelColumn(Of String, String)("SENDER_VALUEINFOCONDPARAM", senderTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add([_SENDER_VALUEINFOCONDPARAMColumn])

      Me.[_SENDER_VALUEQMODEColumn] = New ModelColumn(Of String, String)("SENDER_VALUEQMODE", senderTab.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add([_SENDER_VALUEQMODEColumn])

      ' The STATUS columns follow the same pattern; VALUE1 to VALUE3 are left out.
      Me.[_STATUS_VALUEColumn] = New ModelColumn(Of String, String)("STATUS_VALUE", statusTab.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add([_STATUS_VALUEColumn])

      Me.[_STATUS_VALUEDBColumn] = New ModelColumn(Of String, String)("STATUS_VALUEDB", statusTab.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add([_STATUS_VALUEDBColumn])

      Me.[_STATUS_VALUEFICColumn] = New ModelColumn(Of String, String)("STATUS_VALUEFIC", statusTab.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add([_STATUS_VALUEFICColumn])

      Me.[_STATUS_VALUEINFOCONDPARAMColumn] = New ModelColumn(Of String, String)("STATUS_VALUEINFOCONDPARAM", statusTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add([_STATUS_VALUEINFOCONDPARAMColumn])

      Me.[_STATUS_VALUEQMODEColumn] = New ModelColumn(Of String, String)("STATUS_VALUEQMODE", statusTab.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add([_STATUS_VALUEQMODEColumn])

    End Sub

    Public ReadOnly Property COMU_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      Get
        ' Each column property returns the field set in CreateColumns. COMURowView passes these to
        ' Get and Set.
        Return [_COMU_BEZEICHNUNGColumn]
      End Get
    End Property

    Public ReadOnly Property COMU_FORWARDABLEColumn As ModelColumn(Of Short, Short)
      Get
        Return [_COMU_FORWARDABLEColumn]
      End Get
    End Property

    Public ReadOnly Property COMU_MESSAGEBLOCKColumn As ModelColumn(Of String, String)
      Get
        Return [_COMU_MESSAGEBLOCKColumn]
      End Get
    End Property

    Public ReadOnly Property COMU_PATTERNColumn As ModelColumn(Of Short, Short)
      Get
        Return [_COMU_PATTERNColumn]
      End Get
    End Property

    Public ReadOnly Property COMU_PKEYColumn As ModelColumn(Of String, String)
      Get
        Return [_COMU_PKEYColumn]
      End Get
    End Property

    Public ReadOnly Property COMU_PRIORITYColumn As ModelColumn(Of Short, Short)
      Get
        Return [_COMU_PRIORITYColumn]
      End Get
    End Property

    Public ReadOnly Property COMU_SENDDATEColumn As ModelColumn(Of DateTime, DateTime)
      Get
        Return [_COMU_SENDDATEColumn]
      End Get
    End Property

    Public ReadOnly Property COMU_UNTILColumn As ModelColumn(Of DateTime, DateTime)
      Get
        Return [_COMU_UNTILColumn]
      End Get
    End Property

    Public ReadOnly Property BASEID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return [_BASEID_VALUEColumn]
      End Get
    End Property

    Public ReadOnly Property BASEID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return [_BASEID_VALUEDBColumn]
      End Get
    End Property

    Public ReadOnly Property BASEID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return [_BASEID_VALUEFICColumn]
      End Get
    End Property

    Public ReadOnly Property BASEID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return [_BASEID_VALUEINFOCONDPARAMColumn]
      End Get
    End Property

    Public ReadOnly Property BASEID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return [_BASEID_VALUEQMODEColumn]
      End Get
    End Property

    Public ReadOnly Property SENDER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return [_SENDER_VALUEColumn]
      End Get
    End Property

    Public ReadOnly Property SENDER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return [_SENDER_VALUEDBColumn]
      End Get
    End Property

    Public ReadOnly Property SENDER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return [_SENDER_VALUEFICColumn]
      End Get
    End Property

    Public ReadOnly Property SENDER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return [_SENDER_VALUEINFOCONDPARAMColumn]
      End Get
    End Property

    Public ReadOnly Property SENDER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return [_SENDER_VALUEQMODEColumn]
      End Get
    End Property

    Public ReadOnly Property STATUS_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return [_STATUS_VALUEColumn]
      End Get
    End Property

    Public ReadOnly Property STATUS_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return [_STATUS_VALUEDBColumn]
      End Get
    End Property

    Public ReadOnly Property STATUS_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return [_STATUS_VALUEFICColumn]
      End Get
    End Property

    Public ReadOnly Property STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return [_STATUS_VALUEINFOCONDPARAMColumn]
      End Get
    End Property

    Public ReadOnly Property STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return [_STATUS_VALUEQMODEColumn]
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' Wraps each inner row in a COMURowView. DirectCast requires the inner row to be a
      ' COMUTable.COMURow.
      Return New COMURowView(Me, DirectCast(innerRow, COMUTable.COMURow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        ' Matches the type that NewRow returns.
        Return GetType(COMURowView)
      End Get
    End Property
#End Region

    Partial Public Class COMURowView
      Inherits ModelRowView

      ''' <summary>
      ''' Each COMURowView property reads or writes one view column through Get(Of T) and Set(Of T),
      ''' casting _container to COMUView to reach the column property. For the COMU columns, the
      ''' DisplayName is the bare column name.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEZEICHNUNG")>
      Public Property COMU_BEZEICHNUNG() As String
        Get
          ' DirectCast requires this row view's container to be a COMUView.
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).COMU_BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).COMU_BEZEICHNUNGColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FORWARDABLE")>
      Public Property COMU_FORWARDABLE() As Short
        Get
          Return Me.Get(Of Short)(DirectCast(Me._container, COMUView).COMU_FORWARDABLEColumn)
        End Get
        Set(value As Short)
          Me.Set(Of Short)(DirectCast(Me._container, COMUView).COMU_FORWARDABLEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("MESSAGEBLOCK")>
      Public Property COMU_MESSAGEBLOCK() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).COMU_MESSAGEBLOCKColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).COMU_MESSAGEBLOCKColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PATTERN")>
      Public Property COMU_PATTERN() As Short
        Get
          Return Me.Get(Of Short)(DirectCast(Me._container, COMUView).COMU_PATTERNColumn)
        End Get
        Set(value As Short)
          Me.Set(Of Short)(DirectCast(Me._container, COMUView).COMU_PATTERNColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PKEY")>
      Public Property COMU_PKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).COMU_PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).COMU_PKEYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PRIORITY")>
      Public Property COMU_PRIORITY() As Short
        Get
          Return Me.Get(Of Short)(DirectCast(Me._container, COMUView).COMU_PRIORITYColumn)
        End Get
        Set(value As Short)
          Me.Set(Of Short)(DirectCast(Me._container, COMUView).COMU_PRIORITYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SENDDATE")>
      Public Property COMU_SENDDATE() As DateTime
        Get
          ' Read through Get(Of DateTime), so this property returns a DateTime value, never
          ' Nothing.
          Return Me.Get(Of DateTime)(DirectCast(Me._container, COMUView).COMU_SENDDATEColumn)
        End Get
        Set(value As DateTime)
          Me.Set(Of DateTime)(DirectCast(Me._container, COMUView).COMU_SENDDATEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UNTIL")>
      Public Property COMU_UNTIL() As DateTime
        Get
          Return Me.Get(Of DateTime)(DirectCast(Me._container, COMUView).COMU_UNTILColumn)
        End Get
        Set(value As DateTime)
          Me.Set(Of DateTime)(DirectCast(Me._container, COMUView).COMU_UNTILColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Displayed as BASEID_DESC, matching COMURow.BASEID_DESC, which also reads VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("BASEID_DESC")>
      Public Property BASEID_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).BASEID_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).BASEID_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Displayed as BASEID, matching COMURow.BASEID, which also reads VALUEDB. The setter here
      ''' calls Set on the view column only: there is no compare step, and it does not copy the
      ''' value into VALUE as the COMURow.BASEID setter does.
      ''' </summary>
      <System.ComponentModel.DisplayName("BASEID")>
      Public Property BASEID_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).BASEID_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).BASEID_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE columns keep their full column names as
      ''' display names.
      ''' </summary>
      <System.ComponentModel.DisplayName("BASEID_VALUEFIC")>
      Public Property BASEID_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).BASEID_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).BASEID_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BASEID_VALUEINFOCONDPARAM")>
      Public Property BASEID_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).BASEID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).BASEID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BASEID_VALUEQMODE")>
      Public Property BASEID_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).BASEID_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).BASEID_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Displayed as SENDER_DESC, the same label COMURow uses for the VALUE column of the SENDER
      ''' child.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENDER_DESC")>
      Public Property SENDER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).SENDER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).SENDER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Displayed as SENDER. The setter writes VALUEDB through the view column alone, without the
      ''' VALUE update that COMURow.SENDER makes.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENDER")>
      Public Property SENDER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).SENDER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).SENDER_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SENDER_VALUEFIC")>
      Public Property SENDER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).SENDER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).SENDER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SENDER_VALUEINFOCONDPARAM")>
      Public Property SENDER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).SENDER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).SENDER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SENDER_VALUEQMODE")>
      Public Property SENDER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).SENDER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).SENDER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Displayed as STATUS_DESC; reads and writes VALUE of the STATUS child.
      ''' </summary>
      <System.ComponentModel.DisplayName("STATUS_DESC")>
      Public Property STATUS_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).STATUS_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).STATUS_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Displayed as STATUS. This setter only calls Set with STATUS_VALUEDBColumn and makes none
      ''' of the VALUE or VALUE1 to VALUE3 updates that COMURow.STATUS performs.
      ''' </summary>
      <System.ComponentModel.DisplayName("STATUS")>
      Public Property STATUS_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).STATUS_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).STATUS_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STATUS_VALUEFIC")>
      Public Property STATUS_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).STATUS_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).STATUS_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STATUS_VALUEINFOCONDPARAM")>
      Public Property STATUS_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).STATUS_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).STATUS_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Last of the five STATUS columns in the view; VALUE1 to VALUE3 have no counterpart here.
      ''' </summary>
      <System.ComponentModel.DisplayName("STATUS_VALUEQMODE")>
      Public Property STATUS_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, COMUView).STATUS_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, COMUView).STATUS_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class

  End Class
End Namespace
