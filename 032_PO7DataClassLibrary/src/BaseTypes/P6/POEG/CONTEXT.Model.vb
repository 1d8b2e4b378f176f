' Defines a typed table, row and view for context records kept under a POEG table. CONTEXTTable
' holds eight columns: PKEY, REFPKEY, IDX and five string values. CONTEXTRow reads and writes
' those columns through typed properties. CONTEXTView, named POEG_CONTEXT, exposes only the five
' value columns, each wrapped under a CONTEXT_ prefixed name, and wraps each inner row in a
' CONTEXTRowView. A table hands out views through CreateView, which picks the view constructor by
' the parent row's runtime type; a view then looks its table up under the key CONTEXT when it
' builds its columns.
Imports ObroFen

Namespace BaseTypes.P6.POEG
  Partial Public Class CONTEXTView
    Inherits Data.Specialized.ModelView

    ''' <summary>
    ''' Each view column wraps the matching CONTEXTTable column. These fields stay Nothing until
    ''' CreateColumns assigns them, so the properties below return Nothing before then.
    ''' </summary>
    Protected _CONTEXT_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _CONTEXT_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _CONTEXT_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _CONTEXT_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _CONTEXT_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view directly over a table, with no parent row; CreateView uses this when its
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As CONTEXTTable)
      MyBase.New("POEG_CONTEXT", mt)
    End Sub
    ''' <summary>
    ''' All four parent-row overloads pass the same view name along with the parent and relation.
    ''' CreateView chooses among them by the parent row's runtime type, so a new parent row type
    ''' needs both an overload here and a branch there.
    ''' </summary>
    Public Sub New(ByVal parentRow As POEGView.POEGRowView, ByVal relation As Data.ModelRelation)
      MyBase.New("POEG_CONTEXT", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As POEGView.POEGTable.POEGRow, ByVal relation As Data.ModelRelation)
      MyBase.New("POEG_CONTEXT", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As CONTEXTRowView, ByVal relation As Data.ModelRelation)
      MyBase.New("POEG_CONTEXT", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As CONTEXTTable.CONTEXTRow, ByVal relation As Data.ModelRelation)
      MyBase.New("POEG_CONTEXT", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      ' The cast assumes the table is registered under the key CONTEXT, the same name CONTEXTTable
      ' passes to its base; a table of another type under that key throws InvalidCastException.
      Dim mt As CONTEXTTable = CType(_tables.Value("CONTEXT"), CONTEXTTable)

      ' Only VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB are mapped, so PKEY,
      ' REFPKEY and IDX stay out of the view. Each field is set before it is added, so the
      ' properties and Columns hold the same instances.
      _CONTEXT_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUE", mt.VALUEColumn)
      Columns.Add(_CONTEXT_VALUEColumn)
      _CONTEXT_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUEFIC", mt.VALUEFICColumn)
      Columns.Add(_CONTEXT_VALUEFICColumn)
      _CONTEXT_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", mt.VALUEQMODEColumn)
      Columns.Add(_CONTEXT_VALUEQMODEColumn)
      _CONTEXT_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
      Columns.Add(_CONTEXT_VALUEINFOCONDPARAMColumn)
      _CONTEXT_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUEDB", mt.VALUEDBColumn)
      Columns.Add(_CONTEXT_VALUEDBColumn)
    End Sub

    Public ReadOnly Property CONTEXT_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property CONTEXT_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property CONTEXT_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property CONTEXT_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Each inner row is wrapped in a CONTEXTRowView tied to this view; the cast throws if the
    ''' inner row is not a CONTEXTRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      Return New CONTEXTRowView(Me, CType(innerRow, CONTEXTTable.CONTEXTRow))
    End Function
    ''' <summary>
    ''' Reports CONTEXTRowView as the row type, matching what NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(CONTEXTRowView)
      End Get
    End Property

    ''' <summary>
    ''' Holds the stored columns for context records. Columns are created in each constructor, so
    ''' every table instance, clones included, gets its own column objects.
    ''' </summary>
    Public Class CONTEXTTable
      Inherits Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless and protected, so outside code reaches it only through Clone, which passes
      ''' the new table to InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CONTEXT")

        ' PKEY is flagged as the primary key. IDX defaults to 0 and every string column defaults
        ' to Nothing.
        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        ' The fields must be assigned before AddColumns, or Nothing would be added. InitClass runs
        ' only after all eight columns are registered.
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Uses the same column setup as the protected constructor, but creates the table under a
      ''' POEGTable parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As POEGView.POEGTable)
        MyBase.New("CONTEXT", parentTable)

        PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Builds a fresh parentless table through the protected constructor and lets InitClone fill
      ''' it.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return InitClone(New CONTEXTTable)
      End Function
      ''' <summary>
      ''' The order here becomes the order in Columns: PKEY, REFPKEY, IDX, then the five value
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
      ''' Tests the parent row's runtime type in order and hands it to the matching view
      ''' constructor; any other type falls through to the base CreateView. For example, a
      ''' POEGRowView parent yields a CONTEXTView built with that row and the given relation, while
      ''' a Nothing parent yields a view over this table alone.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
        If parentRow Is Nothing Then
          Return New CONTEXTView(Me)
        ElseIf TypeOf parentRow Is POEGView.POEGRowView Then
          Return New CONTEXTView(CType(parentRow, POEGView.POEGRowView), parentRelation)
        ElseIf TypeOf parentRow Is POEGView.POEGTable.POEGRow Then
          Return New CONTEXTView(CType(parentRow, POEGView.POEGTable.POEGRow), parentRelation)
        ElseIf TypeOf parentRow Is CONTEXTRowView Then
          Return New CONTEXTView(CType(parentRow, CONTEXTRowView), parentRelation)
        ElseIf TypeOf parentRow Is CONTEXTTable.CONTEXTRow Then
          Return New CONTEXTView(CType(parentRow, CONTEXTTable.CONTEXTRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      ''' <summary>
      ''' Seeds the primary key with the row's own identifier, so each new row has a key without the
      ''' caller setting PKEY.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Every row created here goes through InitRow, so its key is filled before the row is
      ''' returned.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New CONTEXTRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(CONTEXTRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports this table as the Common kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Common
        End Get
      End Property

      Public Class CONTEXTRow
        Inherits Data.ModelRow

        Public Sub New(ByVal table As CONTEXTTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Each typed property casts the row's container to CONTEXTTable and reads or writes
        ''' through that table's column field. A row held by a container of another type throws
        ''' InvalidCastException.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, CONTEXTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, CONTEXTTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, CONTEXTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, CONTEXTTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is the only Integer column, and its table default is 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, CONTEXTTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(CType(_container, CONTEXTTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, CONTEXTTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, CONTEXTTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, CONTEXTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, CONTEXTTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, CONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, CONTEXTTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, CONTEXTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, CONTEXTTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class
    Partial Public Class CONTEXTRowView
      Inherits Data.ModelRowView

      ''' <summary>
      ''' These properties go through the owning CONTEXTView's columns, not the table's. The
      ''' DisplayName labels do not always match the property names: CONTEXT_VALUE shows as
      ''' CONTEXT_DESC, and CONTEXT_VALUEDB shows as CONTEXT.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("CONTEXT_DESC")>
      Public Property CONTEXT_VALUE As String
        Get
          ' The column comes from the view's field set in CreateColumns, and the cast throws if
          ' the container is not a CONTEXTView.
          Return [Get](Of String)(CType(_container, CONTEXTView).CONTEXT_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTEXTView).CONTEXT_VALUEColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property CONTEXT_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, CONTEXTView).CONTEXT_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTEXTView).CONTEXT_VALUEFICColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property CONTEXT_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, CONTEXTView).CONTEXT_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTEXTView).CONTEXT_VALUEQMODEColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property CONTEXT_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, CONTEXTView).CONTEXT_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTEXTView).CONTEXT_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Labelled CONTEXT for display, though it maps through the view to the table's VALUEDB
      ''' column.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("CONTEXT")>
      Public Property CONTEXT_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, CONTEXTView).CONTEXT_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, CONTEXTView).CONTEXT_VALUEDBColumn, value)
        End Set
      End Property

    End Class
  End Class
End Namespace
