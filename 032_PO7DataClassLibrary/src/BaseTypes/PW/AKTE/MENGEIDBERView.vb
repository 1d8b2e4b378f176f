' Defines a typed model view and the child table behind it for MENGEIDBER records, whose parent
' table is P5AKTEView.P5AKTETable. MENGEIDBERTable declares thirteen columns and builds
' MENGEIDBERRow instances. Through CreateView it chooses the MENGEIDBERView constructor that fits
' the kind of parent row it receives. MENGEIDBERView then looks that table up in _tables and wraps
' ten of its columns (all but PKEY, REFPKEY and IDX) as view columns prefixed with MENGEIDBER_.
' Its NewRow wraps each table row in a MENGEIDBERRowView. Rows at both levels read and write
' values by casting _container to their owner and passing the matching column to Get or Set.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTE

  Partial Public Class MENGEIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-level columns, one for each exposed table column. They are assigned only in
    ''' CreateColumns, so each stays Nothing until that override has run. The matching public
    ''' properties below return whatever these fields hold at that moment.
    ''' </summary>
    Protected _MENGEIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _MENGEIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _MENGEIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _MENGEIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _MENGEIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _MENGEIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _MENGEIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _MENGEIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _MENGEIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _MENGEIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#Region "Construction"
    ''' <summary>
    ''' Builds a view straight over a table, with no parent row. CreateView uses this constructor
    ''' when it is given a Nothing parent row. Every constructor passes the same view name,
    ''' "P5AKTE_MENGEIDBER", so views built from different parent kinds share one name.
    ''' </summary>
    Public Sub New(mt As MENGEIDBERTable)

      MyBase.New("P5AKTE_MENGEIDBER", mt)
    End Sub

    ''' <summary>
    ''' Builds a view of the rows related to a P5AKTE row view through the given relation. The next
    ''' three constructors do the same for a raw P5AKTERow and for MENGEIDBER rows at view or table
    ''' level. CreateView maps each parent type to its own overload.
    ''' </summary>
    Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)

      MyBase.New("P5AKTE_MENGEIDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)

      MyBase.New("P5AKTE_MENGEIDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As MENGEIDBERRowView, relation As ModelRelation)

      MyBase.New("P5AKTE_MENGEIDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As MENGEIDBERTable.MENGEIDBERRow, relation As ModelRelation)

      MyBase.New("P5AKTE_MENGEIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fills the view's Columns collection. Each view column is named by prefixing MENGEIDBER_ to
    ''' the table column's name and keeps a reference to that table column, so reads and writes
    ''' through the view reach the table's data. PKEY, REFPKEY and IDX are left out, so they cannot
    ''' be reached through this view or its row views.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' The entry under "MENGEIDBER" must be a MENGEIDBERTable. CType on a reference type throws
      ' InvalidCastException if it is some other table type, which stops column creation before
      ' any column is added.
      Dim table = CType(_tables("MENGEIDBER"), MENGEIDBERView.MENGEIDBERTable)

      ' Each field is assigned before it is added, and the additions follow the table's own column
      ' order. Adding a column without also assigning its field would leave the matching public
      ' property returning Nothing.
      _MENGEIDBER_IDColumn = New ModelColumn(Of String, String)("MENGEIDBER_ID", table.IDColumn)
      Columns.Add(_MENGEIDBER_IDColumn)
      _MENGEIDBER_IDFICColumn = New ModelColumn(Of String, String)("MENGEIDBER_IDFIC", table.IDFICColumn)
      Columns.Add(_MENGEIDBER_IDFICColumn)
      _MENGEIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("MENGEIDBER_IDQMODE", table.IDQMODEColumn)
      Columns.Add(_MENGEIDBER_IDQMODEColumn)
      _MENGEIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MENGEIDBER_IDINFOCONDPARAM", table.IDINFOCONDPARAMColumn)
      Columns.Add(_MENGEIDBER_IDINFOCONDPARAMColumn)
      _MENGEIDBER_IDDBColumn = New ModelColumn(Of String, String)("MENGEIDBER_IDDB", table.IDDBColumn)
      Columns.Add(_MENGEIDBER_IDDBColumn)
      _MENGEIDBER_VALUEColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUE", table.VALUEColumn)
      Columns.Add(_MENGEIDBER_VALUEColumn)
      _MENGEIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUEFIC", table.VALUEFICColumn)
      Columns.Add(_MENGEIDBER_VALUEFICColumn)
      _MENGEIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUEQMODE", table.VALUEQMODEColumn)
      Columns.Add(_MENGEIDBER_VALUEQMODEColumn)
      _MENGEIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn)
      Columns.Add(_MENGEIDBER_VALUEINFOCONDPARAMColumn)
      _MENGEIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUEDB", table.VALUEDBColumn)
      Columns.Add(_MENGEIDBER_VALUEDBColumn)
    End Sub
