' Defines a model view over the "USERCONTROLST01" table that exposes only its TEXTID and TEXT
' columns under prefixed names, along with nested table, row and row-view types. The table
' declares eight columns with PKEY as primary key, and every new row gets its primary key from its
' row identifier. The table's CreateView chooses a view constructor from the runtime type of the
' parent row, so a view can stand alone or sit under a USERCONTROL row or another row of this same
' table. CreateColumns reads the table stored under "USERCONTROLST01" in _tables, so that entry
' must exist before the view builds its columns. Row views read and write through the view's
' wrapper columns, which map onto the table's columns.
Option Explicit On
Option Strict On
Option Infer Off

Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports ObroFen.Convert
Imports ObroFen.Common

Namespace BaseTypes.PS.USERCONTROL

  Partial Public Class USERCONTROLST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds a view with no parent directly over the given table; all five constructors pass the
    ''' same view name to the base class.
    ''' </summary>
    Sub New(ByVal mt As USERCONTROLST01Table)
      MyBase.New("USERCONTROL_USERCONTROLST01", mt)
    End Sub

    ''' <summary>
    ''' The four parent overloads accept either a row view or a raw row, from USERCONTROL or from
    ''' this table itself, and CreateView routes each parent type to the matching one.
    ''' </summary>
    Sub New(ByVal parentRow As USERCONTROLView.USERCONTROLRowView, ByVal relation As ModelRelation)
      MyBase.New("USERCONTROL_USERCONTROLST01", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As USERCONTROLView.USERCONTROLTable.USERCONTROLRow, ByVal relation As ModelRelation)
      MyBase.New("USERCONTROL_USERCONTROLST01", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As USERCONTROLST01View.USERCONTROLST01RowView, ByVal relation As ModelRelation)
      MyBase.New("USERCONTROL_USERCONTROLST01", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As USERCONTROLST01View.USERCONTROLST01Table.USERCONTROLST01Row, ByVal relation As ModelRelation)
      MyBase.New("USERCONTROL_USERCONTROLST01", parentRow, relation)
    End Sub


