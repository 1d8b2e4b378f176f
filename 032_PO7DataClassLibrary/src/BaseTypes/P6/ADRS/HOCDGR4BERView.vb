' Defines a typed view and its backing table for a record made of five string value fields plus
' key and index columns. The record can hang under an ADRS parent table. The nested table owns
' eight column objects and creates typed rows whose properties read and write through those
' objects. The outer view exposes only the five value columns, each built in CreateColumns on top
' of the matching table column. The table's CreateView picks the view constructor that matches the
' parent row's runtime type, and the view's NewRow wraps each inner table row in a
' HOCDGR4BERRowView whose properties go through the view columns.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Linq
Imports ObroFen
Imports ObroFen.Interfaces
Imports PO7DataClassLibrary.BaseTypes.P6.ADRS
Imports PatConstants

Namespace BaseTypes.P6.ADRS

''' <summary>
'''  HOCDGR4BER  
''' </summary>
''' <remarks></remarks>
Partial Public Class HOCDGR4BERView
 
    Inherits ObroFen.Data.Specialized.ModelView

#Region "  MODELVIEW aspects "

#Region "Constructors"

   ''' <summary>
   ''' Builds a top-level view directly over the given table, with no parent row; CreateView uses
   ''' this when it gets no parent row. Every constructor passes the same view name, so all views of
   ''' this table share it whatever their parent.
   ''' </summary>
   Public Sub New(mt As HOCDGR4BERTable)
      MyBase.New("ADRS_HOCDGR4BER", mt)
   End Sub

   ''' <summary>
   ''' The four parent-row constructors differ only in the static type of the parent: the ADRS row
   ''' view or raw row, or a HOCDGR4BER row view or raw row. Each forwards the parent and relation
   ''' unchanged to the base, and CreateView picks among them by the parent's runtime type.
   ''' </summary>
   Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
      MyBase.New("ADRS_HOCDGR4BER", parentRow, relation)
   End Sub

   Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
      MyBase.New("ADRS_HOCDGR4BER", parentRow, relation)
   End Sub

   Public Sub New(parentRow As HOCDGR4BERRowView, relation As ModelRelation)
      MyBase.New("ADRS_HOCDGR4BER", parentRow, relation)
   End Sub

   Public Sub New(parentRow As HOCDGR4BERTable.HOCDGR4BERRow, relation As ModelRelation)
      MyBase.New("ADRS_HOCDGR4BER", parentRow, relation)
   End Sub

#End Region

