' Exposes the KRESEKTIONBER link table in two layers: KRESEKTIONBERTable holds eight raw columns
' and builds KRESEKTIONBERRow objects, and KRESEKTIONBERView wraps five of those columns under
' KRESEKTIONBER_-prefixed names for its row views. A view is built either over the whole table or
' below a parent row through a relation. The table's CreateView chooses the matching view
' constructor from the runtime type of the parent row. The view's column properties return Nothing
' until CreateColumns has run, and the typed properties of KRESEKTIONBERRowView read and write
' through those view columns.
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.ADRS
   Partial Public Class KRESEKTIONBERView
      Inherits ObroFen.Data.Specialized.ModelView

      ''' <summary>
      ''' Assigned only in CreateColumns, so each stays Nothing until that override has run; the
      ''' public read-only properties below just hand these back.
      ''' </summary>
      Protected _KRESEKTIONBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _KRESEKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _KRESEKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _KRESEKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _KRESEKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)

      ''' <summary>
      ''' Whole-table view: the table is upcast to ModelTable so the base constructor taking a table
      ''' is chosen. The view name "ADRS_KRESEKTIONBER" is shared by every constructor here.
      ''' </summary>
      Public Sub New(mt As KRESEKTIONBERTable)

         MyBase.New("ADRS_KRESEKTIONBER", CType(mt, ObroFen.Data.Specialized.ModelTable))

      End Sub

      ''' <summary>
      ''' The four parent-row constructors differ only in the parent's static type, which lets
      ''' CreateView pass each cast parent straight through; all forward the same name, parent and
      ''' relation to the base.
      ''' </summary>
      Public Sub New(parentRow As ADRSRowView, relation As ModelRelation)

         MyBase.New("ADRS_KRESEKTIONBER", parentRow, relation)

      End Sub

      Public Sub New(parentRow As ADRSTable.ADRSRow, relation As ModelRelation)

         MyBase.New("ADRS_KRESEKTIONBER", parentRow, relation)

      End Sub

      Public Sub New(parentRow As KRESEKTIONBERRowView, relation As ModelRelation)

         MyBase.New("ADRS_KRESEKTIONBER", parentRow, relation)

      End Sub

      Public Sub New(parentRow As KRESEKTIONBERTable.KRESEKTIONBERRow, relation As ModelRelation)

         MyBase.New("ADRS_KRESEKTIONBER", parentRow, relation)

      End Sub

      Protected Overrides Sub CreateColumns()

         ' The key "KRESEKTIONBER" matches the name the table constructors give MyBase.New. If the
         ' entry is not a KRESEKTIONBERTable, CType throws InvalidCastException here before any
         ' column is built.
         Dim t As KRESEKTIONBERTable = CType(_tables.Value("KRESEKTIONBER"), KRESEKTIONBERTable)

         ' Each view column pairs a prefixed name with its source table column, e.g.
         ' "KRESEKTIONBER_VALUE" over VALUEColumn. PKEY, REFPKEY and IDX are never wrapped, so
         ' view rows have no properties for them.
         _KRESEKTIONBER_VALUEColumn = New ModelColumn(Of String, String)("KRESEKTIONBER_VALUE", t.VALUEColumn)
         Columns.Add(_KRESEKTIONBER_VALUEColumn)

         _KRESEKTIONBER_VALUEFICColumn = New ModelColumn(Of String, String)("KRESEKTIONBER_VALUEFIC", t.VALUEFICColumn)
         Columns.Add(_KRESEKTIONBER_VALUEFICColumn)

         _KRESEKTIONBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KRESEKTIONBER_VALUEQMODE", t.VALUEQMODEColumn)
         Columns.Add(_KRESEKTIONBER_VALUEQMODEColumn)

         _KRESEKTIONBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KRESEKTIONBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
         Columns.Add(_KRESEKTIONBER_VALUEINFOCONDPARAMColumn)

         _KRESEKTIONBER_VALUEDBColumn = New ModelColumn(Of String, String)("KRESEKTIONBER_VALUEDB", t.VALUEDBColumn)
         Columns.Add(_KRESEKTIONBER_VALUEDBColumn)

      End Sub

      Public ReadOnly Property KRESEKTIONBER_VALUEColumn As ModelColumn(Of String, String)
         Get
            Return _KRESEKTIONBER_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property KRESEKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
         Get
            Return _KRESEKTIONBER_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property KRESEKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _KRESEKTIONBER_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property KRESEKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _KRESEKTIONBER_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property KRESEKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)
         Get
            Return _KRESEKTIONBER_VALUEDBColumn
         End Get
      End Property

      ''' <summary>
      ''' The inner row must be a KRESEKTIONBERRow, otherwise the CType throws; the view itself is
      ''' passed in as the new row view's container.
      ''' </summary>
      Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
         Return New KRESEKTIONBERRowView(Me, CType(innerRow, KRESEKTIONBERTable.KRESEKTIONBERRow))
      End Function

      ''' <summary>
      ''' Names the row class NewRow produces, so the type reported here and the rows actually built
      ''' stay the same.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(KRESEKTIONBERRowView)
         End Get
      End Property

      Partial Public Class KRESEKTIONBERRowView
         Inherits ObroFen.Data.ModelRowView

         ''' <summary>
         ''' The display names do not all follow the property names: VALUE is shown as
         ''' "KRESEKTIONBER_DESC" and VALUEDB as "KRESEKTIONBER", while the other three show the
         ''' bare table column name.
         ''' </summary>
         <System.ComponentModel.DisplayName("KRESEKTIONBER_DESC")>
         Public Property KRESEKTIONBER_VALUE As String
            Get
               ' _container is cast to KRESEKTIONBERView to reach its column, which is then cast
               ' to the single-type ModelColumn(Of String) form that [Get] and [Set] are called
               ' with here. A container of another type makes this throw.
               Return [Get](CType(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
               [Set](CType(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("VALUEFIC")>
         Public Property KRESEKTIONBER_VALUEFIC As String
            Get
               Return [Get](CType(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
               [Set](CType(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("VALUEQMODE")>
         Public Property KRESEKTIONBER_VALUEQMODE As String
            Get
               Return [Get](CType(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
               [Set](CType(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
         Public Property KRESEKTIONBER_VALUEINFOCONDPARAM As String
            Get
               Return [Get](CType(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
               [Set](CType(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("KRESEKTIONBER")>
         Public Property KRESEKTIONBER_VALUEDB As String
            Get
               Return [Get](CType(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
               [Set](CType(CType(_container, KRESEKTIONBERView).KRESEKTIONBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
         End Property

      End Class


      ''' <summary>
      ''' Holds the raw columns, including the key, parent reference and index that the view leaves
      ''' out, and builds the rows and views for them.
      ''' </summary>
      Public Class KRESEKTIONBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' These fields are created when the table is constructed, but they only join the table's
         ''' Columns when AddColumns runs. PKEY is the only column flagged IsPKey.
         ''' </summary>
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
         Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
         Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
         Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
         Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
         Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

         ''' <summary>
         ''' Builds a table with no parent table; Clone uses this constructor because it is the only
         ''' one that takes no arguments.
         ''' </summary>
         Protected Sub New()

            MyBase.New("KRESEKTIONBER")
            ' Columns are registered before InitClass, so InitClass runs with all eight columns
            ' already in the table.
            AddColumns()
            InitClass()

         End Sub

         Public Sub New(parentTable As ADRSTable)

            MyBase.New("KRESEKTIONBER", parentTable)
            AddColumns()
            InitClass()

         End Sub


         ''' <summary>
         ''' A fresh, unparented table is handed to InitClone, so the clone also gets its columns
         ''' through AddColumns.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New KRESEKTIONBERTable())
         End Function

         ''' <summary>
         ''' Adds the columns in a fixed order: key, parent reference, index, then the five value
         ''' columns.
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
         ''' The branches are tested top to bottom and the first match wins. For example, a
         ''' KRESEKTIONBERRow parent skips the Nothing, ADRSRowView, ADRSRow and
         ''' KRESEKTIONBERRowView tests and reaches the constructor taking a KRESEKTIONBERRow.
         ''' </summary>
         Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

            ' With no parent row, a whole-table view is returned and parentRelation is not used.
            If parentRow Is Nothing Then

               Return New KRESEKTIONBERView(Me)

            ElseIf TypeOf parentRow Is ADRSRowView Then

               Return New KRESEKTIONBERView(CType(parentRow, ADRSRowView), parentRelation)

            ElseIf TypeOf parentRow Is ADRSTable.ADRSRow Then

               Return New KRESEKTIONBERView(CType(parentRow, ADRSTable.ADRSRow), parentRelation)

            ElseIf TypeOf parentRow Is KRESEKTIONBERRowView Then

               Return New KRESEKTIONBERView(CType(parentRow, KRESEKTIONBERRowView), parentRelation)

            ElseIf TypeOf parentRow Is KRESEKTIONBERTable.KRESEKTIONBERRow Then

               Return New KRESEKTIONBERView(CType(parentRow, KRESEKTIONBERTable.KRESEKTIONBERRow), parentRelation)

            Else

               ' Any other parent type falls back to the base implementation, so no
               ' KRESEKTIONBERView is built in that case.
               Return MyBase.CreateView(parentRelation, parentRow)

            End If

         End Function

         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            ' Writes the row's RowIdentifier into the table's PrimaryKeyColumn, so every row from
            ' NewRow starts with a key value before the caller fills anything in.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result

         End Function

         Public Overrides Function NewRow() As ModelRowBase
            ' Rows must come from here, not from the KRESEKTIONBERRow constructor alone, or the
            ' key assignment in InitRow is skipped.
            Return InitRow(New KRESEKTIONBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(KRESEKTIONBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
               ' Reports this table as a LinkTable kind.
               Return enumTableKind.LinkTable
            End Get
         End Property

         ''' <summary>
         ''' Each property casts _container to KRESEKTIONBERTable and reads or writes the matching
         ''' column field. A row whose container is not that table throws on access.
         ''' </summary>
         Public Class KRESEKTIONBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As KRESEKTIONBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return [Get](CType(_container, KRESEKTIONBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KRESEKTIONBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return [Get](CType(_container, KRESEKTIONBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KRESEKTIONBERTable).REFPKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' IDX is the only non-string column, so it goes through ModelColumn(Of Integer).
            ''' </summary>
            Public Property IDX As Integer
               Get
                  Return [Get](CType(_container, KRESEKTIONBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  [Set](CType(_container, KRESEKTIONBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return [Get](CType(_container, KRESEKTIONBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KRESEKTIONBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return [Get](CType(_container, KRESEKTIONBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KRESEKTIONBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return [Get](CType(_container, KRESEKTIONBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KRESEKTIONBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return [Get](CType(_container, KRESEKTIONBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KRESEKTIONBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB As String
               Get
                  Return [Get](CType(_container, KRESEKTIONBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  [Set](CType(_container, KRESEKTIONBERTable).VALUEDBColumn, value)
               End Set
            End Property

         End Class

      End Class


   End Class

End Namespace
