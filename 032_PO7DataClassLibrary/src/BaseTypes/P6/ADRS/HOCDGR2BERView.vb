' Exposes a child table of ADRS records as a view, along with the table and row classes it wraps.
' HOCDGR2BERTable declares eight typed columns: a PKEY, REFPKEY and IDX, plus five string value
' columns. It creates rows whose key is filled from the row identifier, and picks a view
' constructor from the runtime type of a parent row. HOCDGR2BERView's CreateColumns maps only the
' five value columns into view columns named with a "HOCDGR2BER_" prefix. HOCDGR2BERRowView and
' HOCDGR2BERRow read and write values through those view and table columns respectively.
Imports ObroFen
Imports ObroFen.Data

Imports patConst = PatConstants

Imports System.ComponentModel

Namespace BaseTypes.P6.ADRS

  Partial Public Class HOCDGR2BERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"
    ''' <summary>
    ''' Builds a view straight over a table with no parent row; CreateView uses this one when it is
    ''' given no parent row. Every constructor passes the same view name "ADRS_HOCDGR2BER".
    ''' </summary>
    Public Sub New(ByVal mt As HOCDGR2BERTable)
      MyBase.New("ADRS_HOCDGR2BER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the parameter type; CreateView selects among
    ''' them by testing the parent row's runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("ADRS_HOCDGR2BER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("ADRS_HOCDGR2BER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As HOCDGR2BERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("ADRS_HOCDGR2BER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As HOCDGR2BERTable.HOCDGR2BERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("ADRS_HOCDGR2BER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The table is looked up under the key "HOCDGR2BER", the same name the table constructors pass
    ''' to their base. Only the five value columns get view columns, so PKEY, REFPKEY and IDX cannot
    ''' be reached through this view. Each view column wraps the matching table column, with both
    ''' trailing arguments left as Nothing.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mt As HOCDGR2BERTable = _tables("HOCDGR2BER")

      _HOCDGR2BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCDGR2BER_VALUE", mt.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_HOCDGR2BER_VALUEColumn)

      _HOCDGR2BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCDGR2BER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_HOCDGR2BER_VALUEFICColumn)

      _HOCDGR2BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCDGR2BER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_HOCDGR2BER_VALUEQMODEColumn)


      _HOCDGR2BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCDGR2BER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_HOCDGR2BER_VALUEINFOCONDPARAMColumn)


      _HOCDGR2BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCDGR2BER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_HOCDGR2BER_VALUEDBColumn)
    End Sub
#End Region

#Region "Dynamic Columns"
    ''' <summary>
    ''' These backing fields are Protected rather than private because HOCDGR2BERRowView reads them
    ''' directly after casting its container to this view.
    ''' </summary>
    Protected _HOCDGR2BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Public ReadOnly Property HOCDGR2BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HOCDGR2BER_VALUEColumn
      End Get
    End Property

    Protected _HOCDGR2BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Public ReadOnly Property HOCDGR2BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HOCDGR2BER_VALUEFICColumn
      End Get
    End Property

    Protected _HOCDGR2BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Public ReadOnly Property HOCDGR2BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HOCDGR2BER_VALUEQMODEColumn
      End Get
    End Property

    Protected _HOCDGR2BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Public ReadOnly Property HOCDGR2BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HOCDGR2BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Protected _HOCDGR2BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Public ReadOnly Property HOCDGR2BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HOCDGR2BER_VALUEDBColumn
      End Get
    End Property

#End Region


#Region "NewRow"

    ''' <summary>
    ''' The DirectCast throws InvalidCastException if the inner row is anything other than a
    ''' HOCDGR2BERRow, so this view only works over rows created by HOCDGR2BERTable.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New HOCDGR2BERRowView(Me, DirectCast(innerRow, HOCDGR2BERTable.HOCDGR2BERRow))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow above constructs.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(HOCDGR2BERRowView)
      End Get
    End Property
#End Region

#Region "Table"

    ''' <summary>
    ''' Table-level definition with the column set, row factory and view factory for HOCDGR2BER
    ''' records.
    ''' </summary>
    Public Class HOCDGR2BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructors"
      ''' <summary>
      ''' Protected, so outside callers must use the parent-table constructor; Clone relies on this
      ''' one. Columns are registered before InitClass runs.
      ''' </summary>
      Protected Sub New()
        MyBase.New("HOCDGR2BER")

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Same setup as the parameterless constructor, but the base also receives the ADRS parent
      ''' table.
      ''' </summary>
      Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
        MyBase.New("HOCDGR2BER", parentTable)

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Starts the clone from an empty table made by the parameterless constructor, so no parent
      ''' table is passed; InitClone receives that fresh instance.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New HOCDGR2BERTable())
      End Function
#End Region