#Region " Columns "
    ''' <summary>
    ''' Wrapper columns stay Nothing until CreateColumns runs, so the public properties and row-view
    ''' accessors depend on it having been called.
    ''' </summary>
    Protected _USERCONTROLST01_TEXTIDColumn As ModelColumn(Of String, String)
    Protected _USERCONTROLST01_TEXTColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' CType throws InvalidCastException if the "USERCONTROLST01" entry is not a
    ''' USERCONTROLST01Table; columns are registered in the order TEXTID, then TEXT.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      With CType(_tables("USERCONTROLST01"), USERCONTROLST01Table)
        ' The view column name carries the table prefix, while the column it wraps is the table's
        ' plain TEXTID column.
        _USERCONTROLST01_TEXTIDColumn = New ModelColumn(Of String, String)("USERCONTROLST01_TEXTID", .TEXTIDColumn)
        Columns.Add(_USERCONTROLST01_TEXTIDColumn)
        _USERCONTROLST01_TEXTColumn = New ModelColumn(Of String, String)("USERCONTROLST01_TEXT", .TEXTColumn)
        Columns.Add(_USERCONTROLST01_TEXTColumn)
      End With

    End Sub

    Public ReadOnly Property USERCONTROLST01_TEXTIDColumn() As ModelColumn(Of String, String)
      Get
        Return _USERCONTROLST01_TEXTIDColumn
      End Get
    End Property
    Public ReadOnly Property USERCONTROLST01_TEXTColumn() As ModelColumn(Of String, String)
      Get
        Return _USERCONTROLST01_TEXTColumn
      End Get
    End Property


#End Region

    ''' <summary>
    ''' Each underlying row is wrapped in a USERCONTROLST01RowView; an inner row of any other type
    ''' makes the cast throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New USERCONTROLST01RowView(Me, CType(innerRow, USERCONTROLST01Table.USERCONTROLST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(USERCONTROLST01RowView)
      End Get
    End Property

    ''' <summary>
    ''' The table's eight column fields are ReadOnly, so they can only be assigned in a constructor,
    ''' and both constructors create them in the same order before registering them.
    ''' </summary>
    Public Class USERCONTROLST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly TEXTIDColumn As ModelColumn(Of String)
      Public ReadOnly TEXTColumn As ModelColumn(Of String)

      ''' <summary>
      ''' This parameterless, parentless constructor is the one Clone uses.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERCONTROLST01")
        ' PKEY is flagged as primary key, and InitRow writes into it through PrimaryKeyColumn.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        TEXTIDColumn = New ModelColumn(Of String)("TEXTID")
        TEXTColumn = New ModelColumn(Of String)("TEXT")
        ' AddColumns must come after every column field is assigned, or it would add Nothing
        ' entries; InitClass runs last.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Used when the table hangs under a USERCONTROL table; its column setup repeats the
      ''' protected constructor's, so any column change has to be made in both.
      ''' </summary>
      Sub New(ByVal parentTable As USERCONTROLView.USERCONTROLTable)
        MyBase.New("USERCONTROLST01", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        TEXTIDColumn = New ModelColumn(Of String)("TEXTID")
        TEXTColumn = New ModelColumn(Of String)("TEXT")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The clone starts as a fresh table with no parent, and InitClone fills it in from this one.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERCONTROLST01Table)
      End Function

      ''' <summary>
      ''' This order sets column positions in Columns: PKEY first, TEXT last.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(TEXTIDColumn)
        Columns.Add(TEXTColumn)
      End Sub

      ''' <summary>
      ''' Tests run in order and the first matching type wins; a Nothing parent gives a standalone
      ''' view over this table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then Return New USERCONTROLST01View(Me)
        If TypeOf parentRow Is USERCONTROLView.USERCONTROLRowView Then
          Return New USERCONTROLST01View(CType(parentRow, USERCONTROLView.USERCONTROLRowView), parentRelation)
        End If
        If TypeOf parentRow Is USERCONTROLView.USERCONTROLTable.USERCONTROLRow Then
          Return New USERCONTROLST01View(CType(parentRow, USERCONTROLView.USERCONTROLTable.USERCONTROLRow), parentRelation)
        End If
        If TypeOf parentRow Is USERCONTROLST01View.USERCONTROLST01RowView Then
          Return New USERCONTROLST01View(CType(parentRow, USERCONTROLST01View.USERCONTROLST01RowView), parentRelation)
        End If
        If TypeOf parentRow Is USERCONTROLST01View.USERCONTROLST01Table.USERCONTROLST01Row Then
          Return New USERCONTROLST01View(CType(parentRow, USERCONTROLST01View.USERCONTROLST01Table.USERCONTROLST01Row), parentRelation)
        End If
        ' A parent of any other type falls back to the base class behaviour.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Writing RowIdentifier into the primary key column makes each new row's PKEY equal its
      ''' identifier.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' New rows are always created through InitRow, so none is handed out without its PKEY set.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERCONTROLST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERCONTROLST01Row)
        End Get
      End Property

      ''' <summary>
      ''' Reports this table as kind ST.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ST
        End Get
      End Property

      Public Class USERCONTROLST01Row
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As USERCONTROLST01Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Each accessor casts _container to USERCONTROLST01Table on every call, so the row must
        ''' belong to that table type.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, USERCONTROLST01Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, USERCONTROLST01Table).PKEYColumn, value)
          End Set
        End Property
        Public Property USERDATZUIDBER() As String
          Get
            Return Me.Get(CType(_container, USERCONTROLST01Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, USERCONTROLST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        Public Property USERDATAENIDBER() As String
          Get
            Return Me.Get(CType(_container, USERCONTROLST01Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, USERCONTROLST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, USERCONTROLST01Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, USERCONTROLST01Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEYMAIN() As String
          Get
            Return Me.Get(CType(_container, USERCONTROLST01Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, USERCONTROLST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is the only Integer column; the others are all strings.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, USERCONTROLST01Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, USERCONTROLST01Table).IDXColumn, value)
          End Set
        End Property
        Public Property TEXTID() As String
          Get
            Return Me.Get(CType(_container, USERCONTROLST01Table).TEXTIDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, USERCONTROLST01Table).TEXTIDColumn, value)
          End Set
        End Property
        Public Property [TEXT]() As String
          Get
            Return Me.Get(CType(_container, USERCONTROLST01Table).TEXTColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, USERCONTROLST01Table).TEXTColumn, value)
          End Set
        End Property
      End Class
    End Class

    Partial Public Class USERCONTROLST01RowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayName shows the plain column name, while the property name keeps the table prefix.
      ''' </summary>
      <DisplayName("TEXTID")>
      Public Property USERCONTROLST01_TEXTID() As String
        Get
          ' The row view casts its container to USERCONTROLST01View and goes through the wrapper
          ' column, not the table column.
          Return [Get](CType(_container, USERCONTROLST01View).USERCONTROLST01_TEXTIDColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, USERCONTROLST01View).USERCONTROLST01_TEXTIDColumn, value)
        End Set
      End Property
      <DisplayName("TEXT")>
      Public Property USERCONTROLST01_TEXT() As String
        Get
          Return [Get](CType(_container, USERCONTROLST01View).USERCONTROLST01_TEXTColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, USERCONTROLST01View).USERCONTROLST01_TEXTColumn, value)
        End Set
      End Property
    End Class

  End Class

End Namespace
