' Defines a typed data model for a record set named BIBLIMPOST02 and two child tables, GROUPID and
' GROUPVAL, that hang off it by key. The main table adds its own columns, builds both child tables
' with itself as parent, and relates its PKEY to each child's REFPKEY, in that order, before
' InitClass runs. Each main row reads and writes through its owning table's column objects. Its
' GROUPID and GROUPVAL properties find the child row whose REFPKEY equals the row's PKEY, or
' create and add one on first access. The row view part exposes the same child values as flat view
' columns, labelled with DisplayName attributes.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.PI.BIBLIMP

  Partial Public Class BIBLIMPOST02View
    Inherits ObroFen.Data.Specialized.ModelView

#Disable Warning BC42105  'Funktion gibt auf nicht alle Codepfade einen Wert zurück.
#Disable Warning BC42105  'Funktion gibt auf nicht alle Codepfade einen Wert zurück.
#Disable Warning BC42105  'Funktion gibt auf nicht alle Codepfade einen Wert zurück.

    ''' <summary>
    ''' Typed main table. Its column fields are created by their initializers, so they already exist
    ''' when either constructor calls AddColumns.
    ''' </summary>
    Public Class BIBLIMPOST02Table
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' IsPKey marks this column as the key. Its value is what child rows store in REFPKEY when
      ''' GROUPID_Row or GROUPVAL_Row create them.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of System.String)("USERDATZUIDBER")
      Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of System.String)("USERDATAENIDBER")
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of System.String)("REFPKEY")
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of System.String)("REFPKEYMAIN")
      ''' <summary>
      ''' IDX is the only non-string column of this table and is read and written as Int32.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of System.Int32)("IDX")

      ''' <summary>
      ''' Clone calls this constructor. It takes no parent table, and unlike the public constructor
      ''' it builds no child tables and registers no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BIBLIMPOST02")

        ' AddColumns must run before InitClass so the columns are in place when InitClass runs.
        Me.AddColumns()

        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Public constructor that attaches the table to a BIBLIMPOTable parent, then adds columns,
      ''' builds child tables and registers relations.
      ''' </summary>
      Public Sub New(ByVal parentTable As BIBLIMPOView.BIBLIMPOTable)
        MyBase.New("BIBLIMPOST02", parentTable)

        Me.AddColumns()
        ' The child tables are built before the relations below, because CreateRelation is given
        ' their REFPKEY columns looked up by table name through MyBase.Column.
        Me.CreateChildTables()

        ' Links this table's PKEY to GROUPID.REFPKEY. For example, a row with PKEY "abc" relates
        ' to GROUPID rows whose REFPKEY is "abc".
        CreateRelation("BIBLIMPOST02_GROUPID", Columns.Column("PKEY"), MyBase.Column("GROUPID", "REFPKEY"), True)
        ' Same link for the GROUPVAL child table. GROUPVAL_Row relies on it, just as GROUPID_Row
        ' relies on the line above.
        CreateRelation("BIBLIMPOST02_GROUPVAL", Columns.Column("PKEY"), MyBase.Column("GROUPVAL", "REFPKEY"), True)

        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Builds an empty instance through the protected constructor and passes it to InitClone,
      ''' which produces the returned copy.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New BIBLIMPOST02Table())
      End Function

      ''' <summary>
      ''' Adds the six column objects to the Columns collection in declaration order. Both
      ''' constructors call this before InitClass.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
      End Sub

      ''' <summary>
      ''' Constructs each child table with this table as its parent. It is Overridable, so a
      ''' subclass can change which child tables get built.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim groupIdChildTable As New GROUPIDTable(Me)
        Dim groupValChildTable As New GROUPVALTable(Me)
        '_automatically created ChildTable
      End Sub

      ''' <summary>
      ''' Picks a view constructor from the runtime type of parentRow. Nothing gives a view over
      ''' this table alone. A BIBLIMPO row view or row, or a BIBLIMPOST02 row view or row, selects
      ''' the matching BIBLIMPOST02View overload and passes parentRelation through.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BIBLIMPOST02View(Me)
        ElseIf TypeOf (parentRow) Is BIBLIMPOView.BIBLIMPORowView Then
          Return New BIBLIMPOST02View(DirectCast(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
        ElseIf TypeOf (parentRow) Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then
          Return New BIBLIMPOST02View(DirectCast(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
        ElseIf TypeOf (parentRow) Is BIBLIMPOST02View.BIBLIMPOST02RowView Then
          Return New BIBLIMPOST02View(DirectCast(parentRow, BIBLIMPOST02View.BIBLIMPOST02RowView), parentRelation)
        ElseIf TypeOf (parentRow) Is BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row Then
          Return New BIBLIMPOST02View(DirectCast(parentRow, BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row), parentRelation)
        End If

        ' Any other parentRow type falls through to the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column, so every row made by NewRow
      ''' starts with a key value before anyone sets one.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns the initialized row without adding it to the table. Callers such as GROUPID_Row
      ''' call AddRow themselves.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New BIBLIMPOST02Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BIBLIMPOST02Row)
        End Get
      End Property

      ''' <summary>
      ''' Reports rtcore for this table. Both child tables report rtcoremap instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.rtcore
        End Get
      End Property

      ''' <summary>
      ''' Typed row. Each property casts _container to BIBLIMPOST02Table to reach the column object,
      ''' so the row must belong to such a table, or the cast throws an InvalidCastException.
      ''' </summary>
      Public Class BIBLIMPOST02Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BIBLIMPOST02Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY is the lookup key for both child rows. If it changes after a child exists, the next
        ''' GROUPID_Row or GROUPVAL_Row read finds nothing under the new value and creates a fresh
        ''' child row.
        ''' </summary>
        Public Property PKEY() As System.String
          Get
            Return Me.Get(DirectCast(_container, BIBLIMPOST02Table).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, BIBLIMPOST02Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER() As System.String
          Get
            Return Me.Get(DirectCast(_container, BIBLIMPOST02Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, BIBLIMPOST02Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER() As System.String
          Get
            Return Me.Get(DirectCast(_container, BIBLIMPOST02Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, BIBLIMPOST02Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As System.String
          Get
            Return Me.Get(DirectCast(_container, BIBLIMPOST02Table).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, BIBLIMPOST02Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN() As System.String
          Get
            Return Me.Get(DirectCast(_container, BIBLIMPOST02Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, BIBLIMPOST02Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Typed as Int32 to match IDXColumn.
        ''' </summary>
        Public Property IDX() As System.Int32
          Get
            Return Me.Get(DirectCast(_container, BIBLIMPOST02Table).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            Me.Set(DirectCast(_container, BIBLIMPOST02Table).IDXColumn, value)
          End Set
        End Property


        '---------------------------------------------------------------------------
        '  System.FC
        '---------------------------------------------------------------------------
        ''' <summary>VandT</summary>
        Public ReadOnly Property GROUPID_Row() As GROUPIDTable.GROUPIDRow
          Get
            ' Looks up the GROUPID child table by name and casts it. The cast requires that name
            ' to resolve to a GROUPIDTable.
            Dim childTable As GROUPIDTable = DirectCast(GetSafeChildTableProperties("GROUPID"), GROUPIDTable)
            ' Uses the index on REFPKEY to get the child rows whose REFPKEY equals this row's
            ' PKEY. Inside the With block, .Count and .Item(0) refer to that match set.
            With childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
              ' With no match, reading this property has a side effect: it creates, keys and adds
              ' a new child row. So even a getter like GROUPID or GROUPID_DESC can grow the child
              ' table.
              If .Count = 0 Then
                GROUPID_Row = DirectCast(childTable.NewRow(), GROUPIDTable.GROUPIDRow)
                ' Replaces the RowIdentifier that InitRow put into PKEY with a new GUID in "N"
                ' format, which is 32 hex digits with no hyphens.
                GROUPID_Row.PKEY = System.Guid.NewGuid().ToString("N")
                GROUPID_Row.REFPKEY = Me.PKEY
                ' Adding the row makes it visible to the REFPKEY index, so the next read returns
                ' this row instead of creating another.
                childTable.AddRow(GROUPID_Row)
              Else
                ' When several rows match, only the first is used.
                GROUPID_Row = DirectCast(.Item(0), GROUPIDTable.GROUPIDRow)
              End If
            End With
          End Get
        End Property

        ''' <summary>
        ''' Exposes the child row's VALUEDB as the raw GROUPID value. Reading it creates the child
        ''' row if none exists yet.
        ''' </summary>
        Public Property GROUPID() As System.String
          Get
            Return GROUPID_Row.VALUEDB
          End Get
          Set(ByVal value As System.String)
            With Me.GROUPID_Row
              ' Writes only when CommonFunctions.Compare.String reports a difference. If VALUEDB
              ' is "G0" and "G1" is set, VALUEDB and VALUE both become "G1" and VALUE1 to VALUE3
              ' become Nothing. Setting "G1" again changes nothing, so a description later written
              ' to VALUE survives.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE starts out as the raw value itself. GROUPID_DESC returns that until VALUE
                ' is overwritten elsewhere.
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the child row's VALUE column. Like the other accessors, it creates the child row
        ''' if it is missing.
        ''' </summary>
        Public ReadOnly Property GROUPID_DESC() As System.String
          Get
            Return GROUPID_Row.VALUE
          End Get
        End Property

        ''' <summary>VandT</summary>
        Public ReadOnly Property GROUPVAL_Row() As GROUPVALTable.GROUPVALRow
          Get
            ' Same get-or-create lookup as GROUPID_Row, but against the GROUPVAL child table, with
            ' the same side effect of adding a row on first read.
            Dim childTable As GROUPVALTable = DirectCast(GetSafeChildTableProperties("GROUPVAL"), GROUPVALTable)
            With childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
              If .Count = 0 Then
                GROUPVAL_Row = DirectCast(childTable.NewRow(), GROUPVALTable.GROUPVALRow)
                ' The generated GUID overwrites the key that InitRow assigned, exactly as in
                ' GROUPID_Row.
                GROUPVAL_Row.PKEY = System.Guid.NewGuid().ToString("N")
                GROUPVAL_Row.REFPKEY = Me.PKEY
                childTable.AddRow(GROUPVAL_Row)
              Else
                GROUPVAL_Row = DirectCast(.Item(0), GROUPVALTable.GROUPVALRow)
              End If
            End With
          End Get
        End Property

        ''' <summary>
        ''' Raw GROUPVAL value, stored in the child row's VALUEDB.
        ''' </summary>
        Public Property GROUPVAL() As System.String
          Get
            Return GROUPVAL_Row.VALUEDB
          End Get
          Set(ByVal value As System.String)
            With Me.GROUPVAL_Row
              ' Same change test as GROUPID, but only VALUEDB and VALUE are written, because
              ' GROUPVALTable has no VALUE1 to VALUE3 columns.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the GROUPVAL child row's VALUE column. Reading it creates the row if it is
        ''' missing.
        ''' </summary>
        Public ReadOnly Property GROUPVAL_DESC() As System.String
          Get
            Return GROUPVAL_Row.VALUE
          End Get
        End Property


      End Class

    End Class

    ''' <summary>
    ''' Child table for GROUPID values, with eleven columns. Rows link to a BIBLIMPOST02 row through
    ''' REFPKEY, and it reports rtcoremap as its kind.
    ''' </summary>
    Public Class GROUPIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is created by its initializer. The other columns are ReadOnly fields without
      ''' initializers, so each constructor must assign them.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)
      Public ReadOnly VALUE1Column As ModelColumn(Of System.String)
      Public ReadOnly VALUE2Column As ModelColumn(Of System.String)
      Public ReadOnly VALUE3Column As ModelColumn(Of System.String)

      ''' <summary>
      ''' Parameterless constructor used by Clone. It builds the same columns as the public
      ''' constructor but has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("GROUPID")

        Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
        Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
        Me.VALUE1Column = New ModelColumn(Of System.String)("VALUE1")
        Me.VALUE2Column = New ModelColumn(Of System.String)("VALUE2")
        Me.VALUE3Column = New ModelColumn(Of System.String)("VALUE3")

        ' AddColumns has to come after the assignments above. Called earlier, it would add Nothing
        ' for every column except PKEY.
        Me.AddColumns()

        Me.InitClass()
      End Sub

      ''' <summary>
      ''' The table name "GROUPID" passed here is the name that CreateRelation and
      ''' GetSafeChildTableProperties use in the parent table.
      ''' </summary>
      Public Sub New(ByVal parentTable As BIBLIMPOST02Table)
        MyBase.New("GROUPID", parentTable)

        Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
        Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
        Me.VALUE1Column = New ModelColumn(Of System.String)("VALUE1")
        Me.VALUE2Column = New ModelColumn(Of System.String)("VALUE2")
        Me.VALUE3Column = New ModelColumn(Of System.String)("VALUE3")

        ' Same ordering as the other constructor: the columns must be assigned before AddColumns
        ' adds them.
        Me.AddColumns()

        Me.InitClass()
      End Sub

      ''' <summary>
      ''' The clone is built through the parameterless constructor, so it has no parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New GROUPIDTable())
      End Function

      ''' <summary>
      ''' Adds all eleven columns. Any column added to this class must be assigned in both
      ''' constructors and added here.
      ''' </summary>
      Protected Sub AddColumns()

        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.IDXColumn)
        Columns.Add(Me.VALUEColumn)
        Columns.Add(Me.VALUEFICColumn)
        Columns.Add(Me.VALUEQMODEColumn)
        Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Columns.Add(Me.VALUEDBColumn)
        Columns.Add(Me.VALUE1Column)
        Columns.Add(Me.VALUE2Column)
        Columns.Add(Me.VALUE3Column)

      End Sub

      ''' <summary>
      ''' Gives each new child row a provisional key from its RowIdentifier. GROUPID_Row later
      ''' replaces it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New GROUPIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(GROUPIDRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports rtcoremap, setting this child table apart from the rtcore main table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.rtcoremap
        End Get
      End Property

'-----------------------------------------------------------------------------------------------------
'
'-----------------------------------------------------------------------------------------------------

      Public Class GROUPIDRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Typed GROUPID row. Each accessor casts _container to GROUPIDTable to reach its column
        ''' object.
        ''' </summary>
        Public Sub New(ByVal table As GROUPIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPIDTable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPIDTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the parent row's PKEY, and the parent's get-or-create lookup indexes on
        ''' this column.
        ''' </summary>
        Public Property REFPKEY() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPIDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As System.Int32
          Get
            Return Me.Get(DirectCast(_container, GROUPIDTable).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            Me.Set(DirectCast(_container, GROUPIDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPIDTable).VALUEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPIDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the raw value set through the parent's GROUPID property. VALUE holds the text that
        ''' GROUPID_DESC returns.
        ''' </summary>
        Public Property VALUEDB() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPIDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPIDTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1, VALUE2 and VALUE3 are reset to Nothing whenever the parent's GROUPID setter
        ''' stores a different raw value.
        ''' </summary>
        Public Property VALUE1() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPIDTable).VALUE1Column)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPIDTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPIDTable).VALUE2Column)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPIDTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPIDTable).VALUE3Column)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPIDTable).VALUE3Column, value)
          End Set
        End Property


      End Class

    End Class

    ''' <summary>
    ''' Child table for GROUPVAL values. It mirrors GROUPIDTable but has only eight columns, with no
    ''' VALUE1 to VALUE3.
    ''' </summary>
    Public Class GROUPVALTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Only PKEY is created by its initializer. The remaining ReadOnly columns are assigned in
      ''' the constructors.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)

      ''' <summary>
      ''' Parameterless constructor used by Clone. It creates the same seven columns as the public
      ''' constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("GROUPVAL")

        Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
        Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")

        ' The columns must be assigned before AddColumns runs, or it would add Nothing entries.
        Me.AddColumns()

        Me.InitClass()
      End Sub

      ''' <summary>
      ''' The name "GROUPVAL" given here is the name the parent's CreateRelation and GROUPVAL_Row
      ''' lookups use.
      ''' </summary>
      Public Sub New(ByVal parentTable As BIBLIMPOST02Table)
        MyBase.New("GROUPVAL", parentTable)

        Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX")
        Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")

        ' Same ordering as the other constructor: the columns must be assigned before AddColumns
        ' adds them.
        Me.AddColumns()

        Me.InitClass()
      End Sub

      ''' <summary>
      ''' The clone is built through the parameterless constructor, so it has no parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New GROUPVALTable())
      End Function

      ''' <summary>
      ''' Adds the eight columns. A new column needs an assignment in both constructors and an entry
      ''' here.
      ''' </summary>
      Protected Sub AddColumns()

        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.IDXColumn)
        Columns.Add(Me.VALUEColumn)
        Columns.Add(Me.VALUEFICColumn)
        Columns.Add(Me.VALUEQMODEColumn)
        Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Columns.Add(Me.VALUEDBColumn)

      End Sub

      ''' <summary>
      ''' Stamps the RowIdentifier into the key column. GROUPVAL_Row later overwrites it with a
      ''' GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New GROUPVALRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(GROUPVALRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Reports rtcoremap, like GROUPIDTable.
          Return enumTableKind.rtcoremap
        End Get
      End Property

'-----------------------------------------------------------------------------------------------------
'
'-----------------------------------------------------------------------------------------------------

      Public Class GROUPVALRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Typed GROUPVAL row. Each accessor casts _container to GROUPVALTable to reach its column
        ''' object.
        ''' </summary>
        Public Sub New(ByVal table As GROUPVALTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPVALTable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPVALTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY carries the parent row's PKEY and is the column the parent looks rows up by.
        ''' </summary>
        Public Property REFPKEY() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPVALTable).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPVALTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As System.Int32
          Get
            Return Me.Get(DirectCast(_container, GROUPVALTable).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            Me.Set(DirectCast(_container, GROUPVALTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPVALTable).VALUEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPVALTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPVALTable).VALUEFICColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPVALTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPVALTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPVALTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPVALTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPVALTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Raw value written by the parent's GROUPVAL setter, which keeps VALUE in step only when
        ''' the value changes.
        ''' </summary>
        Public Property VALUEDB() As System.String
          Get
            Return Me.Get(DirectCast(_container, GROUPVALTable).VALUEDBColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, GROUPVALTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

    End Class

    Partial Public Class BIBLIMPOST02RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The row view reads its values from columns held by the containing BIBLIMPOST02View, not
      ''' from the child rows. DisplayName labels this VALUE-based column "GROUPID_DESC", the same
      ''' name as the row property that returns GROUPID's VALUE.
      ''' </summary>
      <DisplayName("GROUPID_DESC")>
      Public Property GROUPID_VALUE() As System.String
        Get
          Return Me.Get(DirectCast(_container, BIBLIMPOST02View).GROUPID_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(DirectCast(_container, BIBLIMPOST02View).GROUPID_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM view columns keep their own names as
      ''' display names.
      ''' </summary>
      <DisplayName("GROUPID_VALUEFIC")>
      Public Property GROUPID_VALUEFIC() As System.String
        Get
          Return Me.Get(DirectCast(_container, BIBLIMPOST02View).GROUPID_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(DirectCast(_container, BIBLIMPOST02View).GROUPID_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("GROUPID_VALUEQMODE")>
      Public Property GROUPID_VALUEQMODE() As System.String
        Get
          Return Me.Get(DirectCast(_container, BIBLIMPOST02View).GROUPID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(DirectCast(_container, BIBLIMPOST02View).GROUPID_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("GROUPID_VALUEINFOCONDPARAM")>
      Public Property GROUPID_VALUEINFOCONDPARAM() As System.String
        Get
          Return Me.Get(DirectCast(_container, BIBLIMPOST02View).GROUPID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(DirectCast(_container, BIBLIMPOST02View).GROUPID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labels the VALUEDB view column "GROUPID", matching the row property that reads and writes
      ''' GROUPID's VALUEDB.
      ''' </summary>
      <DisplayName("GROUPID")>
      Public Property GROUPID_VALUEDB() As System.String
        Get
          Return Me.Get(DirectCast(_container, BIBLIMPOST02View).GROUPID_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(DirectCast(_container, BIBLIMPOST02View).GROUPID_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Same labelling scheme for GROUPVAL: the VALUE column is shown as "GROUPVAL_DESC".
      ''' </summary>
      <DisplayName("GROUPVAL_DESC")>
      Public Property GROUPVAL_VALUE() As System.String
        Get
          Return Me.Get(DirectCast(_container, BIBLIMPOST02View).GROUPVAL_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(DirectCast(_container, BIBLIMPOST02View).GROUPVAL_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("GROUPVAL_VALUEFIC")>
      Public Property GROUPVAL_VALUEFIC() As System.String
        Get
          Return Me.Get(DirectCast(_container, BIBLIMPOST02View).GROUPVAL_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(DirectCast(_container, BIBLIMPOST02View).GROUPVAL_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("GROUPVAL_VALUEQMODE")>
      Public Property GROUPVAL_VALUEQMODE() As System.String
        Get
          Return Me.Get(DirectCast(_container, BIBLIMPOST02View).GROUPVAL_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(DirectCast(_container, BIBLIMPOST02View).GROUPVAL_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("GROUPVAL_VALUEINFOCONDPARAM")>
      Public Property GROUPVAL_VALUEINFOCONDPARAM() As System.String
        Get
          Return Me.Get(DirectCast(_container, BIBLIMPOST02View).GROUPVAL_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(DirectCast(_container, BIBLIMPOST02View).GROUPVAL_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUEDB view column is shown as "GROUPVAL", matching the row's raw GROUPVAL property.
      ''' </summary>
      <DisplayName("GROUPVAL")>
      Public Property GROUPVAL_VALUEDB() As System.String
        Get
          Return Me.Get(DirectCast(_container, BIBLIMPOST02View).GROUPVAL_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(DirectCast(_container, BIBLIMPOST02View).GROUPVAL_VALUEDBColumn, value)
        End Set
      End Property


    End Class

  End Class

End Namespace
