' Defines a detail table of keyed string values and a view that presents five of its columns under
' prefixed names. VARFLDIDBERTable holds eight columns (PKEY, REFPKEY, IDX and five string values)
' and builds its rows. It also picks which VARFLDIDBERView constructor to use from the type of the
' parent row it is given. The view's CreateColumns looks up the "VARFLDIDBER" table and wraps its
' five value columns, leaving PKEY, REFPKEY and IDX out. Row objects on both sides read and write
' cells through typed properties that cast their container back to the owning table or view.
Imports ObroFen

Namespace BaseTypes.P6.KABS

  Public Class VARFLDIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "ColumnDefinitions"
    ''' <summary>
    ''' The view columns are assigned only in CreateColumns, so these fields and the properties that
    ''' return them hold Nothing until that has run.
    ''' </summary>
    Protected _VARFLDIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
#End Region

    ''' <summary>
    ''' Builds a view directly over a table instance, with no parent row; every constructor passes
    ''' the same view name, "KABS_VARFLDIDBER".
    ''' </summary>
    Public Sub New(ByVal mt As VARFLDIDBERTable)
      MyBase.New("KABS_VARFLDIDBER", mt)
    End Sub

    ''' <summary>
    ''' This overload and the three after it match the four parent-row types that CreateView checks,
    ''' each paired with the relation that leads from that parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As KABSView.KABSRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("KABS_VARFLDIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As KABSView.KABSTable.KABSRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("KABS_VARFLDIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VARFLDIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("KABS_VARFLDIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VARFLDIDBERTable.VARFLDIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("KABS_VARFLDIDBER", parentRow, relation)
    End Sub

#Region "ColumnFlavors"
    ''' <summary>
    ''' Each view column pairs a prefixed view name with the matching table column, so reads and
    ''' writes through the view reach the underlying table cell.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The DirectCast throws if the entry stored under "VARFLDIDBER" is not a VARFLDIDBERTable.
      Dim mt = DirectCast(_tables.Value("VARFLDIDBER"), VARFLDIDBERTable)

      ' For example, the table column "VALUE" shows up in the view as "VARFLDIDBER_VALUE"; the
      ' other four columns follow the same naming pattern.
      _VARFLDIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_VALUE", mt.VALUEColumn)
      Columns.Add(_VARFLDIDBER_VALUEColumn)

      _VARFLDIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_VALUEFIC", mt.VALUEFICColumn)
      Columns.Add(_VARFLDIDBER_VALUEFICColumn)

      _VARFLDIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_VALUEQMODE", mt.VALUEQMODEColumn)
      Columns.Add(_VARFLDIDBER_VALUEQMODEColumn)

      _VARFLDIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
      Columns.Add(_VARFLDIDBER_VALUEINFOCONDPARAMColumn)

      _VARFLDIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VARFLDIDBER_VALUEDB", mt.VALUEDBColumn)
      Columns.Add(_VARFLDIDBER_VALUEDBColumn)
    End Sub
