' Defines a typed table of string values, with PKEY, REFPKEY and IDX columns, and a view that
' exposes five of its value columns under VGENUSBER_-prefixed names. VGENUSBERTable owns the raw
' columns and creates VGENUSBERRow objects whose primary key is seeded from the row identifier.
' Its CreateView builds a VGENUSBERView either with no parent or under a parent row of one of four
' types. The view's CreateColumns wraps each value column in a two-type ModelColumn, and NewRow
' wraps each inner table row in a VGENUSBERRowView whose properties read and write through those
' wrappers. Every view carries the name VGAR_VGENUSBER, whatever its parent.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.VGAR
Partial Public Class VGENUSBERView
  Inherits ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' These wrapper fields stay Nothing until CreateColumns assigns them, so the matching public
  ''' properties and every VGENUSBERRowView accessor depend on that method having run first.
  ''' </summary>
  Protected _VGENUSBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _VGENUSBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _VGENUSBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _VGENUSBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _VGENUSBER_VALUEDBColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' Builds a view over the whole table with no parent row; CreateView uses this when it is given
  ''' no parent.
  ''' </summary>
  Public Sub New(ByVal mt As VGENUSBERTable)
    MyBase.New("VGAR_VGENUSBER", mt)
  End Sub

  ''' <summary>
  ''' Konstruktor für VGENUSBERView, erzeugt OneToMany Relation
  ''' </summary>
  ''' <param name="parentRow">Referenz auf Parent(VGAR)</param>
  ''' <param name="relation">Name der Relation</param>
  Public Sub New(ByVal parentRow As VGARView.VGARRowView, ByVal relation As ModelRelation)
    ' The parent-row constructors differ only in the static type of the parent and pass the row
    ' and relation straight to the base, under the same view name as the unparented one.
    MyBase.New("VGAR_VGENUSBER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As VGARView.VGARTable.VGARRow, ByVal relation As ModelRelation)
    MyBase.New("VGAR_VGENUSBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' A VGENUSBER row, as a row view or as a raw table row, can itself be the parent, so a view of
  ''' this type can be nested under a row of the same type through the given relation.
  ''' </summary>
  Public Sub New(ByVal parentRow As VGENUSBERView.VGENUSBERRowView, ByVal relation As ModelRelation)
    MyBase.New("VGAR_VGENUSBER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As VGENUSBERView.VGENUSBERTable.VGENUSBERRow, ByVal relation As ModelRelation)
    MyBase.New("VGAR_VGENUSBER", parentRow, relation)
  End Sub


  Protected Overrides Sub CreateColumns()
    ' The table registered under "VGENUSBER" must be a VGENUSBERTable, or DirectCast throws
    ' InvalidCastException before any column is created.
    Dim r As VGENUSBERTable = DirectCast(_tables.Value("VGENUSBER"), VGENUSBERTable)

    ' Each wrapper is named with the VGENUSBER_ prefix and bound to the table column of the same
    ' suffix; PKEY, REFPKEY and IDX get no wrapper, so view rows cannot reach them.
    _VGENUSBER_VALUEColumn = New ModelColumn(Of String, String)("VGENUSBER_VALUE", r.VALUEColumn)
    Columns.Add(_VGENUSBER_VALUEColumn)
    _VGENUSBER_VALUEFICColumn = New ModelColumn(Of String, String)("VGENUSBER_VALUEFIC", r.VALUEFICColumn)
    Columns.Add(_VGENUSBER_VALUEFICColumn)
    _VGENUSBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VGENUSBER_VALUEQMODE", r.VALUEQMODEColumn)
    Columns.Add(_VGENUSBER_VALUEQMODEColumn)
    _VGENUSBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VGENUSBER_VALUEINFOCONDPARAM", r.VALUEINFOCONDPARAMColumn)
    Columns.Add(_VGENUSBER_VALUEINFOCONDPARAMColumn)
    _VGENUSBER_VALUEDBColumn = New ModelColumn(Of String, String)("VGENUSBER_VALUEDB", r.VALUEDBColumn)
    Columns.Add(_VGENUSBER_VALUEDBColumn)
  End Sub

#Region "Public ModelColumn Properties"
  ''' <summary>
  ''' Returns the wrapper set by CreateColumns; all five properties in this region follow the same
  ''' pattern and return Nothing if read before then.
  ''' </summary>
  Public ReadOnly Property VGENUSBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _VGENUSBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property VGENUSBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _VGENUSBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property VGENUSBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _VGENUSBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property VGENUSBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _VGENUSBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property VGENUSBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _VGENUSBER_VALUEDBColumn
    End Get
  End Property

#End Region

  ''' <summary>
  ''' Every inner row handed to the view is wrapped in a VGENUSBERRowView; a row of any other class
  ''' makes DirectCast throw.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New VGENUSBERRowView(Me, DirectCast(innerRow, VGENUSBERTable.VGENUSBERRow))
  End Function

  ''' <summary>
  ''' Reports the row-view class rather than the table's row class, which is what NewRow above
  ''' produces.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(VGENUSBERRowView)
    End Get
  End Property

  Public Class VGENUSBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

    ''' <summary>
    ''' VB runs these field initializers after MyBase.New and before the rest of the constructor
    ''' body, so AddColumns always finds the column objects created; each table instance gets its
    ''' own set.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
    Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

#End Region

    ''' <summary>
    ''' Creates a table without a parent table; Clone relies on it to get an empty instance to copy
    ''' into.
    ''' </summary>
    Protected Sub New()
      MyBase.New("VGENUSBER")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(ByVal parentTable As VGARView.VGARTable)
      MyBase.New("VGENUSBER", parentTable)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' The new table is built with the parameterless constructor, so it has its columns but no
    ''' parent table; InitClone then fills it from this table.
    ''' </summary>
    Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New VGENUSBERTable())
    End Function

    ''' <summary>
    ''' The order of these calls fixes the column order in Columns; both constructors call this once
    ''' before InitClass.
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
    ''' A missing parent yields an unparented view over this table; otherwise the first type test
    ''' that matches picks the constructor, and the relation is passed on unchanged.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
      If parentRow Is Nothing Then
        Return New VGENUSBERView(Me)
      End If

      If TypeOf (parentRow) Is VGARView.VGARRowView Then
        Return New VGENUSBERView(DirectCast(parentRow, VGARView.VGARRowView), parentRelation)
      ElseIf TypeOf (parentRow) Is VGARView.VGARTable.VGARRow Then
        Return New VGENUSBERView(DirectCast(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
      ElseIf TypeOf (parentRow) Is VGENUSBERView.VGENUSBERRowView Then
        Return New VGENUSBERView(DirectCast(parentRow, VGENUSBERView.VGENUSBERRowView), parentRelation)
      ElseIf TypeOf (parentRow) Is VGENUSBERView.VGENUSBERTable.VGENUSBERRow Then
        Return New VGENUSBERView(DirectCast(parentRow, VGENUSBERView.VGENUSBERTable.VGENUSBERRow), parentRelation)
      End If

      ' Any parent row of a type not listed above is left to the base class.
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    ''' <summary>
    ''' Seeds the primary key with the row identifier, so a row from NewRow has a key before any
    ''' caller sets PKEY.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' New rows always go through InitRow, so they arrive with their primary key already filled.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New VGENUSBERRow(Me))
    End Function


    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(VGENUSBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Reports this table as a Base kind in every case.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.Base
      End Get
    End Property

    ''' <summary>
    ''' Typed row whose properties read and write the owning table's column objects by casting
    ''' _container to VGENUSBERTable on each access.
    ''' </summary>
    Public Class VGENUSBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As VGENUSBERTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Getting or setting PKEY goes through the same column that InitRow fills from the row
      ''' identifier.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, VGENUSBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, VGENUSBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, VGENUSBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, VGENUSBERTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' IDX is the only non-string column; its value goes through the Integer-typed column.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, VGENUSBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, VGENUSBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, VGENUSBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, VGENUSBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, VGENUSBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, VGENUSBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, VGENUSBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, VGENUSBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, VGENUSBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, VGENUSBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, VGENUSBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, VGENUSBERTable).VALUEDBColumn, value)
        End Set
      End Property


    End Class
  End Class


  Partial Public Class VGENUSBERRowView
    Inherits ModelRowView

    ''' <summary>
    ''' The display label comes from the attribute, not the property name, and for this property the
    ''' two differ.
    ''' </summary>
    <System.ComponentModel.DisplayName("VGENUSBER_DESC")>
    Public Property VGENUSBER_VALUE As String
      Get
        ' Here _container is the owning VGENUSBERView, so every access uses that view's wrapper
        ' columns and needs CreateColumns to have run.
        Return Me.Get(DirectCast(_container, VGENUSBERView).VGENUSBER_VALUEColumn)
      End Get
      Set(value As String)
        Me.[Set](DirectCast(_container, VGENUSBERView).VGENUSBER_VALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEFIC")>
    Public Property VGENUSBER_VALUEFIC As String
      Get
        Return Me.Get(DirectCast(_container, VGENUSBERView).VGENUSBER_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.[Set](DirectCast(_container, VGENUSBERView).VGENUSBER_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEQMODE")>
    Public Property VGENUSBER_VALUEQMODE As String
      Get
        Return Me.Get(DirectCast(_container, VGENUSBERView).VGENUSBER_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.[Set](DirectCast(_container, VGENUSBERView).VGENUSBER_VALUEQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
    Public Property VGENUSBER_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(DirectCast(_container, VGENUSBERView).VGENUSBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.[Set](DirectCast(_container, VGENUSBERView).VGENUSBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' This property is labelled "VGENUSBER" while its own name ends in VALUEDB, so the label does
    ''' not follow the column suffix.
    ''' </summary>
    <System.ComponentModel.DisplayName("VGENUSBER")>
    Public Property VGENUSBER_VALUEDB As String
      Get
        ' Reads through the wrapper that CreateColumns bound to the table's VALUEDB column; the
        ' setter writes through the same wrapper.
        Return Me.Get(DirectCast(_container, VGENUSBERView).VGENUSBER_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.[Set](DirectCast(_container, VGENUSBERView).VGENUSBER_VALUEDBColumn, value)
      End Set
    End Property

  End Class

End Class
End Namespace