#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Read-only accessors for the view columns built in CreateColumns. MENGEIDBERRowView uses
    ''' these to choose the column for each Get or Set call, so renaming one here breaks the row
    ''' view properties.
    ''' </summary>
    Public ReadOnly Property MENGEIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _MENGEIDBER_IDColumn
      End Get
    End Property
    Public ReadOnly Property MENGEIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _MENGEIDBER_IDFICColumn
      End Get
    End Property
    Public ReadOnly Property MENGEIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MENGEIDBER_IDQMODEColumn
      End Get
    End Property
    Public ReadOnly Property MENGEIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MENGEIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property MENGEIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _MENGEIDBER_IDDBColumn
      End Get
    End Property
    Public ReadOnly Property MENGEIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _MENGEIDBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property MENGEIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _MENGEIDBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property MENGEIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _MENGEIDBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property MENGEIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _MENGEIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property MENGEIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _MENGEIDBER_VALUEDBColumn
      End Get
    End Property
#End Region

    ''' <summary>
    ''' Wraps a table row in the typed row view. The cast needs the inner row to be a MENGEIDBERRow,
    ''' which MENGEIDBERTable.NewRow produces. Any other row type throws InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase

      Return New MENGEIDBERRowView(Me, CType(innerRow, MENGEIDBERTable.MENGEIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view type this view produces. It matches the type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type

      Get
        Return GetType(MENGEIDBERRowView)
      End Get
    End Property

#Region "Namespace-Constants Definition"
    'Mantis #0005712 Empty Namespace neu: START
    Public Class MENGEIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Declared ReadOnly, so VB allows them to be assigned only inside a constructor. For that
      ''' reason both constructors below repeat the same thirteen assignments instead of sharing a
      ''' helper method. IDX holds Integer values and every other column holds strings.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Protected parameterless constructor that creates the table without a parent table. Clone
      ''' relies on it, because it can be called from inside the class.
      ''' </summary>
      Protected Sub New()

        MyBase.New("MENGEIDBER")

        ' Only PKEY is flagged as the primary key. InitRow later writes each new row's
        ' RowIdentifier into the primary key column.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)

        IDColumn = New ModelColumn(Of String)("ID", Nothing)

        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)

        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)

        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)

        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)

        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)

        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)

        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        ' The order matters. AddColumns reads the fields assigned above, so calling it earlier
        ' would add Nothing entries. The columns are also registered before InitClass runs.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Public constructor for a table attached to a P5AKTE parent table. Apart from the base
      ''' constructor call, its body is the same as the parameterless one.
      ''' </summary>
      Public Sub New(parentTable As P5AKTEView.P5AKTETable)

        MyBase.New("MENGEIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)

        IDColumn = New ModelColumn(Of String)("ID", Nothing)

        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)

        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)

        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)

        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)

        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)

        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)

        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Makes a new table through the parameterless constructor, so the clone has no parent table.
      ''' Only the Expressions and ExtendedProperties collections are copied by the code shown here.
      ''' The column set comes from the constructor instead.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        Dim Res As ObroFen.Data.ModelTable = New MENGEIDBERTable()

        Me.Expressions.CopyTo(Res.Expressions)
        Me.ExtendedProperties.CopyTo(Res.ExtendedProperties)

        Return Res
      End Function

      ''' <summary>
      ''' Registers the thirteen columns in a fixed order, with PKEY first and VALUEDB last. Both
      ''' constructors call it after every column field has been assigned.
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
      End Sub        'AddColumns

      ''' <summary>
      ''' Chooses a view constructor from the parent row's runtime type. For example, a
      ''' P5AKTERowView parent produces a view built through the P5AKTERowView overload with the
      ''' given relation. A parent type not listed here is passed to the base implementation, so the
      ''' result is then not necessarily a MENGEIDBERView.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

        Dim Result As ObroFen.Data.ModelView

        ' A Nothing parent row gives an unparented view over this table. In that case
        ' parentRelation is ignored.
        If parentRow Is Nothing Then
          Result = New MENGEIDBERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          Result = New MENGEIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Result = New MENGEIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is MENGEIDBERView.MENGEIDBERRowView Then
          Result = New MENGEIDBERView(CType(parentRow, MENGEIDBERView.MENGEIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow Then
          Result = New MENGEIDBERView(CType(parentRow, MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow), parentRelation)
        Else
          ' Fallback for parent row types that none of the MENGEIDBERView constructors accept.
          Result = MyBase.CreateView(parentRelation, parentRow)
        End If

        Return Result
      End Function

      ''' <summary>
      ''' Gives each new row its key before the base initialisation runs. The value written is the
      ''' row's own RowIdentifier, so the key comes from that identifier and not from any input
      ''' value.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return MyBase.InitRow(result)
      End Function

      ''' <summary>
      ''' The only path shown that creates table rows. It builds a typed MENGEIDBERRow and passes it
      ''' through InitRow, so the row comes back with its primary key already filled.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase

        Return InitRow(New MENGEIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Reports MENGEIDBERRow as the row type. This matches the object that NewRow builds.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type

        Get
          Return GetType(MENGEIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks the table as a child table. This agrees with the constructor that takes a P5AKTE
      ''' parent table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind

        Get
          Return enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose properties each cast _container to MENGEIDBERTable and pass the matching
      ''' column to Get or Set. Because of that cast, the row works only while it is held by a
      ''' MENGEIDBERTable.
      ''' </summary>
      Public Class MENGEIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As MENGEIDBERTable)

          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Each property reads and writes the column of the same name on the owning table. Get and
        ''' Set are called with the column's declared type, String here.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, MENGEIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)

            [Set](Of String)(CType(_container, MENGEIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, MENGEIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)

            [Set](Of String)(CType(_container, MENGEIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The only Integer-typed property, matching IDXColumn's ModelColumn(Of Integer)
        ''' declaration.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, MENGEIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)

            [Set](Of Integer)(CType(_container, MENGEIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return [Get](Of String)(CType(_container, MENGEIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)

            [Set](Of String)(CType(_container, MENGEIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return [Get](Of String)(CType(_container, MENGEIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)

            [Set](Of String)(CType(_container, MENGEIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return [Get](Of String)(CType(_container, MENGEIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)

            [Set](Of String)(CType(_container, MENGEIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, MENGEIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)

            [Set](Of String)(CType(_container, MENGEIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return [Get](Of String)(CType(_container, MENGEIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)

            [Set](Of String)(CType(_container, MENGEIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, MENGEIDBERTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)

            [Set](Of String)(CType(_container, MENGEIDBERTable).VALUEColumn, newValue)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, MENGEIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)

            [Set](Of String)(CType(_container, MENGEIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, MENGEIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)

            [Set](Of String)(CType(_container, MENGEIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, MENGEIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)

            [Set](Of String)(CType(_container, MENGEIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, MENGEIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)

            [Set](Of String)(CType(_container, MENGEIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class        'MENGEIDBERRow

    End Class        'MENGEIDBERTable
    'Mantis #0005712: END

#End Region
    Partial Public Class MENGEIDBERRowView
      Inherits ModelRowView

#Region "Public Properties"
      ''' <summary>
      ''' Each row view property goes through the owning MENGEIDBERView's view column, which points
      ''' at the table column. Reads and writes therefore land in the same store that MENGEIDBERRow
      ''' uses. DisplayName from System.ComponentModel provides the caption that property grids and
      ''' data binding show.
      ''' </summary>
      <System.ComponentModel.DisplayName("ID")>
      Public Property MENGEIDBER_ID As String
        Get
          Return [Get](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_IDColumn)
        End Get
        Set(ByVal value As String)

          [Set](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_IDColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("IDFIC")>
      Public Property MENGEIDBER_IDFIC As String
        Get
          Return [Get](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)

          [Set](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_IDFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("IDQMODE")>
      Public Property MENGEIDBER_IDQMODE As String
        Get
          Return [Get](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)

          [Set](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_IDQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
      Public Property MENGEIDBER_IDINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)

          [Set](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("IDDB")>
      Public Property MENGEIDBER_IDDB As String
        Get
          Return [Get](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)

          [Set](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_IDDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The caption is "MENGEIDBER_DESC" and not "VALUE", so bound controls show this column under
      ''' that label. The underlying column is still VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("MENGEIDBER_DESC")>
      Public Property MENGEIDBER_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)

          [Set](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property MENGEIDBER_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)

          [Set](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property MENGEIDBER_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)

          [Set](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property MENGEIDBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)

          ' VB identifiers are case-insensitive, so this differently cased name refers to
          ' MENGEIDBER_VALUEINFOCONDPARAMColumn. The setter writes to the same column that the
          ' getter reads.
          [Set](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEInfoCondParamColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The caption here is "MENGEIDBER" and not "VALUEDB", while the data still comes from the
      ''' table's VALUEDB column.
      ''' </summary>
      <System.ComponentModel.DisplayName("MENGEIDBER")>
      Public Property MENGEIDBER_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)

          [Set](Of String)(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEDBColumn, value)
        End Set
      End Property
#End Region

    End Class        'MENGEIDBERRowView

  End Class        'MENGEIDBERView

End Namespace        'BaseTypes.PW.AKTE
