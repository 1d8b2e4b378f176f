' Defines the KLASSPTBER storage table with eight typed columns, plus a view that shows five of
' them under KLASSPTBER_-prefixed names with display-name attributes. The table sets each new
' row's primary-key cell from the row identifier. Its CreateView picks a view constructor by the
' runtime type of the parent row and otherwise falls back to the base implementation. During
' CreateColumns, the view looks up its table under the key "KLASSPTBER" in the shared table
' dictionary and builds each view column from the matching table column. PKEY, REFPKEY and IDX
' stay in the table only and get no view column.
Imports System.ComponentModel
Imports PO7DataClassLibrary.PatData
Imports PO7DataClassLibrary.BaseTypes.PW.AKTE
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen
Imports ObroFen.Data.Generic
Imports ObroFen.Hlp

Namespace BaseTypes.PW.AKTEFHG
' ReSharper disable once InconsistentNaming
Partial Public Class KLASSPTBERView
  Inherits ObroFen.Data.Specialized.ModelView

#Region "|| types ||"

#Region "table"
  ''' <summary>
  ''' Storage table named KLASSPTBER, reported as a value table. The public constructor hands a
  ''' P5AKTE table to the base as its parent, and the protected one passes none.
  ''' </summary>
  Public Class KLASSPTBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Parameterless form used by Clone, so a clone is built without the parent table that the
    ''' public constructor supplies.
    ''' </summary>
    Protected Sub New()
      MyBase.New("KLASSPTBER")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(parentTable As P5AKTEView.P5AKTETable)
      MyBase.New("KLASSPTBER", parentTable)
      AddColumns()
      InitClass()
    End Sub

#Region "|| base method overrides ||"

    ''' <summary>
    ''' Builds a fresh table through the parameterless constructor, which already has all eight
    ''' columns. It then copies only expressions and extended properties, so no rows and no parent
    ''' table are carried over by this method.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim tab As ObroFen.Data.ModelTable = New KLASSPTBERTable

      Expressions.CopyTo(tab.Expressions)
      ExtendedProperties.CopyTo(DirectCast(tab, ModelRowContainer).ExtendedProperties)

      Return tab
    End Function

    ''' <summary>
    ''' VB runs the column field initializers before the constructor body, so none of these fields
    ''' is Nothing when the constructors call this. The order of the calls here sets the order of
    ''' the columns in Columns.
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
    ''' Dispatches on the runtime parent type. Nothing gives an unparented view over this table, and
    ''' the relation is ignored in that case. A P5AKTE row or row view, or a KLASSPTBER row or row
    ''' view, gets the matching view constructor together with the relation. For example, a
    ''' P5AKTERow parent reaches the third check and yields a view that takes that row and the
    ''' relation. Any other type goes to the base.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      If parentRow Is Nothing Then
        Return New KLASSPTBERView(Me)
      End If

      If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
        Return New KLASSPTBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
      End If

      If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
        Return New KLASSPTBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
      End If

      If TypeOf parentRow Is KLASSPTBERView.KLASSPTBERRowView Then
        Return New KLASSPTBERView(DirectCast(parentRow, KLASSPTBERView.KLASSPTBERRowView), parentRelation)
      End If

      If TypeOf parentRow Is KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow Then
        Return New KLASSPTBERView(DirectCast(parentRow, KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow), parentRelation)
      End If

      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    ''' <summary>
    ''' Copies the row's RowIdentifier into the table's primary-key column, so every row produced by
    ''' NewRow starts with its key equal to its identifier.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New KLASSPTBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(KLASSPTBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Classifies this table as a value table rather than a record table for code that switches on
    ''' enumTableKind.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.ValueTable
      End Get
    End Property

#End Region

#Region "|| Columns ||"
    ''' <summary>
    ''' Only PKEY is flagged as primary key. REFPKEY and IDX are ordinary columns, and IDX is the
    ''' only Int32 column.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
    Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
#End Region

#Region "row"
    ''' <summary>
    ''' Each property reads and writes through the column fields of its owning table by casting
    ''' _container to KLASSPTBERTable. A row held by another table type fails with an
    ''' InvalidCastException on first access.
    ''' </summary>
    Public Class KLASSPTBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As KLASSPTBERTable)
        MyBase.New(table)
      End Sub

#Region "|| Properties ||"
      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, KLASSPTBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, KLASSPTBERTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, KLASSPTBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, KLASSPTBERTable).REFPKEYColumn, value)
        End Set
      End Property
      Public Property IDX() As Int32
        Get
          Return Me.Get(Of Int32)(DirectCast(_container, KLASSPTBERTable).IDXColumn)
        End Get
        Set(value As Int32)
          Me.Set(Of Int32)(DirectCast(_container, KLASSPTBERTable).IDXColumn, value)
        End Set
      End Property
      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, KLASSPTBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, KLASSPTBERTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, KLASSPTBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, KLASSPTBERTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, KLASSPTBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, KLASSPTBERTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, KLASSPTBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, KLASSPTBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, KLASSPTBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, KLASSPTBERTable).VALUEDBColumn, value)
        End Set
      End Property
#End Region

    End Class
#End Region

  End Class
#End Region

#Region "view"

  Partial Public Class KLASSPTBERRowView
    Inherits ModelRowView

#Region "|| Properties ||"
    ''' <summary>
    ''' The view names carry the KLASSPTBER_ prefix, but the display names differ. The VALUE column
    ''' is shown as KLASSPTBER_DESC and the VALUEDB column as KLASSPTBER, while the other three show
    ''' their table column names.
    ''' </summary>
    <DisplayName("KLASSPTBER_DESC")>
    Public Property KLASSPTBER_VALUE() As String
      Get
        ' Goes through the view's column property, so it needs CreateColumns to have run first;
        ' before that the column passed here is Nothing.
        Return Me.Get(Of String)(DirectCast(_container, KLASSPTBERView).KLASSPTBER_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, KLASSPTBERView).KLASSPTBER_VALUEColumn, value)
      End Set
    End Property
    <DisplayName("VALUEFIC")>
    Public Property KLASSPTBER_VALUEFIC() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, KLASSPTBERView).KLASSPTBER_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, KLASSPTBERView).KLASSPTBER_VALUEFICColumn, value)
      End Set
    End Property
    <DisplayName("VALUEQMODE")>
    Public Property KLASSPTBER_VALUEQMODE() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, KLASSPTBERView).KLASSPTBER_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, KLASSPTBERView).KLASSPTBER_VALUEQMODEColumn, value)
      End Set
    End Property
    <DisplayName("VALUEINFOCONDPARAM")>
    Public Property KLASSPTBER_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, KLASSPTBERView).KLASSPTBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, KLASSPTBERView).KLASSPTBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property
    <DisplayName("KLASSPTBER")>
    Public Property KLASSPTBER_VALUEDB() As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, KLASSPTBERView).KLASSPTBER_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, KLASSPTBERView).KLASSPTBER_VALUEDBColumn, value)
      End Set
    End Property
