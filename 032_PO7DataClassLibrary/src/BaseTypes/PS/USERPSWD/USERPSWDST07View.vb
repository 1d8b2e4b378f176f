' Defines a typed view over the USERPSWDST07 child table, together with the table class and its
' row classes. The nested table declares eleven typed columns, marks PKEY as its key, and fills
' that key from each new row's identifier. Its CreateView chooses a view constructor by the
' runtime type of the parent row. The view exposes five of those columns through its own
' ModelColumn wrappers, which CreateColumns builds from the table registered under "USERPSWDST07",
' and it wraps each inner table row in a USERPSWDST07RowView. Row and row-view properties read and
' write by casting their container to the table or view and passing the matching column to the
' base Get and Set.
Namespace BaseTypes.PS.USERPSWD
  ''' <summary>
  ''' Typed view whose five column fields stay Nothing until CreateColumns assigns them; all five
  ''' constructors pass the same view name "USERPSWD_USERPSWDST07" and differ only in what they bind
  ''' to.
  ''' </summary>
  Public Class USERPSWDST07View
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>USERPSWDST07_HISTCONTEXTProperty</summary>
    Protected _USERPSWDST07_HISTCONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>USERPSWDST07_HISTPKEYProperty</summary>
    Protected _USERPSWDST07_HISTPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>USERPSWDST07_HISTBEZEICHNUNGProperty</summary>
    Protected _USERPSWDST07_HISTBEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>USERPSWDST07_HISTDATEProperty</summary>
    Protected _USERPSWDST07_HISTDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    ''' <summary>USERPSWDST07_LAZYTIMEProperty</summary>
    Protected _USERPSWDST07_LAZYTIMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Creates a new instance of USERPSWDST07View
    ''' </summary>
    Public Sub New(ByVal mt As USERPSWDST07Table)
      ' Root view bound directly to the table with no parent row; CreateView takes this path when
      ' parentRow is Nothing.
      MyBase.New("USERPSWD_USERPSWDST07", mt)
    End Sub
    ''' <summary>
    ''' Creates a new child of USERPSWD
    ''' </summary>
    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As ObroFen.Data.ModelRelation)
      ' Child view of a USERPSWD row view, joined through the given relation; CreateView picks
      ' this when the parent is a USERPSWDRowView.
      MyBase.New("USERPSWD_USERPSWDST07", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Creates a new instance of USERPSWDST07View
    ''' </summary>
    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ObroFen.Data.ModelRelation)
      ' Same as the previous constructor, but the parent is a raw USERPSWDRow from the parent
      ' table rather than a row view.
      MyBase.New("USERPSWD_USERPSWDST07", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Creates a new child of USERPSWDST07View
    ''' </summary>
    Public Sub New(ByVal parentRow As USERPSWDST07View.USERPSWDST07RowView, ByVal relation As ObroFen.Data.ModelRelation)
      ' A USERPSWDST07 row view can itself be the parent, so a view of this table can hang below a
      ' row of the same table through the relation passed in.
      MyBase.New("USERPSWD_USERPSWDST07", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Creates a new instance of USERPSWDST07View
    ''' </summary>
    Public Sub New(ByVal parentRow As USERPSWDST07View.USERPSWDST07Table.USERPSWDST07Row, ByVal relation As ObroFen.Data.ModelRelation)
      ' Raw-row counterpart of the previous constructor, taking a USERPSWDST07Row as the parent.
      MyBase.New("USERPSWD_USERPSWDST07", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Creates columns for view
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The table is looked up by the same name that both table constructors pass to their base;
      ' DirectCast throws InvalidCastException if the stored table is not a USERPSWDST07Table.
      Dim t As USERPSWDST07Table = DirectCast(_tables.Value("USERPSWDST07"), USERPSWDST07Table)
      ' Each view column gets a USERPSWDST07_ prefixed name and wraps the table column it shows.
      ' Only HISTCONTEXT, HISTPKEY, HISTBEZEICHNUNG, HISTDATE and LAZYTIME are exposed, so PKEY,
      ' REFPKEY, REFPKEYMAIN, IDX and the two USERDAT columns cannot be reached through this view.
      _USERPSWDST07_HISTCONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("USERPSWDST07_HISTCONTEXT", t.HISTCONTEXTColumn)
      ' Adding to Me.Columns right after each assignment keeps the view's column order the same as
      ' the order of these five fields.
      Me.Columns.Add(_USERPSWDST07_HISTCONTEXTColumn)
      _USERPSWDST07_HISTPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("USERPSWDST07_HISTPKEY", t.HISTPKEYColumn)
      Me.Columns.Add(_USERPSWDST07_HISTPKEYColumn)
      _USERPSWDST07_HISTBEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("USERPSWDST07_HISTBEZEICHNUNG", t.HISTBEZEICHNUNGColumn)
      Me.Columns.Add(_USERPSWDST07_HISTBEZEICHNUNGColumn)
      ' HISTDATE is the only Date column in the view; the other four carry strings.
      _USERPSWDST07_HISTDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("USERPSWDST07_HISTDATE", t.HISTDATEColumn)
      Me.Columns.Add(_USERPSWDST07_HISTDATEColumn)
      _USERPSWDST07_LAZYTIMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("USERPSWDST07_LAZYTIME", t.LAZYTIMEColumn)
      Me.Columns.Add(_USERPSWDST07_LAZYTIMEColumn)
    End Sub
    ''' <summary>USERPSWDST07_HISTCONTEXT</summary>
    Public ReadOnly Property USERPSWDST07_HISTCONTEXTColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        ' Returns Nothing until CreateColumns has run, and the row view properties read their
        ' column through these getters.
        Return _USERPSWDST07_HISTCONTEXTColumn
      End Get
    End Property
    ''' <summary>USERPSWDST07_HISTPKEY</summary>
    Public ReadOnly Property USERPSWDST07_HISTPKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _USERPSWDST07_HISTPKEYColumn
      End Get
    End Property
    ''' <summary>USERPSWDST07_HISTBEZEICHNUNG</summary>
    Public ReadOnly Property USERPSWDST07_HISTBEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _USERPSWDST07_HISTBEZEICHNUNGColumn
      End Get
    End Property
    ''' <summary>USERPSWDST07_HISTDATE</summary>
    Public ReadOnly Property USERPSWDST07_HISTDATEColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _USERPSWDST07_HISTDATEColumn
      End Get
    End Property
    ''' <summary>USERPSWDST07_LAZYTIME</summary>
    Public ReadOnly Property USERPSWDST07_LAZYTIMEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _USERPSWDST07_LAZYTIMEColumn
      End Get
    End Property
    ''' <summary>
    ''' Creates a new instance of the row of this view.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' DirectCast throws InvalidCastException unless the inner row is a USERPSWDST07Row, such as
      ' one made by USERPSWDST07Table.NewRow; the new row view keeps this view as its container,
      ' which its properties cast back to USERPSWDST07View.
      Return New USERPSWDST07RowView(Me, DirectCast(innerRow, USERPSWDST07Table.USERPSWDST07Row))
    End Function
    ''' <summary>
    ''' The type of the row of this view.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' Agrees with NewRow, which builds row views of this same type.
        Return GetType(USERPSWDST07RowView)
      End Get
    End Property
    ''' <summary>
    ''' Represent the table USERPSWDST07 in USERPSWD
    ''' </summary>
    Public Class USERPSWDST07Table
      Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>PKEY</summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>USERDATZUIDBER</summary>
      Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>USERDATAENIDBER</summary>
      Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>REFPKEY</summary>
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>REFPKEYMAIN</summary>
      Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>IDX</summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      ''' <summary>HISTCONTEXT</summary>
      Public ReadOnly HISTCONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>HISTPKEY</summary>
      Public ReadOnly HISTPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>HISTBEZEICHNUNG</summary>
      Public ReadOnly HISTBEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>HISTDATE</summary>
      Public ReadOnly HISTDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date)
      ''' <summary>LAZYTIME</summary>
      Public ReadOnly LAZYTIMEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' Parameterless constructor used by Clone, with no parent table. The columns are built here
      ''' instead of in a shared helper because ReadOnly fields can only be assigned in a
      ''' constructor, so the same block repeats in the other constructor; a new column has to be
      ''' added to both constructors and to AddColumns.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERPSWDST07")
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
        ' PKEY is the only column flagged as key here; InitRow fills the key of every new row
        ' through PrimaryKeyColumn.
        PKEYColumn.IsPKey = True
        USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        HISTCONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HISTCONTEXT")
        HISTPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HISTPKEY")
        HISTBEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HISTBEZEICHNUNG")
        HISTDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("HISTDATE")
        LAZYTIMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LAZYTIME")
        ' AddColumns must run after all eleven fields are assigned, otherwise it would add
        ' Nothing; InitClass runs last, once the columns are in the collection.
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Creates a new instance of USERPSWDST07Table 
      ''' </summary>
      Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
        ' Same setup as the parameterless constructor, except that the base also receives the
        ' USERPSWD parent table.
        MyBase.New("USERPSWDST07", parentTable)
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        HISTCONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HISTCONTEXT")
        HISTPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HISTPKEY")
        HISTBEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HISTBEZEICHNUNG")
        HISTDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("HISTDATE")
        LAZYTIMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LAZYTIME")
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy is built with the parameterless constructor, so it starts with its own fresh
        ' column objects and no parent table; InitClone receives it and its result is returned.
        Return InitClone(New USERPSWDST07Table())
      End Function
      Protected Sub AddColumns()
        ' The order of these calls sets the column order in the table's collection, PKEY first and
        ' LAZYTIME eleventh.
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(USERDATZUIDBERColumn)
        Me.Columns.Add(USERDATAENIDBERColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(REFPKEYMAINColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(HISTCONTEXTColumn)
        Me.Columns.Add(HISTPKEYColumn)
        Me.Columns.Add(HISTBEZEICHNUNGColumn)
        Me.Columns.Add(HISTDATEColumn)
        Me.Columns.Add(LAZYTIMEColumn)
      End Sub
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' A missing parent row yields a root view over this table, and parentRelation is ignored
        ' in that case.
        If parentRow Is Nothing Then
          Return New USERPSWDST07View(Me)
        ElseIf TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then
          Return New USERPSWDST07View(DirectCast(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
        ElseIf TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
          Return New USERPSWDST07View(DirectCast(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
        ElseIf TypeOf parentRow Is USERPSWDST07View.USERPSWDST07RowView Then
          Return New USERPSWDST07View(DirectCast(parentRow, USERPSWDST07View.USERPSWDST07RowView), parentRelation)
        ElseIf TypeOf parentRow Is USERPSWDST07View.USERPSWDST07Table.USERPSWDST07Row Then
          Return New USERPSWDST07View(DirectCast(parentRow, USERPSWDST07View.USERPSWDST07Table.USERPSWDST07Row), parentRelation)
        Else
          ' Any parent row of another type falls back to the base implementation.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Writes the row's RowIdentifier into the key column and returns the same row object, so a
        ' row from NewRow already carries a key before callers fill in any other column.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Creates a new row from scratch.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Every new row is bound to this table and passes through InitRow, so each gets its key
        ' set.
        Return InitRow(New USERPSWDST07Row(Me))
      End Function
      ''' <summary>
      ''' Gets the type of the rows in this table.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(USERPSWDST07Row)
        End Get
      End Property
      ''' <summary>
      ''' Gets the kind of this table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Reports the table as a child, in line with the constructor that takes the USERPSWD
          ' parent table.
          Return PatConstants.enumTableKind.Child
        End Get
      End Property
      Public Class USERPSWDST07Row
        Inherits ObroFen.Data.ModelRow
        ''' <summary>
        ''' The row belongs to the table given here; every accessor below casts that container back
        ''' to USERPSWDST07Table.
        ''' </summary>
        Public Sub New(ByVal table As USERPSWDST07Table)
          MyBase.New(table)
        End Sub
        ''' <summary>PKEY</summary>
        Public Property PKEY() As String
          Get
            ' Each accessor casts _container to USERPSWDST07Table and passes the matching column
            ' field to the base Get or Set; the cast throws InvalidCastException if the row sits
            ' in another kind of container.
            Return MyBase.Get(DirectCast(_container, USERPSWDST07Table).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(_container, USERPSWDST07Table).PKEYColumn, Value)
          End Set
        End Property
        ''' <summary>USERDATZUIDBER</summary>
        Public Property USERDATZUIDBER() As String
          Get
            Return MyBase.Get(DirectCast(_container, USERPSWDST07Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(_container, USERPSWDST07Table).USERDATZUIDBERColumn, Value)
          End Set
        End Property
        ''' <summary>USERDATAENIDBER</summary>
        Public Property USERDATAENIDBER() As String
          Get
            Return MyBase.Get(DirectCast(_container, USERPSWDST07Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(_container, USERPSWDST07Table).USERDATAENIDBERColumn, Value)
          End Set
        End Property
        ''' <summary>REFPKEY</summary>
        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(DirectCast(_container, USERPSWDST07Table).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(_container, USERPSWDST07Table).REFPKEYColumn, Value)
          End Set
        End Property
        ''' <summary>REFPKEYMAIN</summary>
        Public Property REFPKEYMAIN() As String
          Get
            Return MyBase.Get(DirectCast(_container, USERPSWDST07Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(_container, USERPSWDST07Table).REFPKEYMAINColumn, Value)
          End Set
        End Property
        ''' <summary>IDX</summary>
        Public Property IDX() As Integer
          Get
            ' IDX is the only Integer column of the table, exposed here but not through the view.
            Return MyBase.Get(DirectCast(_container, USERPSWDST07Table).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            MyBase.Set(DirectCast(_container, USERPSWDST07Table).IDXColumn, Value)
          End Set
        End Property
        ''' <summary>HISTCONTEXT</summary>
        Public Property HISTCONTEXT() As String
          Get
            Return MyBase.Get(DirectCast(_container, USERPSWDST07Table).HISTCONTEXTColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(_container, USERPSWDST07Table).HISTCONTEXTColumn, Value)
          End Set
        End Property
        ''' <summary>HISTPKEY</summary>
        Public Property HISTPKEY() As String
          Get
            Return MyBase.Get(DirectCast(_container, USERPSWDST07Table).HISTPKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(_container, USERPSWDST07Table).HISTPKEYColumn, Value)
          End Set
        End Property
        ''' <summary>HISTBEZEICHNUNG</summary>
        Public Property HISTBEZEICHNUNG() As String
          Get
            Return MyBase.Get(DirectCast(_container, USERPSWDST07Table).HISTBEZEICHNUNGColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(_container, USERPSWDST07Table).HISTBEZEICHNUNGColumn, Value)
          End Set
        End Property
        ''' <summary>HISTDATE</summary>
        Public Property HISTDATE() As Date
          Get
            ' HISTDATE is the only Date column of the table; the view wraps it as
            ' USERPSWDST07_HISTDATE.
            Return MyBase.Get(DirectCast(_container, USERPSWDST07Table).HISTDATEColumn)
          End Get
          Set(ByVal Value As Date)
            MyBase.Set(DirectCast(_container, USERPSWDST07Table).HISTDATEColumn, Value)
          End Set
        End Property
        ''' <summary>LAZYTIME</summary>
        Public Property LAZYTIME() As String
          Get
            Return MyBase.Get(DirectCast(_container, USERPSWDST07Table).LAZYTIMEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(_container, USERPSWDST07Table).LAZYTIMEColumn, Value)
          End Set
        End Property
      End Class
    End Class
    ''' <summary>
    ''' Represents a row in a typed view.
    ''' </summary>
    Partial Public Class USERPSWDST07RowView
      Inherits ObroFen.Data.ModelRowView
      ''' <summary>USERPSWDST07_HISTCONTEXT</summary>
      <System.ComponentModel.DisplayName("HISTCONTEXT")> _
      Public Property USERPSWDST07_HISTCONTEXT() As String
        Get
          ' DisplayName drops the USERPSWDST07_ prefix wherever System.ComponentModel property
          ' descriptors are read, such as in data-bound grids. The value goes through the view's
          ' wrapper column, which CreateColumns built over the table's HISTCONTEXT column.
          Return MyBase.Get(DirectCast(_container, USERPSWDST07View).USERPSWDST07_HISTCONTEXTColumn)
        End Get
        Set(ByVal Value As String)
          ' Writes through the same view column, so the change reaches the underlying HISTCONTEXT
          ' column of the wrapped table row.
          MyBase.Set(DirectCast(_container, USERPSWDST07View).USERPSWDST07_HISTCONTEXTColumn, Value)
        End Set
      End Property
      ''' <summary>USERPSWDST07_HISTPKEY</summary>
      <System.ComponentModel.DisplayName("HISTPKEY")> _
      Public Property USERPSWDST07_HISTPKEY() As String
        Get
          ' Reads through the wrapper built over the table's HISTPKEY column; the container must
          ' be a USERPSWDST07View, or the cast throws.
          Return MyBase.Get(DirectCast(_container, USERPSWDST07View).USERPSWDST07_HISTPKEYColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(_container, USERPSWDST07View).USERPSWDST07_HISTPKEYColumn, Value)
        End Set
      End Property
      ''' <summary>USERPSWDST07_HISTBEZEICHNUNG</summary>
      <System.ComponentModel.DisplayName("HISTBEZEICHNUNG")> _
      Public Property USERPSWDST07_HISTBEZEICHNUNG() As String
        Get
          Return MyBase.Get(DirectCast(_container, USERPSWDST07View).USERPSWDST07_HISTBEZEICHNUNGColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(_container, USERPSWDST07View).USERPSWDST07_HISTBEZEICHNUNGColumn, Value)
        End Set
      End Property
      ''' <summary>USERPSWDST07_HISTDATE</summary>
      <System.ComponentModel.DisplayName("HISTDATE")> _
      Public Property USERPSWDST07_HISTDATE() As Date
        Get
          ' Date-typed, like the HISTDATE table column that this view column wraps.
          Return MyBase.Get(DirectCast(_container, USERPSWDST07View).USERPSWDST07_HISTDATEColumn)
        End Get
        Set(ByVal Value As Date)
          MyBase.Set(DirectCast(_container, USERPSWDST07View).USERPSWDST07_HISTDATEColumn, Value)
        End Set
      End Property
      ''' <summary>USERPSWDST07_LAZYTIME</summary>
      <System.ComponentModel.DisplayName("LAZYTIME")> _
      Public Property USERPSWDST07_LAZYTIME() As String
        Get
          ' Like the other row view properties, this depends on CreateColumns having assigned the
          ' view column; before that, the getter on the view returns Nothing.
          Return MyBase.Get(DirectCast(_container, USERPSWDST07View).USERPSWDST07_LAZYTIMEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(_container, USERPSWDST07View).USERPSWDST07_LAZYTIMEColumn, Value)
        End Set
      End Property
    End Class
  End Class
End Namespace
