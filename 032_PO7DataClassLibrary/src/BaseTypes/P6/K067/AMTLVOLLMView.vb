' Defines a typed table of string fields with key, parent-key and index columns, a row class with
' typed accessors, and a view that re-exposes ten of the fields under AMTLVOLLM_-prefixed names.
' The table creates its columns as read-only fields, registers them in a fixed order at
' construction, and stamps each new row's identifier into the primary key column. When asked for a
' view, the table picks a view constructor by the runtime type of the parent row. The view's
' CreateColumns looks up the table under "AMTLVOLLM" and builds each view column from the matching
' table column. NewRow then wraps each table row in an AMTLVOLLMRowView whose properties read and
' write through those view columns. Every typed accessor casts _container to its owning class on
' each call, so rows only work inside the table or view type that created them.
Namespace BaseTypes.P6.K067
  ''' <summary>
  ''' All five constructors pass the same name "K067_AMTLVOLLM" to the base class and differ only in
  ''' what the view is bound to. One binds directly to a table, and the other four bind to a parent
  ''' row plus a relation, forwarded unchanged.
  ''' </summary>
  Public Class AMTLVOLLMView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Binds the view straight to a table with no parent row, which is what
    ''' AMTLVOLLMTable.CreateView does when it gets a parentRow of Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As AMTLVOLLMTable)
      MyBase.New("K067_AMTLVOLLM", mt)
    End Sub

    ''' <summary>
    ''' Separate strongly typed overloads exist so that CreateView can call a matching constructor
    ''' for each parent row type it recognises: a K067 row view here, or a K067 table row below.
    ''' </summary>
    Public Sub New(ByVal parentRow As K067View.K067RowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("K067_AMTLVOLLM", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K067View.K067Table.K067Row, relation As ObroFen.Data.ModelRelation)
      MyBase.New("K067_AMTLVOLLM", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a row of this same view type as parent, so AMTLVOLLM views can nest under AMTLVOLLM
    ''' rows through a relation. The overload below does the same for a bare table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As AMTLVOLLMRowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("K067_AMTLVOLLM", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AMTLVOLLMTable.AMTLVOLLMRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("K067_AMTLVOLLM", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches the table stored under "AMTLVOLLM", the same name the table passes to its base
    ''' constructor; any other table type under that key makes DirectCast throw
    ''' InvalidCastException. PKEY, REFPKEY and IDX get no view column, so they cannot be reached
    ''' through AMTLVOLLMRowView. The order of the Columns.Add calls sets the view's column order.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim table = DirectCast(_tables.Value("AMTLVOLLM"), AMTLVOLLMTable)
      ' The backing field is assigned before it is added, because the public property and every
      ' AMTLVOLLMRowView accessor read this field rather than the Columns collection.
      _AMTLVOLLM_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTLVOLLM_ID", table.IDColumn)
      Me.Columns.Add(Me._AMTLVOLLM_IDColumn)
      _AMTLVOLLM_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTLVOLLM_IDFIC", table.IDFICColumn)
      Me.Columns.Add(Me._AMTLVOLLM_IDFICColumn)
      _AMTLVOLLM_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTLVOLLM_IDQMODE", table.IDQMODEColumn)
      Me.Columns.Add(Me._AMTLVOLLM_IDQMODEColumn)
      _AMTLVOLLM_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTLVOLLM_IDINFOCONDPARAM", table.IDINFOCONDPARAMColumn)
      Me.Columns.Add(Me._AMTLVOLLM_IDINFOCONDPARAMColumn)
      _AMTLVOLLM_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTLVOLLM_IDDB", table.IDDBColumn)
      Me.Columns.Add(Me._AMTLVOLLM_IDDBColumn)
      _AMTLVOLLM_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTLVOLLM_VALUE", table.VALUEColumn)
      Me.Columns.Add(Me._AMTLVOLLM_VALUEColumn)
      _AMTLVOLLM_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTLVOLLM_VALUEFIC", table.VALUEFICColumn)
      Me.Columns.Add(Me._AMTLVOLLM_VALUEFICColumn)
      _AMTLVOLLM_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTLVOLLM_VALUEQMODE", table.VALUEQMODEColumn)
      Me.Columns.Add(Me._AMTLVOLLM_VALUEQMODEColumn)
      _AMTLVOLLM_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTLVOLLM_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._AMTLVOLLM_VALUEINFOCONDPARAMColumn)
      _AMTLVOLLM_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AMTLVOLLM_VALUEDB", table.VALUEDBColumn)
      Me.Columns.Add(Me._AMTLVOLLM_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' These protected fields hold Nothing until CreateColumns runs; the read-only properties only
    ''' return them, so a row view accessor used earlier passes Nothing as its column.
    ''' </summary>
    Protected _AMTLVOLLM_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AMTLVOLLM_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTLVOLLM_IDColumn
      End Get
    End Property
    Protected _AMTLVOLLM_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AMTLVOLLM_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTLVOLLM_IDFICColumn
      End Get
    End Property
    Protected _AMTLVOLLM_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AMTLVOLLM_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTLVOLLM_IDQMODEColumn
      End Get
    End Property
    Protected _AMTLVOLLM_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AMTLVOLLM_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTLVOLLM_IDINFOCONDPARAMColumn
      End Get
    End Property
    Protected _AMTLVOLLM_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AMTLVOLLM_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTLVOLLM_IDDBColumn
      End Get
    End Property
    Protected _AMTLVOLLM_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AMTLVOLLM_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTLVOLLM_VALUEColumn
      End Get
    End Property
    Protected _AMTLVOLLM_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AMTLVOLLM_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTLVOLLM_VALUEFICColumn
      End Get
    End Property
    Protected _AMTLVOLLM_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AMTLVOLLM_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTLVOLLM_VALUEQMODEColumn
      End Get
    End Property
    Protected _AMTLVOLLM_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AMTLVOLLM_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTLVOLLM_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _AMTLVOLLM_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AMTLVOLLM_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTLVOLLM_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a row view tied to this view. DirectCast throws InvalidCastException
    ''' for any other row type, so only rows of AMTLVOLLMRow, as made by AMTLVOLLMTable.NewRow, can
    ''' be wrapped.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New AMTLVOLLMRowView(Me, DirectCast(innerRow, AMTLVOLLMTable.AMTLVOLLMRow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type AMTLVOLLMRowView. The nested table's RowType reports the inner
    ''' AMTLVOLLMRow instead.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(AMTLVOLLMRowView)
      End Get
    End Property

    ''' <summary>
    ''' The typed table named "AMTLVOLLM". Its thirteen columns are public read-only fields, so
    ''' callers and the view reach each column object directly rather than by name lookup.
    ''' </summary>
    Public Class AMTLVOLLMTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' In VB, instance field initializers run after the MyBase.New call and before the rest of
      ''' the constructor body. All column fields therefore already exist when AddColumns runs, and
      ''' AddColumns runs before InitClass in both constructors.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AMTLVOLLM")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Same setup as the protected constructor, but links the table to a K067 parent table
      ''' through the base constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As K067View.K067Table)
        MyBase.New("AMTLVOLLM", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds a new table through the protected parameterless constructor, so the new instance
      ''' gets no parent table from this call, and leaves copying from this table to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New AMTLVOLLMTable())
      End Function

      ''' <summary>
      ''' PKEY is the only column flagged IsPKey. Each column object belongs to one table instance,
      ''' because the initializers run again for every new table.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' IDX is the only Integer column; every other column in this table holds String.
      ''' </summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Fixes the column order as PKEY, REFPKEY, IDX, then the ten data columns. Adding a column
      ''' means declaring a field here, adding it in this method, giving the view a column in
      ''' CreateColumns, and giving a property to both AMTLVOLLMRow and AMTLVOLLMRowView.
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

      ''' <summary>
      ''' The tests run top to bottom and the first TypeOf that matches wins. For example, a
      ''' K067Table.K067Row parent fails the K067RowView test, matches the next one and gets the
      ''' view constructor taking that row and parentRelation. When parentRow is Nothing,
      ''' parentRelation is ignored, and any other row type falls through to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AMTLVOLLMView(Me)
        ElseIf TypeOf parentRow Is K067View.K067RowView Then
          Return New AMTLVOLLMView(CType(parentRow, K067View.K067RowView), parentRelation)
        ElseIf TypeOf parentRow Is K067View.K067Table.K067Row Then
          Return New AMTLVOLLMView(CType(parentRow, K067View.K067Table.K067Row), parentRelation)
        ElseIf TypeOf parentRow Is AMTLVOLLMRowView Then
          Return New AMTLVOLLMView(CType(parentRow, AMTLVOLLMRowView), parentRelation)
        ElseIf TypeOf parentRow Is AMTLVOLLMTable.AMTLVOLLMRow Then
          Return New AMTLVOLLMView(CType(parentRow, AMTLVOLLMTable.AMTLVOLLMRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Writes the row's own RowIdentifier into the primary key column before returning the row,
      ''' so each row from NewRow starts with its key already set.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every new row goes through InitRow, so callers never receive an AMTLVOLLMRow whose key
      ''' column is still unset.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New AMTLVOLLMRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(AMTLVOLLMRow)
        End Get
      End Property

      ''' <summary>
      ''' Returns PRIMARY_TABLE as a constant, even when the table was built with a K067 parent
      ''' table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.PRIMARY_TABLE
        End Get
      End Property

      ''' <summary>
      ''' Typed row. Every getter and setter casts _container to AMTLVOLLMTable and uses that
      ''' table's column field, so a row whose container is another table type throws
      ''' InvalidCastException on its first property access.
      ''' </summary>
      Public Class AMTLVOLLMRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As AMTLVOLLMTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY reads and writes the same key column that InitRow filled with RowIdentifier when
        ''' the row was made, so setting it replaces that identifier.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, AMTLVOLLMTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set]((CType(_container, AMTLVOLLMTable).PKEYColumn), value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, AMTLVOLLMTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set]((CType(_container, AMTLVOLLMTable).REFPKEYColumn), value)
          End Set
        End Property

        ''' <summary>
        ''' The only Integer property, backed by IDXColumn; the others pass Strings to [Get] and
        ''' [Set].
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, AMTLVOLLMTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set]((CType(_container, AMTLVOLLMTable).IDXColumn), value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return [Get](CType(_container, AMTLVOLLMTable).IDColumn)
          End Get
          Set(value As String)
            [Set]((CType(_container, AMTLVOLLMTable).IDColumn), value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return [Get](CType(_container, AMTLVOLLMTable).IDFICColumn)
          End Get
          Set(value As String)
            [Set]((CType(_container, AMTLVOLLMTable).IDFICColumn), value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return [Get](CType(_container, AMTLVOLLMTable).IDQMODEColumn)
          End Get
          Set(value As String)
            [Set]((CType(_container, AMTLVOLLMTable).IDQMODEColumn), value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, AMTLVOLLMTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set]((CType(_container, AMTLVOLLMTable).IDINFOCONDPARAMColumn), value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return [Get](CType(_container, AMTLVOLLMTable).IDDBColumn)
          End Get
          Set(value As String)
            [Set]((CType(_container, AMTLVOLLMTable).IDDBColumn), value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](CType(_container, AMTLVOLLMTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set]((CType(_container, AMTLVOLLMTable).VALUEColumn), value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, AMTLVOLLMTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set]((CType(_container, AMTLVOLLMTable).VALUEFICColumn), value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, AMTLVOLLMTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set]((CType(_container, AMTLVOLLMTable).VALUEQMODEColumn), value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, AMTLVOLLMTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set]((CType(_container, AMTLVOLLMTable).VALUEINFOCONDPARAMColumn), value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, AMTLVOLLMTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set]((CType(_container, AMTLVOLLMTable).VALUEDBColumn), value)
          End Set
        End Property
      End Class
    End Class

    Partial Public Class AMTLVOLLMRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The DisplayName attributes set the names that System.ComponentModel property descriptors
      ''' report, for example in data binding. These names drop the AMTLVOLLM_ prefix that the
      ''' property names carry.
      ''' </summary>
      <System.ComponentModel.DisplayName("ID")>
      Public Property AMTLVOLLM_ID As String
        Get
          ' Reads through the view column rather than the table column. It casts _container to
          ' AMTLVOLLMView, so the row view must belong to that view, and the view column was built
          ' in CreateColumns from the table's IDColumn.
          Return [Get](CType(_container, AMTLVOLLMView).AMTLVOLLM_IDColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AMTLVOLLMView).AMTLVOLLM_IDColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDFIC")>
      Public Property AMTLVOLLM_IDFIC As String
        Get
          Return [Get](CType(_container, AMTLVOLLMView).AMTLVOLLM_IDFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AMTLVOLLMView).AMTLVOLLM_IDFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDQMODE")>
      Public Property AMTLVOLLM_IDQMODE As String
        Get
          Return [Get](CType(_container, AMTLVOLLMView).AMTLVOLLM_IDQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AMTLVOLLMView).AMTLVOLLM_IDQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
      Public Property AMTLVOLLM_IDINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, AMTLVOLLMView).AMTLVOLLM_IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AMTLVOLLMView).AMTLVOLLM_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDDB")>
      Public Property AMTLVOLLM_IDDB As String
        Get
          Return [Get](CType(_container, AMTLVOLLMView).AMTLVOLLM_IDDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AMTLVOLLMView).AMTLVOLLM_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This property's display name is AMTLVOLLM_DESC rather than VALUE, so bound labels show
      ''' that text for the VALUE column.
      ''' </summary>
      <System.ComponentModel.DisplayName("AMTLVOLLM_DESC")>
      Public Property AMTLVOLLM_VALUE As String
        Get
          Return [Get](CType(_container, AMTLVOLLMView).AMTLVOLLM_VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AMTLVOLLMView).AMTLVOLLM_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property AMTLVOLLM_VALUEFIC As String
        Get
          Return [Get](CType(_container, AMTLVOLLMView).AMTLVOLLM_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AMTLVOLLMView).AMTLVOLLM_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property AMTLVOLLM_VALUEQMODE As String
        Get
          Return [Get](CType(_container, AMTLVOLLMView).AMTLVOLLM_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AMTLVOLLMView).AMTLVOLLM_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property AMTLVOLLM_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, AMTLVOLLMView).AMTLVOLLM_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AMTLVOLLMView).AMTLVOLLM_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This property's display name is AMTLVOLLM rather than VALUEDB, so it is the name that
      ''' descriptor-based bindings show for this column.
      ''' </summary>
      <System.ComponentModel.DisplayName("AMTLVOLLM")>
      Public Property AMTLVOLLM_VALUEDB As String
        Get
          Return [Get](CType(_container, AMTLVOLLMView).AMTLVOLLM_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Like every setter in this class, the value goes through the view's column field. That
          ' field stays Nothing until the view's CreateColumns has run.
          [Set](CType(_container, AMTLVOLLMView).AMTLVOLLM_VALUEDBColumn, value)
        End Set
      End Property
    End Class

  End Class

End Namespace
