' Defines a typed row set for the VARFLDIDBER data in two layers. The nested VARFLDIDBERTable
' holds thirteen stored columns and creates VARFLDIDBERRow objects. VARFLDIDBERView shows ten of
' those columns, under names prefixed VARFLDIDBER_, through VARFLDIDBERRowView objects. The
' table's CreateView picks a view constructor by the runtime type of the parent row, and every
' view constructor passes the view name TALA_VARFLDIDBER to its base. Rows and row views read and
' write values by casting their container to the matching table or view class, so each one works
' only inside a container of its own class.
Namespace BaseTypes.P6.TALA
  ''' <summary>
  ''' View over VARFLDIDBERTable that gives its data columns VARFLDIDBER_ names and leaves out PKEY,
  ''' REFPKEY and IDX. It looks its table up under the key VARFLDIDBER, the same name the table
  ''' constructors pass to their base.
  ''' </summary>
  Public Class VARFLDIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " ModelColumn Fields "
    ''' <summary>
    ''' Each field holds a view column bound to the table column with the same suffix. The fields
    ''' stay Nothing until CreateColumns assigns them, so the matching properties return Nothing
    ''' before that point.
    ''' </summary>
    Protected _VARFLDIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

#Region " Constructors "
    ''' <summary>
    ''' Builds a view over the whole table with no parent row; CreateView uses this form when it
    ''' gets no parent. The DirectCast only widens the reference to the ModelTable type the base
    ''' constructor takes.
    ''' </summary>
    Public Sub New(mt As VARFLDIDBERTable)
      MyBase.New("TALA_VARFLDIDBER", DirectCast(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub
    ''' <summary>
    ''' The four parent-row constructors differ only in the parent type they accept. Each hands the
    ''' parent row and the relation to the base constructor unchanged.
    ''' </summary>
    Public Sub New(parentRow As TALAView.TALARowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("TALA_VARFLDIDBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As TALAView.TALATable.TALARow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("TALA_VARFLDIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' The parent can also be a row of this same data, either as a row view from this class or as a
    ''' raw VARFLDIDBERRow.
    ''' </summary>
    Public Sub New(parentRow As VARFLDIDBERRowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("TALA_VARFLDIDBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As VARFLDIDBERTable.VARFLDIDBERRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("TALA_VARFLDIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view columns from the table stored under the key VARFLDIDBER in _tables; the
    ''' DirectCast throws InvalidCastException if that entry is another table type. Each view column
    ''' is stored in its field before it is added to Columns, so the typed properties and the
    ''' Columns collection refer to the same object. PKEY, REFPKEY and IDX get no view column here.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim t = DirectCast(_tables.Value("VARFLDIDBER"), VARFLDIDBERTable)
      ' For example, VARFLDIDBER_ID wraps t.IDColumn, the column that VARFLDIDBERRow.ID also uses,
      ' so both properties reach one table column, one directly and one through this view column.
      _VARFLDIDBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_ID", t.IDColumn, Nothing, Nothing)
      Columns.Add(_VARFLDIDBER_IDColumn)
      _VARFLDIDBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_IDFIC", t.IDFICColumn, Nothing, Nothing)
      Columns.Add(_VARFLDIDBER_IDFICColumn)
      _VARFLDIDBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_IDQMODE", t.IDQMODEColumn, Nothing, Nothing)
      Columns.Add(_VARFLDIDBER_IDQMODEColumn)
      _VARFLDIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_VARFLDIDBER_IDINFOCONDPARAMColumn)
      _VARFLDIDBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_IDDB", t.IDDBColumn, Nothing, Nothing)
      Columns.Add(_VARFLDIDBER_IDDBColumn)
      _VARFLDIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_VALUE", t.VALUEColumn, Nothing, Nothing)
      Columns.Add(_VARFLDIDBER_VALUEColumn)
      _VARFLDIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_VALUEFIC", t.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_VARFLDIDBER_VALUEFICColumn)
      _VARFLDIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_VALUEQMODE", t.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_VARFLDIDBER_VALUEQMODEColumn)
      _VARFLDIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_VARFLDIDBER_VALUEINFOCONDPARAMColumn)
      _VARFLDIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_VALUEDB", t.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_VARFLDIDBER_VALUEDBColumn)
    End Sub

#End Region
#Region " Properties "
    ''' <summary>
    ''' Exposes the columns built in CreateColumns. VARFLDIDBERRowView casts its container to this
    ''' class and uses these properties to choose which column to read or write.
    ''' </summary>
    Public ReadOnly Property VARFLDIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_IDColumn
      End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_IDFICColumn
      End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_IDQMODEColumn
      End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_IDDBColumn
      End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEDBColumn
      End Get
    End Property
#End Region
#Region " Methods "
    ''' <summary>
    ''' Wraps a base row in a VARFLDIDBERRowView owned by this view. The DirectCast throws
    ''' InvalidCastException when the inner row is not a VARFLDIDBERRow, so the view accepts only
    ''' rows of its own table.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New VARFLDIDBERRowView(Me, DirectCast(innerRow, VARFLDIDBERTable.VARFLDIDBERRow))
    End Function
    ''' <summary>
    ''' Reports the row-view type that NewRow builds; the two must name the same class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(VARFLDIDBERRowView)
      End Get
    End Property
#End Region

