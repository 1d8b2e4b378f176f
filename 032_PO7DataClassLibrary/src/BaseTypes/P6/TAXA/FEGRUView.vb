' Models a child table named FEGRU under a TAXA parent, and a view that exposes part of it.
' FEGRUTable holds the stored columns: PKEY, REFPKEY, IDX and five string value columns. It
' creates FEGRURow instances and gives each new row a key through InitRow. FEGRUView republishes
' the five value columns under FEGRU_-prefixed names, and FEGRURowView reads and writes them.
' CreateView on the table chooses a FEGRUView constructor from the runtime type of the parent row.
' CreateColumns finds the table under the key "FEGRU" in _tables, so the view depends on that
' registration.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel

Imports ObroFen.Attributes
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.TAXA

  Public Class FEGRUView : Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These view columns stay Nothing until CreateColumns assigns them, and the matching
    ''' properties below return Nothing until then.
    ''' </summary>
    Protected _FEGRU_VALUEColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view named TAXA_FEGRU straight over the table, with no parent row; CreateView takes
    ''' this path when parentRow is Nothing.
    ''' </summary>
    Public Sub New(mt As FEGRUTable)
      MyBase.New("TAXA_FEGRU", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads pass the same view name and differ only in the parent's static
    ''' type, which lets CreateView call the right one after a TypeOf check.
    ''' </summary>
    Public Sub New(parentRow As TAXAView.TAXARowView, relation As ModelRelation)
      MyBase.New("TAXA_FEGRU", parentRow, relation)
    End Sub

    Public Sub New(parentRow As TAXAView.TAXATable.TAXARow, relation As ModelRelation)
      MyBase.New("TAXA_FEGRU", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A FEGRU row view, or a FEGRU row below, can also act as the parent, so FEGRU views can sit
    ''' beneath FEGRU rows as well as TAXA rows.
    ''' </summary>
    Public Sub New(parentRow As FEGRURowView, relation As ModelRelation)
      MyBase.New("TAXA_FEGRU", parentRow, relation)
    End Sub

    Public Sub New(parentRow As FEGRUTable.FEGRURow, relation As ModelRelation)
      MyBase.New("TAXA_FEGRU", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches the owning table and pairs each view column with one table column; the CType fails
    ''' with InvalidCastException if the "FEGRU" entry is not a FEGRUTable.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mt As FEGRUTable = CType(_tables.Value("FEGRU"), FEGRUTable)
      ' For example, the view name FEGRU_VALUE is given the table's VALUE column; the two Nothing
      ' arguments are passed the same way for all five columns.
      _FEGRU_VALUEColumn = New ModelColumn(Of String, String)("FEGRU_VALUE", mt.VALUEColumn, Nothing, Nothing)
      ' The order of the Columns.Add calls sets the view's column order: VALUE, VALUEFIC,
      ' VALUEQMODE, VALUEINFOCONDPARAM, then VALUEDB.
      Columns.Add(_FEGRU_VALUEColumn)
      _FEGRU_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRU_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_FEGRU_VALUEFICColumn)
      _FEGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRU_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_FEGRU_VALUEQMODEColumn)
      _FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
      _FEGRU_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRU_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_FEGRU_VALUEDBColumn)
    End Sub

    Public ReadOnly Property FEGRU_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a FEGRURowView bound to this view; an inner row from any other table
    ''' type makes the CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
    End Function

    ''' <summary>
    ''' Reports FEGRURowView, the same type that NewRow produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(FEGRURowView)
      End Get
    End Property

    ''' <summary>
    ''' Holds the stored data for FEGRU rows; each row has a key, a reference key, an integer index
    ''' and five optional strings.
    ''' </summary>
    Public Class FEGRUTable : Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is flagged as the primary key and defaults to Nothing, but InitRow fills it for each
      ''' row made by NewRow; IDX defaults to 0 and the other columns default to Nothing.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Used by Clone to build a table with no parent; both constructors add the columns before
      ''' calling InitClass, so the two paths give the same layout.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FEGRU")

        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As TAXAView.TAXATable)
        MyBase.New("FEGRU", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Makes a new empty table through the protected constructor and passes it to InitClone,
      ''' which fills in whatever the base copies.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FEGRUTable)
      End Function

      ''' <summary>
      ''' The call order fixes the column positions, with PKEY first and VALUEDB last; the
      ''' properties and view columns refer to the column objects rather than positions.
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
      ''' Checks run in this order: no parent gives a root view; a TAXA row view, TAXA row, FEGRU
      ''' row view or FEGRU row gives a view under that parent with the given relation; any other
      ''' type falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New FEGRUView(Me)
        End If
        If TypeOf parentRow Is TAXAView.TAXARowView Then
          Return New FEGRUView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
        End If
        If TypeOf parentRow Is TAXAView.TAXATable.TAXARow Then
          Return New FEGRUView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
        End If
        If TypeOf parentRow Is FEGRURowView Then
          Return New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
        End If
        If TypeOf parentRow Is FEGRUTable.FEGRURow Then
          Return New FEGRUView(CType(parentRow, FEGRUTable.FEGRURow), parentRelation)
        End If

        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the base's primary key column, so each new row has a
      ''' key before the caller sets anything.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every row created through the table goes through InitRow, so the key assignment cannot be
      ''' skipped on this path.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FEGRURow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FEGRURow)
        End Get
      End Property

      ''' <summary>
      ''' Marks the table as a child table, matching the constructor that takes a TAXA parent table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Child
        End Get
      End Property

      ''' <summary>
      ''' Each property casts _container to FEGRUTable on every access, so a row must belong to a
      ''' FEGRUTable or the cast throws.
      ''' </summary>
      Public Class FEGRURow : Inherits ObroFen.Data.ModelRow

        Public Sub New(table As FEGRUTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is the only non-string value; a row whose IDX was never set reads back the column
        ''' default of 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, FEGRUTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(CType(_container, FEGRUTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, FEGRUTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, FEGRUTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    Partial Public Class FEGRURowView : Inherits ModelRowView

      ''' <summary>
      ''' The DisplayName labels do not always match the property names: FEGRU_VALUE is labelled
      ''' "FEGRU_DESC" and FEGRU_VALUEDB is labelled "FEGRU", and anything that reads DisplayName
      ''' shows those labels.
      ''' </summary>
      <DisplayName("FEGRU_DESC")>
      Public Property FEGRU_VALUE As String
        Get
          ' Reads through the view column, which was paired in CreateColumns with the table's
          ' VALUE column; _container must be a FEGRUView for the cast to succeed.
          Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEFIC")>
      Public Property FEGRU_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property FEGRU_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property FEGRU_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The label "FEGRU" is on the VALUEDB-backed property, not on FEGRU_VALUE.
      ''' </summary>
      <DisplayName("FEGRU")>
      Public Property FEGRU_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
        End Set
      End Property

    End Class
  End Class
End Namespace