#Region "Columns"

   Protected Overrides Sub CreateColumns()
      ' Fetches the backing table by the name "HOCDGR4BER", the same name the table constructors
      ' give their base; the DirectCast throws InvalidCastException if that entry is some other
      ' table type.
      Dim t = DirectCast(_tables.Value("HOCDGR4BER"), HOCDGR4BERTable)

      ' Each view column wraps the table column of the same field and is added to Columns in this
      ' order: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. PKEY, REFPKEY and IDX get
      ' no view column, so the row view exposes none of them.
      _HOCDGR4BER_VALUEColumn = New Generic.ModelColumn(Of String, String)("HOCDGR4BER_VALUE", t.VALUEColumn, Nothing, Nothing)
      Columns.Add(_HOCDGR4BER_VALUEColumn)

      _HOCDGR4BER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("HOCDGR4BER_VALUEFIC", t.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_HOCDGR4BER_VALUEFICColumn)

      _HOCDGR4BER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("HOCDGR4BER_VALUEQMODE", t.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_HOCDGR4BER_VALUEQMODEColumn)

      _HOCDGR4BER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("HOCDGR4BER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_HOCDGR4BER_VALUEINFOCONDPARAMColumn)

      _HOCDGR4BER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("HOCDGR4BER_VALUEDB", t.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_HOCDGR4BER_VALUEDBColumn)

   End Sub

   ''' <summary>
   ''' The five backing fields are assigned only in CreateColumns, so these properties return
   ''' Nothing until it has run; the row view accessors reach the columns through these properties.
   ''' </summary>
   Protected _HOCDGR4BER_VALUEColumn As Generic.ModelColumn(Of String, String)
   Public ReadOnly Property HOCDGR4BER_VALUEColumn As Generic.ModelColumn(Of String, String)
      Get
         Return _HOCDGR4BER_VALUEColumn
      End Get
   End Property

   Protected _HOCDGR4BER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
   Public ReadOnly Property HOCDGR4BER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
      Get
         Return _HOCDGR4BER_VALUEFICColumn
      End Get
   End Property

   Protected _HOCDGR4BER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
   Public ReadOnly Property HOCDGR4BER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
      Get
         Return _HOCDGR4BER_VALUEQMODEColumn
      End Get
   End Property

   Protected _HOCDGR4BER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
   Public ReadOnly Property HOCDGR4BER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
      Get
         Return _HOCDGR4BER_VALUEINFOCONDPARAMColumn
      End Get
   End Property

   Protected _HOCDGR4BER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
   Public ReadOnly Property HOCDGR4BER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
      Get
         Return _HOCDGR4BER_VALUEDBColumn
      End Get
   End Property

#End Region

#Region "New Row "

   ''' <summary>
   ''' Turns an inner table row into a typed row view bound to this view. The cast assumes a
   ''' HOCDGR4BERRow and throws otherwise, which holds for rows made by HOCDGR4BERTable.NewRow.
   ''' </summary>
   Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New HOCDGR4BERRowView(Me, DirectCast(innerRow, HOCDGR4BERTable.HOCDGR4BERRow))
   End Function

   ''' <summary>
   ''' Reports the row view class, matching the type NewRow creates.
   ''' </summary>
   Public Overrides ReadOnly Property RowType As Type
      Get
         Return GetType(HOCDGR4BERRowView)
      End Get
   End Property

#End Region

#End Region

#Region "ModelTable class"

   ''' <summary>
   ''' Holds the stored data: eight typed columns, rows of type HOCDGR4BERRow, and the choice of
   ''' view class for a given parent.
   ''' </summary>
   Public Class HOCDGR4BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region " New Table Constructor & aspects "

      ''' <summary>
      ''' Registers all eight column objects in a fixed order, keys first (PKEY, REFPKEY, IDX) then
      ''' the five values. Both constructors call it before InitClass, so InitClass runs with the
      ''' full column set already in Columns.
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
      End Sub

      ''' <summary>
      ''' Constructor with no parent table; Clone uses it to get a fresh instance, with the same
      ''' eight columns registered, and hands it to InitClone.
      ''' </summary>
      Protected Sub New()
         MyBase.New("HOCDGR4BER")
         AddColumns()
         InitClass()
      End Sub

      Public Sub New(parentTable As ADRSView.ADRSTable)
         MyBase.New("HOCDGR4BER", parentTable)
         AddColumns()
         InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
         Return InitClone(New HOCDGR4BERTable())
      End Function

#End Region

#Region "   View management "

      ''' <summary>
      ''' Chooses a view constructor from the runtime type of parentRow. Nothing gives a top-level
      ''' view and ignores parentRelation, and the four known row types give a child view bound to
      ''' that row and relation. Any other type falls back to the base implementation. Supporting a
      ''' new parent type needs both a view constructor and a branch here.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
         Dim V As ObroFen.Data.ModelView

         If parentRow Is Nothing Then
            V = New HOCDGR4BERView(Me)
         ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
            V = New HOCDGR4BERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
         ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
            V = New HOCDGR4BERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
         ElseIf TypeOf parentRow Is HOCDGR4BERView.HOCDGR4BERRowView Then
            V = New HOCDGR4BERView(DirectCast(parentRow, HOCDGR4BERView.HOCDGR4BERRowView), parentRelation)
         ElseIf TypeOf parentRow Is HOCDGR4BERTable.HOCDGR4BERRow Then
            V = New HOCDGR4BERView(DirectCast(parentRow, HOCDGR4BERTable.HOCDGR4BERRow), parentRelation)
         Else
            V = MyBase.CreateView(parentRelation, parentRow)
         End If
         Return V
      End Function

#End Region

#Region "   ModelTable : row"

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
         ' Seeds the primary key column with the row's own identifier, so the row carries a key
         ' before any caller sets fields. PKEY is marked IsPKey, but per the note on its
         ' declaration it is not assumed to be PrimaryKeyColumn.
         result.Item(PrimaryKeyColumn) = result.RowIdentifier
         Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
         ' Every row created here goes through InitRow, so it leaves with its key already seeded.
         Return InitRow(New HOCDGR4BERRow(Me))
      End Function

#End Region

#Region "columns setting "

      ''' <summary>
      ''' These column objects are per-table instance fields, and the typed row properties pass them
      ''' to Get and Set to reach each field's value.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}              ' PKEY is NO MORE 'PrimaryKeyColumn'  
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)              'idem    NO MORE 'RefKeyColumn'
      ''' <summary>
      ''' IDX is the only Int32 column and the only one given 0 rather than Nothing as its second
      ''' constructor argument.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      Public Overrides ReadOnly Property RowType As Type
         Get
            Return GetType(HOCDGR4BERRow)
         End Get
      End Property

#End Region

#Region "TableKind Property"

      Public Overrides ReadOnly Property TableKind As enumTableKind
         Get
            ' Fixed as FORM for every instance.
            Return enumTableKind.FORM
         End Get
      End Property

#End Region

#Region "ModelRow Class"

      ''' <summary>
      ''' Typed row whose properties each cast the owning container to HOCDGR4BERTable and read or
      ''' write the matching column. If the row sits in any other container, the cast throws
      ''' InvalidCastException.
      ''' </summary>
      Public Class HOCDGR4BERRow
         Inherits ObroFen.Data.ModelRow

         Public Sub New(table As HOCDGR4BERView.HOCDGR4BERTable)
            MyBase.New(table)
         End Sub

#Region "   Columns definition "

   Public Property PKEY As String
      Get
         Return [Get](Of String)(DirectCast(_container, HOCDGR4BERTable).PKEYColumn)
      End Get
      Set(Value As String)
         [Set](Of String)(DirectCast(_container, HOCDGR4BERTable).PKEYColumn, Value)
      End Set
   End Property

   Public Property REFPKEY As String
      Get
         Return [Get](Of String)(DirectCast(_container, HOCDGR4BERTable).REFPKEYColumn)
      End Get
      Set(Value As String)
         [Set](Of String)(DirectCast(_container, HOCDGR4BERTable).REFPKEYColumn, Value)
      End Set
   End Property

   ''' <summary>
   ''' IDX is the one integer field; the other seven properties are strings.
   ''' </summary>
   Public Property IDX As Integer
      Get
         Return [Get](Of Int32)(DirectCast(_container, HOCDGR4BERTable).IDXColumn)
      End Get
      Set(Value As Integer)
         [Set](Of Int32)(DirectCast(_container, HOCDGR4BERTable).IDXColumn, Value)
      End Set
   End Property

   Public Property VALUE As String
      Get
         Return [Get](Of String)(DirectCast(_container, HOCDGR4BERTable).VALUEColumn)
      End Get
      Set(Value As String)
         [Set](Of String)(DirectCast(_container, HOCDGR4BERTable).VALUEColumn, Value)
      End Set
   End Property

   Public Property VALUEFIC As String
      Get
         Return [Get](Of String)(DirectCast(_container, HOCDGR4BERTable).VALUEFICColumn)
      End Get
      Set(Value As String)
         [Set](Of String)(DirectCast(_container, HOCDGR4BERTable).VALUEFICColumn, Value)
      End Set
   End Property

   Public Property VALUEQMODE As String
      Get
         Return [Get](Of String)(DirectCast(_container, HOCDGR4BERTable).VALUEQMODEColumn)
      End Get
      Set(Value As String)
         [Set](Of String)(DirectCast(_container, HOCDGR4BERTable).VALUEQMODEColumn, Value)
      End Set
   End Property

   Public Property VALUEINFOCONDPARAM As String
      Get
         Return [Get](Of String)(DirectCast(_container, HOCDGR4BERTable).VALUEINFOCONDPARAMColumn)
      End Get
      Set(Value As String)
         [Set](Of String)(DirectCast(_container, HOCDGR4BERTable).VALUEINFOCONDPARAMColumn, Value)
      End Set
   End Property

   Public Property VALUEDB As String
      Get
         Return [Get](Of String)(DirectCast(_container, HOCDGR4BERTable).VALUEDBColumn)
      End Get
      Set(Value As String)
         [Set](Of String)(DirectCast(_container, HOCDGR4BERTable).VALUEDBColumn, Value)
      End Set
   End Property

#End Region

      End Class
#End Region

   End Class

#End Region

#Region "   HOCDGR4BERRowView "

   Partial Public Class HOCDGR4BERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' Display names do not always follow property names: VALUE is shown as HOCDGR4BER_DESC and
      ''' VALUEDB as HOCDGR4BER, while the other three keep their field names. Each property reads
      ''' and writes through the view's column, which wraps the table column of the same field.
      ''' </summary>
      <DisplayName("HOCDGR4BER_DESC")>
      Public Property HOCDGR4BER_VALUE As String
         Get
            Return [Get](Of String)(DirectCast(_container, HOCDGR4BERView).HOCDGR4BER_VALUEColumn)
         End Get
         Set(Value As String)
            [Set](Of String)(DirectCast(_container, HOCDGR4BERView).HOCDGR4BER_VALUEColumn, Value)
         End Set
      End Property

      <DisplayName("VALUEFIC")>
      Public Property HOCDGR4BER_VALUEFIC As String
         Get
            Return [Get](Of String)(DirectCast(_container, HOCDGR4BERView).HOCDGR4BER_VALUEFICColumn)
         End Get
         Set(Value As String)
            [Set](Of String)(DirectCast(_container, HOCDGR4BERView).HOCDGR4BER_VALUEFICColumn, Value)
         End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property HOCDGR4BER_VALUEQMODE As String
         Get
            Return [Get](Of String)(DirectCast(_container, HOCDGR4BERView).HOCDGR4BER_VALUEQMODEColumn)
         End Get
         Set(Value As String)
            [Set](Of String)(DirectCast(_container, HOCDGR4BERView).HOCDGR4BER_VALUEQMODEColumn, Value)
         End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property HOCDGR4BER_VALUEINFOCONDPARAM As String
         Get
            Return [Get](Of String)(DirectCast(_container, HOCDGR4BERView).HOCDGR4BER_VALUEINFOCONDPARAMColumn)
         End Get
         Set(Value As String)
            [Set](Of String)(DirectCast(_container, HOCDGR4BERView).HOCDGR4BER_VALUEINFOCONDPARAMColumn, Value)
         End Set
      End Property

      <DisplayName("HOCDGR4BER")>
      Public Property HOCDGR4BER_VALUEDB As String
         Get
            Return [Get](Of String)(DirectCast(_container, HOCDGR4BERView).HOCDGR4BER_VALUEDBColumn)
         End Get
         Set(Value As String)
            [Set](Of String)(DirectCast(_container, HOCDGR4BERView).HOCDGR4BER_VALUEDBColumn, Value)
         End Set
      End Property

   End Class
#End Region

End Class

End Namespace