#Region " ModelTable "
    ''' <summary>
    ''' Holds the stored columns: PKEY as primary key, REFPKEY, the integer IDX and the ten string
    ''' columns that the view exposes.
    ''' </summary>
    Public Class VARFLDIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region " ModelColumn Definitions "
      ''' <summary>
      ''' Column defaults are Nothing for strings and 0 for IDX. PKEY is the only column flagged
      ''' IsPKey, and InitRow fills the primary-key column of each new row.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region " Constructors "
      ''' <summary>
      ''' Parameterless form used by Clone to get an empty table of the same class. Like the public
      ''' form it calls AddColumns before InitClass, so the columns are already in Columns when
      ''' InitClass runs.
      ''' </summary>
      Protected Sub New()
        MyBase.New("VARFLDIDBER")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Creates the table as a child of a TALATable by passing that parent to the base
      ''' constructor.
      ''' </summary>
      Public Sub New(parentTable As TALAView.TALATable)
        MyBase.New("VARFLDIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Hands a new VARFLDIDBERTable to InitClone, so the clone has this concrete class and its
      ''' own typed column fields, not a plain ModelTable.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New VARFLDIDBERTable)
      End Function
      ''' <summary>
      ''' Registers the fields with Columns in this order: PKEY, REFPKEY, IDX, then the ID group and
      ''' the VALUE group. A new column needs a field above and an entry here, and also a view
      ''' column in VARFLDIDBERView.CreateColumns if the view should show it.
      ''' </summary>
      Protected Sub AddColumns()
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
#Region " Factory Methods "
      ''' <summary>
      ''' Chooses the view constructor by the runtime type of parentRow. Nothing gives a view over
      ''' the whole table; a TALA row view or row, or a VARFLDIDBER row view or row, gives a view
      ''' built from that parent and parentRelation. The tests run in this order and the first match
      ''' returns. Any other parent type goes to the base implementation. For example, a TALARowView
      ''' parent reaches the constructor that takes TALAView.TALARowView.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then Return New VARFLDIDBERView(Me)
        If TypeOf parentRow Is TALAView.TALARowView Then Return New VARFLDIDBERView(DirectCast(parentRow, TALAView.TALARowView), parentRelation)
        If TypeOf parentRow Is TALAView.TALATable.TALARow Then Return New VARFLDIDBERView(DirectCast(parentRow, TALAView.TALATable.TALARow), parentRelation)
        If TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERRowView Then Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERView.VARFLDIDBERRowView), parentRelation)
        If TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow Then Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      ''' <summary>
      ''' Sets the primary-key column of the row to its RowIdentifier, so a row made by NewRow
      ''' starts with that identifier as its key, not the column default of Nothing.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Each new row goes through InitRow before it is returned, so callers get it with its key
      ''' already set.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New VARFLDIDBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(VARFLDIDBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports the table kind as SelectTable from PatConstants.enumTableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SelectTable
        End Get
      End Property

#End Region


      ''' <summary>
      ''' Typed row of VARFLDIDBERTable. Each property reads or writes one column by casting
      ''' _container to VARFLDIDBERTable, so the row must sit in a table of that class or every
      ''' access throws InvalidCastException.
      ''' </summary>
      Public Class VARFLDIDBERRow
        Inherits ObroFen.Data.ModelRow
#Region " Constructors "
        Public Sub New(table As VARFLDIDBERTable)
          MyBase.New(table)
        End Sub

#End Region

#Region " Properties "

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, VARFLDIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VARFLDIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, VARFLDIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VARFLDIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is the only integer value here; a new row has 0 unless it is set.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, VARFLDIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, VARFLDIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property [ID] As String
          Get
            Return [Get](DirectCast(_container, VARFLDIDBERTable).IDColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VARFLDIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return [Get](DirectCast(_container, VARFLDIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VARFLDIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return [Get](DirectCast(_container, VARFLDIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VARFLDIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return [Get](DirectCast(_container, VARFLDIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VARFLDIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, VARFLDIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VARFLDIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, VARFLDIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VARFLDIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, VARFLDIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VARFLDIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, VARFLDIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VARFLDIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
#End Region

      End Class

    End Class

#End Region

    ''' <summary>
    ''' A row as seen through VARFLDIDBERView. Its properties go through the view's columns, not the
    ''' table's, so they carry the VARFLDIDBER_ names and cover only the ten columns the view shows.
    ''' Each accessor casts _container to VARFLDIDBERView and throws InvalidCastException in any
    ''' other container.
    ''' </summary>
    Public Class VARFLDIDBERRowView
      Inherits ObroFen.Data.ModelRowView

#Region " Fields "
      ''' <summary>
      ''' The DisplayName attributes set the labels that System.ComponentModel consumers, such as
      ''' property grids and data binding, show for these properties. Most labels repeat the column
      ''' name without the VARFLDIDBER_ prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("ID")>
      Public Property VARFLDIDBER_ID As String
        Get
          Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("IDFIC")>
      Public Property VARFLDIDBER_IDFIC As String
        Get
          Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDFICColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("IDQMODE")>
      Public Property VARFLDIDBER_IDQMODE As String
        Get
          Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
      Public Property VARFLDIDBER_IDINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("IDDB")>
      Public Property VARFLDIDBER_IDDB As String
        Get
          Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDDBColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_IDDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' This property's label is VARFLDIDBER_DESC, not VALUE, so its label does not match its
      ''' property name.
      ''' </summary>
      <System.ComponentModel.DisplayName("VARFLDIDBER_DESC")>
      Public Property VARFLDIDBER_VALUE As String
        Get
          Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property VARFLDIDBER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property VARFLDIDBER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property VARFLDIDBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' This property's label is VARFLDIDBER, not VALUEDB, so its label does not match its
      ''' property name either.
      ''' </summary>
      <System.ComponentModel.DisplayName("VARFLDIDBER")>
      Public Property VARFLDIDBER_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn, value)
        End Set
      End Property
#End Region

    End Class

  End Class
End Namespace