#Region "Methods"
      ''' <summary>
      ''' The column fields are set by their field initializers, which run after MyBase.New and
      ''' before the rest of the constructor body, so none of them is Nothing here. Key columns are
      ''' added first, then the value columns in declaration order.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)


        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)

        Me.Columns.Add(VALUEINFOCONDPARAMColumn)

        Me.Columns.Add(VALUEDBColumn)

      End Sub

      ''' <summary>
      ''' The first matching type test wins. For example, a HOCDGR2BERRow parent reaches the
      ''' constructor taking HOCDGR2BERTable.HOCDGR2BERRow. A Nothing parent yields a parentless
      ''' view and ignores parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView

        If parentRow Is Nothing Then
          Return New HOCDGR2BERView(Me)
        ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
          Return New HOCDGR2BERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
          Return New HOCDGR2BERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is HOCDGR2BERRowView Then
          Return New HOCDGR2BERView(DirectCast(parentRow, HOCDGR2BERRowView), parentRelation)
        ElseIf TypeOf parentRow Is HOCDGR2BERTable.HOCDGR2BERRow Then
          Return New HOCDGR2BERView(DirectCast(parentRow, HOCDGR2BERTable.HOCDGR2BERRow), parentRelation)
        Else
          ' Any other parent-row type is left to the base implementation.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Copies the row's RowIdentifier into the primary-key column; PKEY is the only column here
      ''' flagged IsPKey. The same row instance is returned so the call can be chained.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function
      ''' <summary>
      ''' Every row made through this method has its key set before the caller sees it.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New HOCDGR2BERRow(Me))
      End Function


#End Region

#Region "Properties"
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(HOCDGR2BERRow)
        End Get
      End Property

      ''' <summary>
      ''' Classifies the table as DocumentSub in the PatConstants table-kind enumeration.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return patConst.enumTableKind.DocumentSub
        End Get
      End Property
#End Region

#Region "Columns"
      ''' <summary>
      ''' ReadOnly fields, so each table instance keeps the same column objects for its whole life.
      ''' String columns default to Nothing and IDX defaults to 0.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)


#End Region

#Region "Row"

      ''' <summary>
      ''' Typed row whose properties cast _container to HOCDGR2BERTable on each access and then read
      ''' or write the matching column. A row held by a different container type would throw
      ''' InvalidCastException.
      ''' </summary>
      Public Class HOCDGR2BERRow
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As HOCDGR2BERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(_container, HOCDGR2BERTable).PKEYColumn)
          End Get
          Set
            Me.Set(DirectCast(_container, HOCDGR2BERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(_container, HOCDGR2BERTable).REFPKEYColumn)
          End Get
          Set
            Me.Set(DirectCast(_container, HOCDGR2BERTable).REFPKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' The only non-string field; a row that was never assigned an IDX reports the column
        ''' default of 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(DirectCast(_container, HOCDGR2BERTable).IDXColumn)
          End Get
          Set
            Me.Set(DirectCast(_container, HOCDGR2BERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(_container, HOCDGR2BERTable).VALUEColumn)
          End Get
          Set
            Me.Set(DirectCast(_container, HOCDGR2BERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(_container, HOCDGR2BERTable).VALUEFICColumn)
          End Get
          Set
            Me.Set(DirectCast(_container, HOCDGR2BERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(_container, HOCDGR2BERTable).VALUEQMODEColumn)
          End Get
          Set
            Me.Set(DirectCast(_container, HOCDGR2BERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(_container, HOCDGR2BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(DirectCast(_container, HOCDGR2BERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(_container, HOCDGR2BERTable).VALUEDBColumn)
          End Get
          Set
            Me.Set(DirectCast(_container, HOCDGR2BERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class

#End Region

    End Class
#End Region

#Region "RowView"
    Partial Public Class HOCDGR2BERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The DisplayName attributes from System.ComponentModel supply the labels seen by property
      ''' grids and data binding, and they do not always match the property names. For example,
      ''' HOCDGR2BER_VALUE is shown as "HOCDGR2BER_DESC". Each accessor casts _container to
      ''' HOCDGR2BERView and goes through that view's protected column field.
      ''' </summary>
      <DisplayName("HOCDGR2BER_DESC")>
      Public Property HOCDGR2BER_VALUE As String
        Get
          Return Me.Get(DirectCast(_container, HOCDGR2BERView)._HOCDGR2BER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, HOCDGR2BERView)._HOCDGR2BER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEFIC")>
      Public Property HOCDGR2BER_VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, HOCDGR2BERView)._HOCDGR2BER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, HOCDGR2BERView)._HOCDGR2BER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property HOCDGR2BER_VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, HOCDGR2BERView)._HOCDGR2BER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, HOCDGR2BERView)._HOCDGR2BER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property HOCDGR2BER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, HOCDGR2BERView)._HOCDGR2BER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, HOCDGR2BERView)._HOCDGR2BER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown simply as "HOCDGR2BER", although the property itself carries the VALUEDB column.
      ''' </summary>
      <DisplayName("HOCDGR2BER")>
      Public Property HOCDGR2BER_VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, HOCDGR2BERView)._HOCDGR2BER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, HOCDGR2BERView)._HOCDGR2BER_VALUEDBColumn, value)
        End Set
      End Property


    End Class
#End Region


  End Class
End Namespace
