Namespace BaseTypes.PO.TODO

  Partial Public Class TODOST05ST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Properties"

#Region "Columns"

    ''' <summary>
    ''' View-level column fields, one for each PERSFNCT column except PKEY, REFPKEY and IDX. They
    ''' are assigned only in CreateColumns, so they and their public accessors return Nothing until
    ''' that method has run.
    ''' </summary>
    Protected _PERSFNCT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _PERSFNCT_VALUE8Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Builds a view over the table itself, with no parent row. Every constructor passes the same
    ''' view name, so views built any of these ways are named alike. CreateView uses this overload
    ''' when it receives no parent row.
    ''' </summary>
    Public Sub New(mt As TODOST05ST01Table)
      MyBase.New("TODOST05_TODOST05ST01", mt)
    End Sub

    Public Sub New(parentRow As TODOST05View.TODOST05RowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("TODOST05_TODOST05ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As TODOST05View.TODOST05Table.TODOST05Row, relation As ObroFen.Data.ModelRelation)
      MyBase.New("TODOST05_TODOST05ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As TODOST05ST01RowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("TODOST05_TODOST05ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As TODOST05ST01Table.TODOST05ST01Row, relation As ObroFen.Data.ModelRelation)
      MyBase.New("TODOST05_TODOST05ST01", parentRow, relation)
    End Sub

#End Region

#Region "Columns creation"

    ''' <summary>
    ''' Builds the thirteen view columns, each bound to the PERSFNCT column of the same suffix. Each
    ''' column is added to Columns in the order written, and that order becomes the view's column
    ''' order.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim tblPERSFNCT As PERSFNCTTable
      ' Takes the PERSFNCT table out of the base view's table dictionary by key. If the key held
      ' no table, the cast would yield Nothing and the first member access on the next line would
      ' throw a NullReferenceException, so the base view must already hold a PERSFNCT table.
      tblPERSFNCT = CType(CType(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("PERSFNCT"), PERSFNCTTable)
      ' Every column here follows one pattern: a view name of the form PERSFNCT_X, the source
      ' column X from the PERSFNCT table, two Nothing arguments, and an empty filter array. The
      ' field is assigned first and then added, so the field and the Columns collection hold the
      ' same instance.
      _PERSFNCT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PERSFNCT_VALUE", tblPERSFNCT.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Columns.Add(_PERSFNCT_VALUEColumn)
      _PERSFNCT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PERSFNCT_VALUEFIC", tblPERSFNCT.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Columns.Add(_PERSFNCT_VALUEFICColumn)
      _PERSFNCT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PERSFNCT_VALUEQMODE", tblPERSFNCT.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Columns.Add(_PERSFNCT_VALUEQMODEColumn)
      _PERSFNCT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PERSFNCT_VALUEINFOCONDPARAM", tblPERSFNCT.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Columns.Add(_PERSFNCT_VALUEINFOCONDPARAMColumn)
      _PERSFNCT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PERSFNCT_VALUEDB", tblPERSFNCT.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Columns.Add(_PERSFNCT_VALUEDBColumn)
      _PERSFNCT_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PERSFNCT_VALUE1", tblPERSFNCT.VALUE1Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Columns.Add(_PERSFNCT_VALUE1Column)
      _PERSFNCT_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PERSFNCT_VALUE2", tblPERSFNCT.VALUE2Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Columns.Add(_PERSFNCT_VALUE2Column)
      _PERSFNCT_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PERSFNCT_VALUE3", tblPERSFNCT.VALUE3Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Columns.Add(_PERSFNCT_VALUE3Column)
      _PERSFNCT_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PERSFNCT_VALUE4", tblPERSFNCT.VALUE4Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Columns.Add(_PERSFNCT_VALUE4Column)
      _PERSFNCT_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PERSFNCT_VALUE5", tblPERSFNCT.VALUE5Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Columns.Add(_PERSFNCT_VALUE5Column)
      _PERSFNCT_VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PERSFNCT_VALUE6", tblPERSFNCT.VALUE6Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Columns.Add(_PERSFNCT_VALUE6Column)
      _PERSFNCT_VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PERSFNCT_VALUE7", tblPERSFNCT.VALUE7Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Columns.Add(_PERSFNCT_VALUE7Column)
      ' VALUE8 is added last, so the eight VALUEn columns finish the view in numeric order after
      ' VALUEDB.
      _PERSFNCT_VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PERSFNCT_VALUE8", tblPERSFNCT.VALUE8Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Columns.Add(_PERSFNCT_VALUE8Column)
    End Sub

#End Region

#Region "Columns access"

    ''' <summary>
    ''' Each of these thirteen read-only accessors returns its backing field unchanged. The row
    ''' view's properties read and write cells through them, so they stay Nothing until
    ''' CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property PERSFNCT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property PERSFNCT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property PERSFNCT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property PERSFNCT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property PERSFNCT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property PERSFNCT_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE1Column
      End Get
    End Property
    Public ReadOnly Property PERSFNCT_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE2Column
      End Get
    End Property
    Public ReadOnly Property PERSFNCT_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE3Column
      End Get
    End Property
    Public ReadOnly Property PERSFNCT_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE4Column
      End Get
    End Property
    Public ReadOnly Property PERSFNCT_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE5Column
      End Get
    End Property
    Public ReadOnly Property PERSFNCT_VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE6Column
      End Get
    End Property
    Public ReadOnly Property PERSFNCT_VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE7Column
      End Get
    End Property
    Public ReadOnly Property PERSFNCT_VALUE8Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PERSFNCT_VALUE8Column
      End Get
    End Property

#End Region

#Region "Rows creation"

    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New TODOST05ST01RowView(Me, CType(innerRow, TODOST05ST01Table.TODOST05ST01Row))
    End Function

#End Region

    ''' <summary>
    ''' Reports the wrapper type that NewRow produces. The nested table's RowType reports the inner
    ''' row type instead.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(TODOST05ST01RowView)
      End Get
    End Property

#Region "Table"

    ''' <summary>
    ''' Typed table holding six columns. Its public constructor also creates the PERSFNCT child
    ''' table and the relation that links the two tables.
    ''' </summary>
    Public Class TODOST05ST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ' Properties
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' The column fields are ReadOnly, so only the constructors can assign them. Both
      ''' constructors build the same six columns, so every instance exposes an identical schema.
      ''' </summary>
      Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      ''' <summary>
      ''' The parameterless form has no parent, creates no child table and no relation. Within this
      ''' class, only Clone uses it.
      ''' </summary>
      Protected Sub New()
        MyBase.New("TODOST05ST01")
        ' Only PKEY is flagged as the primary key. All string columns start from a Nothing
        ' default.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
        USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        ' IDX is the only Integer column, and its default is 0 instead of Nothing.
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
        ' Columns are registered before InitClass, so InitClass sees the full schema.
        AddColumns()
        Me.InitClass()
      End Sub
      Public Sub New(parentTable As TODOST05View.TODOST05Table)
        MyBase.New("TODOST05ST01", parentTable)
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
        USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
        AddColumns()
        ' This call must come before CreateRelation, because the relation looks up the PERSFNCT
        ' table by name. Without this call that lookup would have no table to find.
        CreateChildTables()
        ' Links this table's PKEY to PERSFNCT.REFPKEY. The PERSFNCT_Row property on each row
        ' matches the same pair of values through a REFPKEY index.
        MyBase.CreateRelation("TODOST05ST01_PERSFNCT", MyBase.Columns.Column("PKEY"), MyBase.Column("PERSFNCT", "REFPKEY"), True)
        ' InitClass runs last, after the columns, the child table and the relation all exist.
        Me.InitClass()
      End Sub
      ''' <summary>
      ''' The clone starts from the protected constructor, so its own constructor adds no PERSFNCT
      ''' child or relation. Everything else is left to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New TODOST05ST01View.TODOST05ST01Table)
      End Function
      ''' <summary>
      ''' Column order here is PKEY, USERDATZUIDBER, USERDATAENIDBER, REFPKEY, REFPKEYMAIN, IDX,
      ''' which fixes their positions in Columns.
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
      ''' Overridable, so a subclass can change which child tables the public constructor creates.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        ' Constructing PERSFNCTTable with Me as its parent is the whole step. The local variable
        ' is not read again.
        Dim tPERSFNCT As TODOST05ST01View.PERSFNCTTable = New TODOST05ST01View.PERSFNCTTable(Me)
      End Sub
      ''' <summary>
      ''' Chooses a view constructor by the runtime type of parentRow. Each TypeOf test is paired
      ''' with the overload that accepts that exact type.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' A missing parent row gives an unscoped view over this table, and in that case
        ' parentRelation is ignored.
        If parentRow Is Nothing Then
          Return New TODOST05ST01View(Me)
        ElseIf TypeOf parentRow Is TODOST05View.TODOST05RowView Then
          Return New TODOST05ST01View(CType(parentRow, TODOST05View.TODOST05RowView), parentRelation)
        ElseIf TypeOf parentRow Is TODOST05View.TODOST05Table.TODOST05Row Then
          Return New TODOST05ST01View(CType(parentRow, TODOST05View.TODOST05Table.TODOST05Row), parentRelation)
        ElseIf TypeOf parentRow Is TODOST05ST01View.TODOST05ST01RowView Then
          Return New TODOST05ST01View(CType(parentRow, TODOST05ST01View.TODOST05ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is TODOST05ST01View.TODOST05ST01Table.TODOST05ST01Row Then
          Return New TODOST05ST01View(CType(parentRow, TODOST05ST01View.TODOST05ST01Table.TODOST05ST01Row), parentRelation)
        Else
          ' Parent rows of any other type go to the base implementation unchanged.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function
      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary-key cell before the row is handed out, so
      ''' each new row has a key value from the moment it is created.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Creates a typed row bound to this table and passes it through InitRow. The row is not
      ''' added to the table here; callers such as PERSFNCT_Row call AddRow themselves.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New TODOST05ST01View.TODOST05ST01Table.TODOST05ST01Row(Me))
      End Function
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(TODOST05ST01View.TODOST05ST01Table.TODOST05ST01Row)
        End Get
      End Property
      ''' <summary>
      ''' Marks this table as a view kind. The PERSFNCT table reports func instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.view
        End Get
      End Property

      Public Class TODOST05ST01Row
        Inherits ObroFen.Data.ModelRow

        ' Constructor and properties
        Public Sub New(table As TODOST05ST01View.TODOST05ST01Table)
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' Shadows hides any base member with the same name. The get and set go through the base
        ''' [Get] and [Set] calls with this table's PKEY column.
        ''' </summary>
        Public Shadows Property PKEY As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.TODOST05ST01Table).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.TODOST05ST01Table).PKEYColumn, value)
          End Set
        End Property
        Public Shadows Property USERDATZUIDBER As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.TODOST05ST01Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.TODOST05ST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        Public Shadows Property USERDATAENIDBER As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.TODOST05ST01Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.TODOST05ST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property
        Public Shadows Property REFPKEY As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.TODOST05ST01Table).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.TODOST05ST01Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Shadows Property REFPKEYMAIN As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.TODOST05ST01Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.TODOST05ST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is typed Integer, matching its column, whose default is 0.
        ''' </summary>
        Public Shadows Property IDX As Integer
          Get
            Return [Get](CType(_container, TODOST05ST01View.TODOST05ST01Table).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, TODOST05ST01View.TODOST05ST01Table).IDXColumn, value)
          End Set
        End Property

        'Child table relations and properties
        Public ReadOnly Property PERSFNCT_Row As TODOST05ST01View.PERSFNCTTable.PERSFNCTRow
          Get
            ' Looks up the PERSFNCT child table by name, through a base call, for this row.
            Dim tPERSFNCT As TODOST05ST01View.PERSFNCTTable = CType(GetSafeChildTableProperties("PERSFNCT"), TODOST05ST01View.PERSFNCTTable)

            ' Uses an index over PERSFNCT.REFPKEY to find the child rows whose REFPKEY equals this
            ' row's PKEY. This is the same pairing that the relation created in the table's
            ' constructor describes.
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tPERSFNCT.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {tPERSFNCT.REFPKEYColumn}).Rows(PKEY)
            ' When several child rows match, only the first is used and the others are ignored.
            If rows.Count <> 0 Then Return CType(rows(0), TODOST05ST01View.PERSFNCTTable.PERSFNCTRow)

            ' No match, so a new child row is created. Reading this property therefore changes the
            ' child table the first time it is read.
            Dim result As TODOST05ST01View.PERSFNCTTable.PERSFNCTRow = CType(tPERSFNCT.NewRow(), TODOST05ST01View.PERSFNCTTable.PERSFNCTRow)
            ' Replaces the RowIdentifier that InitRow wrote into PKEY with a new GUID in "N"
            ' format, which is 32 hex digits without hyphens.
            result.PKEY = System.Guid.NewGuid.ToString("N")
            ' Setting REFPKEY to this row's PKEY is what lets the index lookup above find this
            ' same row on later reads, so the row is not created twice.
            result.REFPKEY = PKEY
            ' Adds the row to the table. A read of PERSFNCT or PERSFNCT_DESC on a row with no
            ' child row therefore adds one.
            CType(tPERSFNCT, ObroFen.Data.ModelTable).AddRow(result)

            Return result
          End Get
        End Property
        ''' <summary>
        ''' Exposes the child row's VALUEDB as this row's own value, and keeps the child's other
        ''' columns in step when it changes.
        ''' </summary>
        Public Property PERSFNCT As String
          Get
            ' Reading this property can create the child row through PERSFNCT_Row.
            Return PERSFNCT_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates PERSFNCT_Row once, so all the writes below go to the same child row,
            ' and at most one row is created.
            With PERSFNCT_Row
              ' When the comparison reports the two values as equal, nothing is written, so
              ' setting the current value again keeps VALUE and VALUE1 to VALUE8 as they are.
              If ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) = False Then
                .VALUEDB = value
                ' VALUE receives the same value as VALUEDB. For example, setting "B" over "A"
                ' leaves VALUEDB = "B", VALUE = "B" and PERSFNCT_DESC = "B".
                .VALUE = value
                ' VALUE1 to VALUE8 are the columns that carry a ColFunction tag in PERSFNCTTable,
                ' and all eight are reset to Nothing. VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM
                ' keep their old contents.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
                .VALUE4 = Nothing
                .VALUE5 = Nothing
                .VALUE6 = Nothing
                .VALUE7 = Nothing
                .VALUE8 = Nothing
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Read-only view of the child row's VALUE. It matches what the PERSFNCT setter last wrote
        ''' unless VALUE is written elsewhere, and like PERSFNCT, reading it may create the child
        ''' row.
        ''' </summary>
        Public ReadOnly Property PERSFNCT_DESC As String
          Get
            Return PERSFNCT_Row.VALUE
          End Get
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Typed table for the PERSFNCT child rows. It holds the key and link columns plus thirteen
    ''' value columns, which the outer view exposes as its own columns.
    ''' </summary>
    Public Class PERSFNCTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ' Properties
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE8Column As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' Parameterless form with no parent, which Clone uses. It builds the same columns as the
      ''' public constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("PERSFNCT")
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE8", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        AddColumns()
        Me.InitClass()
      End Sub
      Public Sub New(parentTable As TODOST05ST01View.TODOST05ST01Table)
        MyBase.New("PERSFNCT", parentTable)
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE8", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        AddColumns()
        Me.InitClass()
      End Sub
      ''' <summary>
      ''' Clones by starting from the parentless constructor and passing the result to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New TODOST05ST01View.PERSFNCTTable)
      End Function
      ''' <summary>
      ''' Registers all sixteen columns. VALUE1 to VALUE8 each get a ColFunction extended property
      ''' right after they are added, and the other eight columns get none.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        ' Each ColFunction string is stored on the column as written. No code in this class reads
        ' these values back.
        VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
        Columns.Add(VALUE3Column)
        VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
        Columns.Add(VALUE4Column)
        VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
        Columns.Add(VALUE5Column)
        VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
        Columns.Add(VALUE6Column)
        VALUE6Column.ExtendedProperties("ColFunction") = "UP"
        Columns.Add(VALUE7Column)
        VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
        Columns.Add(VALUE8Column)
        VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"
      End Sub
      ''' <summary>
      ''' Same key rule as the parent table: the new row's RowIdentifier goes into the primary-key
      ''' cell. PERSFNCT_Row then overwrites PKEY with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Returns a new row that has its key set but is not yet added to the table.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New TODOST05ST01View.PERSFNCTTable.PERSFNCTRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(TODOST05ST01View.PERSFNCTTable.PERSFNCTRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports func as the kind, which separates this child table from the view kind of its
      ''' parent.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.func
        End Get
      End Property

      ''' <summary>
      ''' Typed row for PERSFNCT. Each accessor casts _container to PERSFNCTTable, so it works only
      ''' while the row belongs to such a table.
      ''' </summary>
      Public Class PERSFNCTRow
        Inherits ObroFen.Data.ModelRow

        ' Constructor and properties
        Public Sub New(table As TODOST05ST01View.PERSFNCTTable)
          MyBase.New(table)
        End Sub
        Public Shadows Property PKEY As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).PKEYColumn, value)
          End Set
        End Property
        Public Shadows Property REFPKEY As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX keeps its Integer type and its column default of 0. No code shown here sets it on
        ''' PERSFNCT rows.
        ''' </summary>
        Public Shadows Property IDX As Integer
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE is the column that PERSFNCT_DESC returns, and the PERSFNCT setter copies each new
        ''' value into it.
        ''' </summary>
        Public Shadows Property VALUE As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUEColumn, value)
          End Set
        End Property
        Public Shadows Property VALUEFIC As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Shadows Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Shadows Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB holds the value read and written by the parent row's PERSFNCT property, and its
        ''' value decides whether the setter changes anything.
        ''' </summary>
        Public Shadows Property VALUEDB As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUEDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE1 to VALUE8 are the eight ColFunction-tagged columns. All of them are cleared to
        ''' Nothing whenever the parent row's PERSFNCT gets a different value.
        ''' </summary>
        Public Shadows Property VALUE1 As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE1Column)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE1Column, value)
          End Set
        End Property
        Public Shadows Property VALUE2 As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE2Column)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE2Column, value)
          End Set
        End Property
        Public Shadows Property VALUE3 As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE3Column)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE3Column, value)
          End Set
        End Property
        Public Shadows Property VALUE4 As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE4Column)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE4Column, value)
          End Set
        End Property
        Public Shadows Property VALUE5 As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE5Column)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE5Column, value)
          End Set
        End Property
        Public Shadows Property VALUE6 As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE6Column)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE6Column, value)
          End Set
        End Property
        Public Shadows Property VALUE7 As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE7Column)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE7Column, value)
          End Set
        End Property
        Public Shadows Property VALUE8 As String
          Get
            Return [Get](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE8Column)
          End Get
          Set(value As String)
            [Set](CType(_container, TODOST05ST01View.PERSFNCTTable).VALUE8Column, value)
          End Set
        End Property
      End Class
    End Class

    Partial Public Class TODOST05ST01RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The display name is PERSFNCT_DESC even though the property is PERSFNCT_VALUE. This matches
      ''' the inner row, where PERSFNCT_DESC returns VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("PERSFNCT_DESC")>
      Public Property PERSFNCT_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUEColumn)
        End Get
        Set(value As String)
          ' Writes straight to the bound VALUE cell through the base [Set] call. This does not go
          ' through the inner row's PERSFNCT setter, so VALUE1 to VALUE8 are not cleared here.
          [Set](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PERSFNCT_VALUEFIC")>
      Public Property PERSFNCT_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PERSFNCT_VALUEQMODE")>
      Public Property PERSFNCT_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PERSFNCT_VALUEINFOCONDPARAM")>
      Public Property PERSFNCT_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name is PERSFNCT, matching the inner row's PERSFNCT property, which reads and
      ''' writes VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("PERSFNCT")>
      Public Property PERSFNCT_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' From here on, each display name equals its property name. These eight properties expose
      ''' the ColFunction-tagged VALUE1 to VALUE8 columns.
      ''' </summary>
      <System.ComponentModel.DisplayName("PERSFNCT_VALUE1")>
      Public Property PERSFNCT_VALUE1 As String
        Get
          Return [Get](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE1Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PERSFNCT_VALUE2")>
      Public Property PERSFNCT_VALUE2 As String
        Get
          Return [Get](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE2Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PERSFNCT_VALUE3")>
      Public Property PERSFNCT_VALUE3 As String
        Get
          Return [Get](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE3Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PERSFNCT_VALUE4")>
      Public Property PERSFNCT_VALUE4 As String
        Get
          Return [Get](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE4Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE4Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PERSFNCT_VALUE5")>
      Public Property PERSFNCT_VALUE5 As String
        Get
          Return [Get](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE5Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE5Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PERSFNCT_VALUE6")>
      Public Property PERSFNCT_VALUE6 As String
        Get
          Return [Get](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE6Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE6Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PERSFNCT_VALUE7")>
      Public Property PERSFNCT_VALUE7 As String
        Get
          Return [Get](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE7Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE7Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PERSFNCT_VALUE8")>
      Public Property PERSFNCT_VALUE8 As String
        Get
          Return [Get](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE8Column)
        End Get
        Set(value As String)
          ' Like every setter in this class, this writes only its own column and leaves the other
          ' PERSFNCT columns unchanged.
          [Set](Of String)(CType(_container, TODOST05ST01View).PERSFNCT_VALUE8Column, value)
        End Set
      End Property

    End Class

#End Region

  End Class

End Namespace