#End Region

  End Class
#End Region

#End Region

#Region "|| data ||"
  ''' <summary>
  ''' Set only in CreateColumns and exposed through read-only properties, so they stay Nothing until
  ''' the base has called CreateColumns.
  ''' </summary>
  Protected _KLASSPTBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _KLASSPTBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _KLASSPTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _KLASSPTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _KLASSPTBER_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

#Region "|| constructors ||"
  ''' <summary>
  ''' Every constructor passes the same view name, P5AKTE_KLASSPTBER. They differ only in the
  ''' source: the table itself, or a parent row together with its relation.
  ''' </summary>
  Public Sub New(mt As KLASSPTBERTable)
    MyBase.New("P5AKTE_KLASSPTBER", mt)
  End Sub
  Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
    MyBase.New("P5AKTE_KLASSPTBER", parentRow, relation)
  End Sub
  Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
    MyBase.New("P5AKTE_KLASSPTBER", parentRow, relation)
  End Sub
  ''' <summary>
  ''' A KLASSPTBER row or row view can itself be the parent; this matches the last two type checks
  ''' in the table's CreateView.
  ''' </summary>
  Public Sub New(parentRow As KLASSPTBERRowView, relation As ModelRelation)
    MyBase.New("P5AKTE_KLASSPTBER", parentRow, relation)
  End Sub
  Public Sub New(parentRow As KLASSPTBERTable.KLASSPTBERRow, relation As ModelRelation)
    MyBase.New("P5AKTE_KLASSPTBER", parentRow, relation)
  End Sub
#End Region

#Region "|| overrides ||"

  Protected Overrides Sub CreateColumns()
    ' Finds the table under the key KLASSPTBER. A cast here throws if _tables is not a
    ' PeerToPeerDictionary or if the entry under that key is not a KLASSPTBERTable.
    Dim tab As KLASSPTBERTable = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("KLASSPTBER"), KLASSPTBERTable)

    ' Each view column is created from a view-side name and the corresponding table column. Adding
    ' each one right after it is built keeps Columns in the same order as the fields.
    _KLASSPTBER_VALUEColumn = New ModelColumn(Of String, String)("KLASSPTBER_VALUE", tab.VALUEColumn)
    Columns.Add(_KLASSPTBER_VALUEColumn)
    _KLASSPTBER_VALUEFICColumn = New ModelColumn(Of String, String)("KLASSPTBER_VALUEFIC", tab.VALUEFICColumn)
    Columns.Add(_KLASSPTBER_VALUEFICColumn)
    _KLASSPTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KLASSPTBER_VALUEQMODE", tab.VALUEQMODEColumn)
    Columns.Add(_KLASSPTBER_VALUEQMODEColumn)
    _KLASSPTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KLASSPTBER_VALUEINFOCONDPARAM", tab.VALUEINFOCONDPARAMColumn)
    Columns.Add(_KLASSPTBER_VALUEINFOCONDPARAMColumn)
    ' VALUEDB is the last column added, and the row view exposes it with the display name
    ' KLASSPTBER.
    _KLASSPTBER_VALUEDBColumn = New ModelColumn(Of String, String)("KLASSPTBER_VALUEDB", tab.VALUEDBColumn)
    Columns.Add(_KLASSPTBER_VALUEDBColumn)
  End Sub
#End Region

#Region "|| Properties ||"

  ''' <summary>
  ''' The row view properties read and write through these accessors, so the accessors return
  ''' Nothing until CreateColumns has filled the fields.
  ''' </summary>
  Public ReadOnly Property KLASSPTBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _KLASSPTBER_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property KLASSPTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _KLASSPTBER_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property KLASSPTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _KLASSPTBER_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property KLASSPTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _KLASSPTBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property KLASSPTBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _KLASSPTBER_VALUEDBColumn
    End Get
  End Property
#End Region

#Region "|| insert/create row view ||"
  ''' <summary>
  ''' Wraps the given inner row in a row view owned by this view. Any row type other than
  ''' KLASSPTBERRow makes DirectCast throw, while Nothing passes the cast unchanged.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New KLASSPTBERRowView(Me, DirectCast(innerRow, KLASSPTBERTable.KLASSPTBERRow))
  End Function

  ''' <summary>
  ''' Reports the row view type, while the table's RowType reports the plain KLASSPTBERRow it
  ''' stores.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(KLASSPTBERRowView)
    End Get
  End Property
#End Region

End Class

' ReSharper restore InconsistentNaming
End Namespace