#End Region

    Public ReadOnly Property VARFLDIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VARFLDIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a row of the underlying table in a VARFLDIDBERRowView owned by this view; any other
    ''' kind of inner row makes the DirectCast throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New VARFLDIDBERRowView(Me, DirectCast(innerRow, VARFLDIDBERTable.VARFLDIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(VARFLDIDBERRowView)
      End Get
    End Property

    ''' <summary>
    ''' A Details-kind table whose rows carry their own key in PKEY plus the five value strings that
    ''' the view exposes.
    ''' </summary>
    Public Class VARFLDIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These ReadOnly fields can be assigned only in a constructor, which is why both
      ''' constructors build the same eight columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Erzeugt eine Instance der <see cref="VARFLDIDBERTable"/> Klasse
      ''' </summary>
      Protected Sub New()
        ' Creates a table with no parent; Clone relies on this constructor.
        MyBase.New("VARFLDIDBER")

        '//--- BeginUserSection init
        '//--- End of user code
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        ' AddColumns registers the fields assigned above, so it must come after all eight
        ' assignments or it would add Nothing.
        AddColumns()

        ' InitClass runs only after all eight columns are registered.
        InitClass()
      End Sub

      ''' <summary>
      ''' Erzeugt eine Instance der <see cref="VARFLDIDBERTable"/> Klasse als ChildTable
      ''' </summary>
      Public Sub New(parentTable As KABSView.KABSTable)
        ' Creates the table as a child of a KABS table; apart from the base call, its setup is the
        ' same as the parameterless constructor's.
        MyBase.New("VARFLDIDBER", parentTable)
        '//--- BeginUserSection init
        '//--- End of user code
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' The clone starts from a new parentless table, and InitClone fills it in; the user section
      ''' after the Return is never reached.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New VARFLDIDBERTable)

        '//--- BeginUserSection Clone
        '//--- End of user code
      End Function

      ''' <summary>
      ''' Adds the columns in a fixed order, from PKEY through VALUEDB.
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
      ''' Picks a view constructor from the runtime type of parentRow. The types are tested in
      ''' order: the KABS row view, the KABS table row, this file's row view, then this file's table
      ''' row.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        '//--- BeginUserSection Extension CreateView
        '//--- End of user code
        Dim result As ObroFen.Data.ModelView
        ' With no parent row, the view sits directly over this table, and parentRelation is
        ' ignored.
        If parentRow Is Nothing Then
          result = New VARFLDIDBERView(Me)
        ElseIf TypeOf parentRow Is KABSView.KABSRowView Then
          result = New VARFLDIDBERView(DirectCast(parentRow, KABSView.KABSRowView), parentRelation)
        ElseIf TypeOf parentRow Is KABSView.KABSTable.KABSRow Then
          result = New VARFLDIDBERView(DirectCast(parentRow, KABSView.KABSTable.KABSRow), parentRelation)
        ElseIf TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERRowView Then
          result = New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERView.VARFLDIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow Then
          result = New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow), parentRelation)
        Else
          ' Any other parent type goes to the base implementation and returns at once, so the
          ' CreateView user section below is skipped in that case.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If

        '//--- BeginUserSection CreateView
        '//--- End of user code
        Return result
      End Function

      ''' <summary>
      ''' Every new row gets its primary key from its own RowIdentifier, and PKEYColumn is the only
      ''' column flagged IsPKey. As a result, a freshly created row already has a key before any
      ''' value is set.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        '//--- BeginUserSection InitRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        '//--- End of user code
        Return result
      End Function

      ''' <summary>
      ''' Rows must be created through this method rather than the VARFLDIDBERRow constructor alone,
      ''' otherwise InitRow does not assign the key.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New VARFLDIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VARFLDIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as a detail table, as opposed to the other table kinds in
      ''' PatConstants.enumTableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Details
        End Get
      End Property

      ''' <summary>
      ''' Implementiert eine Detail-Zeile
      ''' </summary>
      Public Class VARFLDIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Binds the row to its table. The accessors below cast that container back to
        ''' VARFLDIDBERTable, so a row created against any other table would throw on first access.
        ''' </summary>
        Public Sub New(table As VARFLDIDBERTable)
          MyBase.New(table)
        End Sub
#Region "Typisierte Accessoren"
        Public Property PKEY As String
          Get
            ' Every accessor looks up its column through the container at call time instead of
            ' storing a column reference in the row.
            Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only column read and written as Integer; all the others are strings.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, VARFLDIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, VARFLDIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VARFLDIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
#End Region

      End Class
    End Class

    ''' <summary>
    ''' Implementiert eine Detail-Zeile
    ''' </summary>
    Partial Public Class VARFLDIDBERRowView
      Inherits ObroFen.Data.ModelRowView

#Region "Typisierte Accessoren"
      ''' <summary>
      ''' The display names do not all match the property names. VARFLDIDBER_VALUE shows as
      ''' "VARFLDIDBER_DESC" and VARFLDIDBER_VALUEDB shows as "VARFLDIDBER", while the other three
      ''' show their bare column names.
      ''' </summary>
      <System.ComponentModel.DisplayName("VARFLDIDBER_DESC")>
      Public Property VARFLDIDBER_VALUE As String
        Get
          ' The cast requires the row view to belong to a VARFLDIDBERView, which holds because the
          ' view's NewRow is what creates these row views.
          Return [Get](Of String)(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property VARFLDIDBER_VALUEFIC As String
        Get
          Return [Get](Of String)(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property VARFLDIDBER_VALUEQMODE As String
        Get
          Return [Get](Of String)(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property VARFLDIDBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VARFLDIDBER")>
      Public Property VARFLDIDBER_VALUEDB As String
        Get
          Return [Get](Of String)(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn, value)
        End Set
      End Property
#End Region

    End Class

  End Class

End Namespace
