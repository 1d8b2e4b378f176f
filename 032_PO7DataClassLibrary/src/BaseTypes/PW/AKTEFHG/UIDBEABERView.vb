' A view over a UIDBEABER table that exposes five of the table's string columns under names
' prefixed "UIDBEABER_", together with the nested table and row types it reads from. The table
' registers eight columns in its constructors, and CreateView picks a view constructor by the
' runtime type of the parent row it is given. The view's CreateColumns then wraps the table's
' value columns, and its rows read and write through those wrappers. Table rows created by NewRow
' get their primary key from InitRow before they are returned.
Imports System.Diagnostics.CodeAnalysis
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.ModelAccess
Imports ObroFen.Data.Specialized
Imports ObroFen.StringConverters

Namespace BaseTypes.PW.AKTEFHG

  Public Class UIDBEABERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each of these fields is Nothing until CreateColumns assigns it, and the matching read-only
    ''' properties below return them as they stand.
    ''' </summary>
    Protected _UIDBEABER_VALUEColumn As ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEQMODEColumn As ModelColumn(Of String, String)

    Protected _UIDBEABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' All five constructors pass the same view name "P5AKTE_UIDBEABER"; they differ only in what
    ''' they are built on, a bare table or a parent row with its relation.
    ''' </summary>
    Public Sub New(ByVal mt As UIDBEABERTable)
      MyBase.New("P5AKTE_UIDBEABER", mt)
    End Sub
    ''' <summary>
    ''' Four overloads take a parent row of different static types, so CreateView can hand over an
    ''' already-cast row without a generic fallback.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_UIDBEABER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_UIDBEABER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As UIDBEABERRowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_UIDBEABER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As UIDBEABERTable.UIDBEABERRow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_UIDBEABER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The table is found under the key "UIDBEABER", the same name the table constructors pass to
    ''' the base; if that entry is not a UIDBEABERTable the DirectCast throws InvalidCastException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim _t As UIDBEABERTable = DirectCast(_tables("UIDBEABER"), UIDBEABERTable)

      ' Each view column pairs a prefixed view name with a table column, for example
      ' "UIDBEABER_VALUE" over the table's "VALUE"; PKEY, REFPKEY and IDX from the table get no
      ' view column here.
      _UIDBEABER_VALUEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUE", _t.VALUEColumn)
      Columns.Add(_UIDBEABER_VALUEColumn)
      _UIDBEABER_VALUEFICColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEFIC", _t.VALUEFICColumn)
      Columns.Add(_UIDBEABER_VALUEFICColumn)
      _UIDBEABER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEQMODE", _t.VALUEQMODEColumn)
      Columns.Add(_UIDBEABER_VALUEQMODEColumn)

      _UIDBEABER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEINFOCONDPARAM", _t.VALUEINFOCONDPARAMColumn)

      Columns.Add(_UIDBEABER_VALUEINFOCONDPARAMColumn)

      _UIDBEABER_VALUEDBColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEDB", _t.VALUEDBColumn)
      Columns.Add(_UIDBEABER_VALUEDBColumn)
    End Sub

    Public ReadOnly Property UIDBEABER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _UIDBEABER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property UIDBEABER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _UIDBEABER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property UIDBEABER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _UIDBEABER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property UIDBEABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _UIDBEABER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property UIDBEABER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _UIDBEABER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' Every inner row handed in must be a UIDBEABERTable.UIDBEABERRow, otherwise the DirectCast
    ''' throws; the wrapper keeps this view as its container so the row view properties can reach
    ''' the columns above.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New UIDBEABERRowView(Me, DirectCast(innerRow, UIDBEABERTable.UIDBEABERRow))
    End Function
    ''' <summary>
    ''' Reports the row view type that NewRow produces, not the table's row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(UIDBEABERRowView)
      End Get
    End Property
    Partial Public Class UIDBEABERTable
      Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' PKEY is the only column flagged IsPKey, so it is the key InitRow fills for new rows.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' IDX is the only non-string column of the table and maps to the Integer property of the
      ''' row.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")

      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")

      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' The parameterless constructor builds the table without a parent table; Clone relies on it.
      ''' </summary>
      Protected Sub New()
        MyBase.New("UIDBEABER")
        ' Columns are registered before InitClass runs, so they are already in Columns when it is
        ' called.
        AddColumns()
        InitClass()

      End Sub
      Public Sub New(parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("UIDBEABER", parentTable)
        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' The clone is a fresh table from the parameterless constructor; the shown steps copy only
      ''' Expressions and ExtendedProperties into it, and the clone gets no parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable

        result = New UIDBEABERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)

        Return result
      End Function
      ''' <summary>
      ''' The order of the Add calls fixes the position of each column in Columns, with the three
      ''' key columns first and the five value columns after them.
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
      ''' With no parent row the view is built on this table alone; otherwise the TypeOf checks run
      ''' in order and the first match picks the constructor, so a parent of any other type falls
      ''' through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim result As ObroFen.Data.ModelView

        If parentRow Is Nothing Then
          result = New UIDBEABERView(Me)
        Else
          If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
            result = New UIDBEABERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
          ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
            result = New UIDBEABERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
          ElseIf TypeOf parentRow Is UIDBEABERRowView Then
            result = New UIDBEABERView(DirectCast(parentRow, UIDBEABERRowView), parentRelation)
          ElseIf TypeOf parentRow Is UIDBEABERTable.UIDBEABERRow Then
            result = New UIDBEABERView(DirectCast(parentRow, UIDBEABERTable.UIDBEABERRow), parentRelation)
          Else
            result = MyBase.CreateView(parentRelation, parentRow)
          End If
        End If
        Return result
      End Function
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        ' Every new row gets the primary key column set to its own RowIdentifier before it is
        ' returned, so callers never see a new row with an empty key.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' A new row is created for this table and initialized through InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New UIDBEABERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(UIDBEABERRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports this table as a plain data table to the base type.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.DataTable
        End Get
      End Property
      ''' <summary>
      ''' Each property below casts the row's container to UIDBEABERTable and reads or writes the
      ''' matching public column field, so the row only works inside that table type.
      ''' </summary>
      Public Class UIDBEABERRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(table As UIDBEABERTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, UIDBEABERTable).PKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, UIDBEABERTable).PKEYColumn, Value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, UIDBEABERTable).REFPKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, UIDBEABERTable).REFPKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Read and written through the Integer IDX column; the other properties of this row are
        ''' strings.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, UIDBEABERTable).IDXColumn)
          End Get
          Set
            [Set](DirectCast(_container, UIDBEABERTable).IDXColumn, Value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, UIDBEABERTable).VALUEColumn)
          End Get
          Set
            [Set](DirectCast(_container, UIDBEABERTable).VALUEColumn, Value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, UIDBEABERTable).VALUEFICColumn)
          End Get
          Set
            [Set](DirectCast(_container, UIDBEABERTable).VALUEFICColumn, Value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, UIDBEABERTable).VALUEQMODEColumn)
          End Get
          Set
            [Set](DirectCast(_container, UIDBEABERTable).VALUEQMODEColumn, Value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, UIDBEABERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            [Set](DirectCast(_container, UIDBEABERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, UIDBEABERTable).VALUEDBColumn)
          End Get
          Set
            [Set](DirectCast(_container, UIDBEABERTable).VALUEDBColumn, Value)
          End Set
        End Property
      End Class
    End Class

    Partial Public Class UIDBEABERRowView
      Inherits ModelRowView
      ''' <summary>
      ''' The DisplayName values from System.ComponentModel do not always follow the property names:
      ''' UIDBEABER_VALUE is shown as "UIDBEABER_DESC", and UIDBEABER_VALUEDB is shown as
      ''' "UIDBEABER".
      ''' </summary>
      <DisplayName("UIDBEABER_DESC")>
      Public Property UIDBEABER_VALUE As String
        Get
          ' The container must be a UIDBEABERView, whose view column properties are filled by
          ' CreateColumns; before that they return Nothing.
          Return [Get](DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEColumn)
        End Get
        Set
          [Set](DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEColumn, Value)
        End Set
      End Property
      <DisplayName("VALUEFIC")>
      Public Property UIDBEABER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEFICColumn)
        End Get
        Set
          [Set](DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEFICColumn, Value)
        End Set
      End Property
      <DisplayName("VALUEQMODE")>
      Public Property UIDBEABER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEQMODEColumn)
        End Get
        Set
          [Set](DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property UIDBEABER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEINFOCONDPARAMColumn)
        End Get
        Set
          [Set](DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' The label "UIDBEABER" is the bare table name even though this property reads the VALUEDB
      ''' column.
      ''' </summary>
      <DisplayName("UIDBEABER")>
      Public Property UIDBEABER_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEDBColumn)
        End Get
        Set
          [Set](DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEDBColumn, Value)
        End Set
      End Property
    End Class
  End Class
End Namespace
