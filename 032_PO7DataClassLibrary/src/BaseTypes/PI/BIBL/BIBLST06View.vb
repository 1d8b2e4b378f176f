' Defines a parent table with SIGN and SIGNDATE columns, BIBLST06Table, and two child tables,
' SIGNKINDTable and SIGNTYPETable. Each child is linked from the parent's PKEY to its own REFPKEY.
' BIBLST06View sets chosen columns of all three tables side by side under prefixed names. The
' public BIBLST06Table constructor must build the children before it creates the two relations,
' and CreateView picks the view constructor that matches the parent row's runtime type. On a
' parent row, the SIGNTYPE and SIGNKIND properties read and write the first matching child row's
' VALUEDB, and add that child row if none exists yet.
Imports PatConstants
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.BIBL
  Partial Public Class BIBLST06View
    Inherits ObroFen.Data.Specialized.ModelView

    'Variables for Speed increase
    Protected _BIBLST06_SIGNColumn As ModelColumn(Of String, String) 'common
    ''' <summary>
    ''' The only Date-typed view column. BIBLST06RowView reads and writes it with Get(Of
    ''' Date)/Set(Of Date), so changing its type here means changing that property and the wrapped
    ''' SIGNDATEColumn to match.
    ''' </summary>
    Protected _BIBLST06_SIGNDATEColumn As ModelColumn(Of Date, Date) 'common
    '[SIGNKIND]
    Protected _SIGNKIND_VALUEColumn As ModelColumn(Of String, String) 'common
    ''' <summary>
    ''' Like the SIGNKIND field above, each of these stays Nothing until CreateColumns assigns it
    ''' from the SIGNKINDTable column with the same suffix, and the matching read-only property
    ''' returns the field as it stands.
    ''' </summary>
    Protected _SIGNKIND_VALUE1Column As ModelColumn(Of String, String) 'common
    Protected _SIGNKIND_VALUEDBColumn As ModelColumn(Of String, String) 'common
    Protected _SIGNKIND_VALUEFICColumn As ModelColumn(Of String, String) 'common
    Protected _SIGNKIND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String) 'common
    Protected _SIGNKIND_VALUEQMODEColumn As ModelColumn(Of String, String) 'common
    '[SIGNTYPE]
    Protected _SIGNTYPE_VALUEColumn As ModelColumn(Of String, String) 'common
    ''' <summary>
    ''' SIGNTYPE has VALUE1 to VALUE5 where SIGNKIND has only VALUE1 and VALUE2. The view mirrors
    ''' that, so adding a column to SIGNTYPETable needs a field, a CreateColumns pair and a property
    ''' here as well.
    ''' </summary>
    Protected _SIGNTYPE_VALUE1Column As ModelColumn(Of String, String) 'common
    Protected _SIGNTYPE_VALUE2Column As ModelColumn(Of String, String) 'common
    Protected _SIGNTYPE_VALUE3Column As ModelColumn(Of String, String) 'common
    Protected _SIGNTYPE_VALUE4Column As ModelColumn(Of String, String) 'common
    Protected _SIGNTYPE_VALUE5Column As ModelColumn(Of String, String) 'common
    Protected _SIGNTYPE_VALUEDBColumn As ModelColumn(Of String, String) 'common
    Protected _SIGNTYPE_VALUEFICColumn As ModelColumn(Of String, String) 'common
    Protected _SIGNTYPE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String) 'common
    Protected _SIGNTYPE_VALUEQMODEColumn As ModelColumn(Of String, String) 'common

    ''' <summary>
    ''' Declared apart from the other SIGNKIND fields and filled last in CreateColumns. Its position
    ''' among the fields does not matter, but its add order in CreateColumns decides where it sits
    ''' in Columns.
    ''' </summary>
    Protected _SIGNKIND_VALUE2Column As ModelColumn(Of String, String) 'common

    ''' <summary>
    ''' Builds the view straight over a BIBLST06Table with no parent row. BIBLST06Table.CreateView
    ''' takes this path when it is given no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BIBLST06Table)
      MyBase.New("BIBL_BIBLST06", mt)
    End Sub

    ''' <summary>
    ''' The parent-row constructors all pass the same view name, "BIBL_BIBLST06", and differ only in
    ''' the parent row type. CreateView chooses among them by testing the row with TypeOf, so a new
    ''' parent type needs both a constructor here and a branch there.
    ''' </summary>
    Public Sub New(parentRow As BIBLView.BIBLRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("BIBL_BIBLST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes the raw table row of the parent rather than its row view. CreateView tests for both
    ''' forms, so either kind of BIBL row can act as parent.
    ''' </summary>
    Public Sub New(parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("BIBL_BIBLST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A parent of the view's own kind, either a BIBLST06RowView here or a BIBLST06Row below. This
    ''' lets a BIBLST06 view sit under a row of the same table type when the relation passed in
    ''' allows it.
    ''' </summary>
    Public Sub New(parentRow As BIBLST06RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("BIBL_BIBLST06", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLST06Table.BIBLST06Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("BIBL_BIBLST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the flat column set of the view. Each ModelColumn takes a view-side name, made of the
    ''' source table name, an underscore and the column name, and pairs it with a column object of
    ''' one of the three tables. The field is stored before it is added so the properties below can
    ''' hand out the same instance.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The three tables are fetched by the names their constructors pass to MyBase.New
      ' ("BIBLST06", "SIGNKIND", "SIGNTYPE"). Renaming a table there means changing the key here
      ' too.
      Dim parenttable As BIBLST06Table = _tables.Value("BIBLST06")
      Dim SIGNKINDTable As SIGNKINDTable = _tables.Value("SIGNKIND")
      Dim SIGNTYPETable As SIGNTYPETable = _tables.Value("SIGNTYPE")

      ' From the parent table only SIGN and SIGNDATE are exposed. PKEY, REFPKEY, REFPKEYMAIN, IDX
      ' and the two USERDAT columns are not part of the view.
      _BIBLST06_SIGNColumn = New ModelColumn(Of String, String)("BIBLST06_SIGN", parenttable.SIGNColumn)
      Me.Columns.Add(_BIBLST06_SIGNColumn)
      _BIBLST06_SIGNDATEColumn = New ModelColumn(Of Date, Date)("BIBLST06_SIGNDATE", parenttable.SIGNDATEColumn)
      Me.Columns.Add(_BIBLST06_SIGNDATEColumn)
      ' SIGNKIND_VALUE wraps SIGNKINDTable.VALUE, the same data BIBLST06Row.SIGNKIND_DESC returns.
      ' The view's DisplayName for it is "SIGNKIND_DESC".
      _SIGNKIND_VALUEColumn = New ModelColumn(Of String, String)("SIGNKIND_VALUE", SIGNKINDTable.VALUEColumn)
      Me.Columns.Add(_SIGNKIND_VALUEColumn)
      _SIGNKIND_VALUE1Column = New ModelColumn(Of String, String)("SIGNKIND_VALUE1", SIGNKINDTable.VALUE1Column)
      Me.Columns.Add(_SIGNKIND_VALUE1Column)
      ' Wraps the same VALUEDB column that BIBLST06Row.SIGNKIND reads. Writing through this view
      ' column sets VALUEDB alone; it does not copy the value into VALUE or clear VALUE1/VALUE2
      ' the way the row's SIGNKIND setter does.
      _SIGNKIND_VALUEDBColumn = New ModelColumn(Of String, String)("SIGNKIND_VALUEDB", SIGNKINDTable.VALUEDBColumn)
      Me.Columns.Add(_SIGNKIND_VALUEDBColumn)
      _SIGNKIND_VALUEFICColumn = New ModelColumn(Of String, String)("SIGNKIND_VALUEFIC", SIGNKINDTable.VALUEFICColumn)
      Me.Columns.Add(_SIGNKIND_VALUEFICColumn)
      _SIGNKIND_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SIGNKIND_VALUEINFOCONDPARAM", SIGNKINDTable.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_SIGNKIND_VALUEINFOCONDPARAMColumn)
      _SIGNKIND_VALUEQMODEColumn = New ModelColumn(Of String, String)("SIGNKIND_VALUEQMODE", SIGNKINDTable.VALUEQMODEColumn)
      Me.Columns.Add(_SIGNKIND_VALUEQMODEColumn)
      ' The SIGNTYPE block follows the same pattern as SIGNKIND, with three more numbered VALUE
      ' columns. SIGNTYPE_VALUEDB mirrors BIBLST06Row.SIGNTYPE and SIGNTYPE_VALUE mirrors
      ' SIGNTYPE_DESC.
      _SIGNTYPE_VALUEColumn = New ModelColumn(Of String, String)("SIGNTYPE_VALUE", SIGNTYPETable.VALUEColumn)
      Me.Columns.Add(_SIGNTYPE_VALUEColumn)
      _SIGNTYPE_VALUE1Column = New ModelColumn(Of String, String)("SIGNTYPE_VALUE1", SIGNTYPETable.VALUE1Column)
      Me.Columns.Add(_SIGNTYPE_VALUE1Column)
      _SIGNTYPE_VALUE2Column = New ModelColumn(Of String, String)("SIGNTYPE_VALUE2", SIGNTYPETable.VALUE2Column)
      Me.Columns.Add(_SIGNTYPE_VALUE2Column)
      _SIGNTYPE_VALUE3Column = New ModelColumn(Of String, String)("SIGNTYPE_VALUE3", SIGNTYPETable.VALUE3Column)
      Me.Columns.Add(_SIGNTYPE_VALUE3Column)
      _SIGNTYPE_VALUE4Column = New ModelColumn(Of String, String)("SIGNTYPE_VALUE4", SIGNTYPETable.VALUE4Column)
      Me.Columns.Add(_SIGNTYPE_VALUE4Column)
      _SIGNTYPE_VALUE5Column = New ModelColumn(Of String, String)("SIGNTYPE_VALUE5", SIGNTYPETable.VALUE5Column)
      Me.Columns.Add(_SIGNTYPE_VALUE5Column)
      _SIGNTYPE_VALUEDBColumn = New ModelColumn(Of String, String)("SIGNTYPE_VALUEDB", SIGNTYPETable.VALUEDBColumn)
      Me.Columns.Add(_SIGNTYPE_VALUEDBColumn)
      _SIGNTYPE_VALUEFICColumn = New ModelColumn(Of String, String)("SIGNTYPE_VALUEFIC", SIGNTYPETable.VALUEFICColumn)
      Me.Columns.Add(_SIGNTYPE_VALUEFICColumn)
      _SIGNTYPE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SIGNTYPE_VALUEINFOCONDPARAM", SIGNTYPETable.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_SIGNTYPE_VALUEINFOCONDPARAMColumn)
      _SIGNTYPE_VALUEQMODEColumn = New ModelColumn(Of String, String)("SIGNTYPE_VALUEQMODE", SIGNTYPETable.VALUEQMODEColumn)
      Me.Columns.Add(_SIGNTYPE_VALUEQMODEColumn)

      ' Created after all SIGNTYPE columns, so it is the last entry added to Columns and not
      ' grouped with the other SIGNKIND columns.
      _SIGNKIND_VALUE2Column = New ModelColumn(Of String, String)("SIGNKIND_VALUE2", SIGNKINDTable.VALUE2Column)
      Me.Columns.Add(_SIGNKIND_VALUE2Column)
    End Sub

    ''' <summary>
    ''' Like every column property below, this returns the field as stored, which is Nothing if
    ''' CreateColumns has not run on this instance.
    ''' </summary>
    Public ReadOnly Property BIBLST06_SIGNColumn As ModelColumn(Of String, String)
      Get
        Return _BIBLST06_SIGNColumn
      End Get
    End Property

    Public ReadOnly Property BIBLST06_SIGNDATEColumn As ModelColumn(Of Date, Date)
      Get
        Return _BIBLST06_SIGNDATEColumn
      End Get
    End Property

    ''' <summary>
    ''' SIGNKIND properties hand out the view columns that BIBLST06RowView passes to Get and Set, so
    ''' callers can reuse them as keys for the same data.
    ''' </summary>
    Public ReadOnly Property SIGNKIND_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _SIGNKIND_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property SIGNKIND_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _SIGNKIND_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property SIGNKIND_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _SIGNKIND_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property SIGNKIND_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _SIGNKIND_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property SIGNKIND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _SIGNKIND_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property SIGNKIND_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _SIGNKIND_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' SIGNTYPE_VALUE is the view column over SIGNTYPETable.VALUE. That column is overwritten with
    ''' the raw code whenever BIBLST06Row.SIGNTYPE changes.
    ''' </summary>
    Public ReadOnly Property SIGNTYPE_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _SIGNTYPE_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property SIGNTYPE_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _SIGNTYPE_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property SIGNTYPE_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _SIGNTYPE_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property SIGNTYPE_VALUE3Column As ModelColumn(Of String, String)
      Get
        Return _SIGNTYPE_VALUE3Column
      End Get
    End Property

    Public ReadOnly Property SIGNTYPE_VALUE4Column As ModelColumn(Of String, String)
      Get
        Return _SIGNTYPE_VALUE4Column
      End Get
    End Property

    Public ReadOnly Property SIGNTYPE_VALUE5Column As ModelColumn(Of String, String)
      Get
        Return _SIGNTYPE_VALUE5Column
      End Get
    End Property

    Public ReadOnly Property SIGNTYPE_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _SIGNTYPE_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property SIGNTYPE_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _SIGNTYPE_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property SIGNTYPE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _SIGNTYPE_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property SIGNTYPE_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _SIGNTYPE_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' Returns the column that CreateColumns added last, the view's access to SIGNKINDTable.VALUE2.
    ''' </summary>
    Public ReadOnly Property SIGNKIND_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _SIGNKIND_VALUE2Column
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a BIBLST06RowView bound to this view. DirectCast throws
    ''' InvalidCastException if the inner row is not a BIBLST06Row, so the view expects rows of that
    ''' one table.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BIBLST06RowView(Me, DirectCast(innerRow, BIBLST06Table.BIBLST06Row))
    End Function

    ''' <summary>
    ''' Reports the row view type that NewRow produces, so it must change together with NewRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BIBLST06RowView)
      End Get
    End Property

    '''<summary>
    '''BIBLST06RowView Klasse
    ''' </summary>
    Partial Public Class BIBLST06RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Every property of this row view casts _container to BIBLST06View and reads or writes
      ''' through that view's column, so the row only works inside a BIBLST06View. DisplayName sets
      ''' the label shown, which is not always the property name.
      ''' </summary>
      <System.ComponentModel.DisplayName("SIGN")>
      Public Property BIBLST06_SIGN As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).BIBLST06_SIGNColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).BIBLST06_SIGNColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Reads and writes through BIBLST06_SIGNDATEColumn with the Date type arguments, matching
      ''' the Date-typed column in the view.
      ''' </summary>
      <System.ComponentModel.DisplayName("SIGNDATE")>
      Public Property BIBLST06_SIGNDATE As Date
        Get
          Return Me.Get(Of Date)(DirectCast(_container, BIBLST06View).BIBLST06_SIGNDATEColumn)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(DirectCast(_container, BIBLST06View).BIBLST06_SIGNDATEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled "SIGNKIND_DESC" although the property is SIGNKIND_VALUE, matching the BIBLST06Row
      ''' property that returns the same VALUE column.
      ''' </summary>
      <System.ComponentModel.DisplayName("SIGNKIND_DESC")>
      Public Property SIGNKIND_VALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SIGNKIND_VALUE1")>
      Public Property SIGNKIND_VALUE1 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUE1Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUE1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled "SIGNKIND", the name of the BIBLST06Row property over VALUEDB. A set here writes
      ''' only VALUEDB, whereas BIBLST06Row.SIGNKIND also copies the value to VALUE and clears
      ''' VALUE1/VALUE2 when the value changes.
      ''' </summary>
      <System.ComponentModel.DisplayName("SIGNKIND")>
      Public Property SIGNKIND_VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SIGNKIND_VALUEFIC")>
      Public Property SIGNKIND_VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SIGNKIND_VALUEINFOCONDPARAM")>
      Public Property SIGNKIND_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SIGNKIND_VALUEQMODE")>
      Public Property SIGNKIND_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled "SIGNTYPE_DESC" for the same reason as SIGNKIND_VALUE: it shows the SIGNTYPE
      ''' child's VALUE column.
      ''' </summary>
      <System.ComponentModel.DisplayName("SIGNTYPE_DESC")>
      Public Property SIGNTYPE_VALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SIGNTYPE_VALUE1")>
      Public Property SIGNTYPE_VALUE1 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUE1Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SIGNTYPE_VALUE2")>
      Public Property SIGNTYPE_VALUE2 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUE2Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUE2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SIGNTYPE_VALUE3")>
      Public Property SIGNTYPE_VALUE3 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUE3Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUE3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SIGNTYPE_VALUE4")>
      Public Property SIGNTYPE_VALUE4 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUE4Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUE4Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SIGNTYPE_VALUE5")>
      Public Property SIGNTYPE_VALUE5 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUE5Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUE5Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled "SIGNTYPE". Setting it here changes VALUEDB alone and leaves VALUE and VALUE1 to
      ''' VALUE5 as they were, unlike BIBLST06Row.SIGNTYPE.
      ''' </summary>
      <System.ComponentModel.DisplayName("SIGNTYPE")>
      Public Property SIGNTYPE_VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SIGNTYPE_VALUEFIC")>
      Public Property SIGNTYPE_VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SIGNTYPE_VALUEINFOCONDPARAM")>
      Public Property SIGNTYPE_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SIGNTYPE_VALUEQMODE")>
      Public Property SIGNTYPE_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNTYPE_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")>
      Public Property SIGNKIND_VALUE2 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUE2Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BIBLST06View).SIGNKIND_VALUE2Column, value)
        End Set
      End Property
    End Class

  End Class

  Partial Public Class BIBLST06View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' The parent table of this group, reported as BC_DOC by TableKind. Its rows carry SIGN and
    ''' SIGNDATE, and each row owns at most one SIGNTYPE and one SIGNKIND row that its properties
    ''' use, found through the child REFPKEY.
    ''' </summary>
    Public Class BIBLST06Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Flagged IsPKey. InitRow fills it with the row identifier, and each child's REFPKEY points
      ''' back to this value.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Created with 0 as its second argument, like the IDX columns of both child tables.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly SIGNColumn As ModelColumn(Of String)
      Public ReadOnly SIGNDATEColumn As ModelColumn(Of Date)


      ''' <summary>
      ''' The parameterless constructor is used by Clone. It adds columns and calls InitClass but
      ''' skips CreateChildTables and the two relations, so the instance it builds has no SIGNTYPE
      ''' or SIGNKIND children of its own.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BIBLST06")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        SIGNColumn = New ModelColumn(Of String)("SIGN")
        SIGNDATEColumn = New ModelColumn(Of Date)("SIGNDATE", Date.MinValue)

        ' Columns must be in the collection before InitClass runs, and the constructor with a
        ' parent also needs them before CreateRelation looks up PKEY by name.
        Me.AddColumns()

        'Tabellenabhängige Eigenschaft initialisieren
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' The constructor used under a BIBLTable parent. The order is columns first, then child
      ''' tables, then relations, then InitClass. The relations look up PKEY and the child REFPKEY
      ''' columns, which only exist once the earlier steps have run.
      ''' </summary>
      Public Sub New(ByVal ParentTable As BIBLView.BIBLTable)
        MyBase.New("BIBLST06", ParentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        SIGNColumn = New ModelColumn(Of String)("SIGN")
        SIGNDATEColumn = New ModelColumn(Of Date)("SIGNDATE", Date.MinValue)


        ' Adds the eight column objects created just above to this table's Columns.
        Me.AddColumns()
        ' Constructs both child tables with this table as their parent. The relations below find
        ' the children by name, so this call must stay before them.
        Me.CreateChildTables()

        ' Links this table's PKEY to SIGNTYPE.REFPKEY, the same pairing the SIGNTYPE_Row property
        ' uses when it searches the REFPKEY index for Me.PKEY.
        Me.CreateRelation("BIBLST06_SIGNTYPE", _
                          Me.Columns.Column("PKEY"), _
                          Me.Column("SIGNTYPE", "REFPKEY"), True)
        ' Links PKEY to SIGNKIND.REFPKEY in the same way for the SIGNKIND child.
        Me.CreateRelation("BIBLST06_SIGNKIND", _
                          Me.Columns.Column("PKEY"), _
                          Me.Column("SIGNKIND", "REFPKEY"), True)

        'Tabellenabhängige Eigenschaft initialisieren
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Hands InitClone an instance from the protected constructor, so the structure built for the
      ''' copy has no CreateChildTables call and no relations. Anything beyond that comes from
      ''' InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        'Clonen
        Return InitClone(New BIBLST06Table)
      End Function

      ''' <summary>
      ''' Fixes the column order of the table: PKEY, the two USERDAT columns, REFPKEY, REFPKEYMAIN,
      ''' IDX, SIGN, SIGNDATE. Both constructors call it once, after all column fields are set.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(USERDATZUIDBERColumn)
        Me.Columns.Add(USERDATAENIDBERColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(REFPKEYMAINColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(SIGNColumn)
        Me.Columns.Add(SIGNDATEColumn)
      End Sub


      ''' <summary>
      ''' The two new tables are not kept. They only need to exist with Me as parent for the name
      ''' lookups in the constructor, and derived classes can override this to build other children.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim SIGNTYPE As New SIGNTYPETable(Me)
        Dim SIGNKIND As New SIGNKINDTable(Me)
      End Sub

      ''' <summary>
      ''' Picks a view constructor from the parent row's runtime type. Nothing gives a plain table
      ''' view; the four known row types get their matching parent constructor; anything else falls
      ''' through to the base class. For example, a BIBLST06Row parent takes the fifth test and
      ''' builds a nested view.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then Return New BIBLST06View(Me)
        ' The row-view form of a type is tested before its raw-row form. Each TypeOf test names a
        ' distinct class, so the order only matters if one of these types derives from another.
        If TypeOf parentRow Is BIBLView.BIBLRowView Then Return New BIBLST06View(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
        If TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then Return New BIBLST06View(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
        If TypeOf parentRow Is BIBLST06View.BIBLST06RowView Then Return New BIBLST06View(DirectCast(parentRow, BIBLST06View.BIBLST06RowView), parentRelation)
        If TypeOf parentRow Is BIBLST06View.BIBLST06Table.BIBLST06Row Then Return New BIBLST06View(DirectCast(parentRow, BIBLST06View.BIBLST06Table.BIBLST06Row), parentRelation)
        ' Row types not listed above, for example rows of other tables, are left to the base
        ' implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function


      '''<summary>
      ''' Initialisieren von einer neuen Row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Gives each new row a primary key from its RowIdentifier, so it has a key before anyone
        ' assigns one. SIGNTYPE_Row and SIGNKIND_Row then overwrite this with a fresh GUID string.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      ''' <summary>
      ''' Builds and initialises a row but does not add it to the table. Callers must call AddRow
      ''' themselves, as the child-row properties below do.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BIBLST06Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BIBLST06Row)
        End Get
      End Property

      ''' <summary>
      ''' This table reports BC_DOC, while both child tables report BC_TABLE.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.BC_DOC
        End Get
      End Property

      ''' <summary>
      ''' A typed row of BIBLST06Table. Every column property casts _container to BIBLST06Table, so
      ''' the row must belong to that table. The SIGNTYPE and SIGNKIND properties reach into the
      ''' child tables through this row's PKEY.
      ''' </summary>
      Public Class BIBLST06Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BIBLST06Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' The key that child rows point to. Changing it after child rows exist leaves their
        ''' REFPKEY on the old value, so the REFPKEY lookup in SIGNTYPE_Row and SIGNKIND_Row no
        ''' longer finds them.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, BIBLST06Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, BIBLST06Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, BIBLST06Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, BIBLST06Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, BIBLST06Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, BIBLST06Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, BIBLST06Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, BIBLST06Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, BIBLST06Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, BIBLST06Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(Me._container, BIBLST06Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, BIBLST06Table).IDXColumn, value)
          End Set
        End Property

        Public Property SIGN() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, BIBLST06Table).SIGNColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, BIBLST06Table).SIGNColumn, value)
          End Set
        End Property

        Public Property SIGNDATE() As Date
          Get
            Return Me.[Get](Of Date)(DirectCast(Me._container, BIBLST06Table).SIGNDATEColumn)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(DirectCast(Me._container, BIBLST06Table).SIGNDATEColumn, value)
          End Set
        End Property



        ''' <summary>
        ''' Returns the SIGNTYPE child of this row and creates it if missing, so even a read changes
        ''' data. For example, reading SIGNTYPE on a row with no child adds one SIGNTYPE row whose
        ''' REFPKEY is this PKEY, and later reads find it in the index.
        ''' </summary>
        Public ReadOnly Property SIGNTYPE_Row() As SIGNTYPETable.SIGNTYPERow
          Get
            ' Gets the child table by the name given in the SIGNTYPETable constructor.
            Dim table As SIGNTYPETable = Me.GetSafeChildTableProperties("SIGNTYPE")
            ' Looks up the rows whose REFPKEY equals this row's PKEY in the index kept on
            ' REFPKEYColumn, which avoids scanning the whole child table.
            Dim Rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
            ' Count is converted to Boolean, so any nonzero count returns the first row. With two
            ' matches, only Rows(0) is ever read or written here.
            If Rows.Count Then Return DirectCast(Rows(0), SIGNTYPETable.SIGNTYPERow)
            ' NewRow gives the row a RowIdentifier key, and the next line replaces it.
            Dim resultRow As SIGNTYPETable.SIGNTYPERow = DirectCast(table.NewRow(), SIGNTYPETable.SIGNTYPERow)
            ' "N" formats the GUID as 32 hex digits with no hyphens, which gives the child a new
            ' key each time.
            resultRow.PKEY = System.Guid.NewGuid.ToString("N")
            resultRow.REFPKEY = Me.PKEY
            ' The row is added before it is returned. Without this the next read would find no
            ' match and create yet another row.
            table.AddRow(resultRow)
            Return resultRow
          End Get
        End Property

        ''' <summary>
        ''' The SIGNTYPE code of this row, held in the child's VALUEDB. Getter and setter both go
        ''' through SIGNTYPE_Row, so either one may create the child row.
        ''' </summary>
        Public Property SIGNTYPE() As String
          Get
            Return SIGNTYPE_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' The With block evaluates SIGNTYPE_Row once, so every assignment below targets the
            ' same child row.
            With SIGNTYPE_Row
              ' Writes only when the new value differs by Compare.String, so setting the same code
              ' again keeps the description and VALUE1 to VALUE5 as they are.
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE takes the raw code as well, so SIGNTYPE_DESC returns the code itself until
                ' something else overwrites VALUE. Example: with VALUEDB "A", setting "B" leaves
                ' VALUEDB and VALUE both "B".
                .VALUE = value
                ' VALUE1 to VALUE5 are cleared on each real change. VALUEFIC, VALUEQMODE and
                ' VALUEINFOCONDPARAM are left untouched.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
                .VALUE4 = Nothing
                .VALUE5 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE. After a change through the SIGNTYPE setter this equals the
        ''' code until VALUE is rewritten, and reading it creates the child row if missing.
        ''' </summary>
        Public ReadOnly Property SIGNTYPE_DESC() As String
          Get
            Return SIGNTYPE_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Same find-or-create pattern as SIGNTYPE_Row, applied to the SIGNKIND child table: first
        ''' row by REFPKEY, or a new row with a GUID key that is added before it is returned.
        ''' </summary>
        Public ReadOnly Property SIGNKIND_Row() As SIGNKINDTable.SIGNKINDRow
          Get
            Dim table As SIGNKINDTable = Me.GetSafeChildTableProperties("SIGNKIND")
            Dim Rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
            If Rows.Count Then Return DirectCast(Rows(0), SIGNKINDTable.SIGNKINDRow)
            Dim resultRow As SIGNKINDTable.SIGNKINDRow = DirectCast(table.NewRow(), SIGNKINDTable.SIGNKINDRow)
            resultRow.PKEY = System.Guid.NewGuid.ToString("N")
            resultRow.REFPKEY = Me.PKEY
            table.AddRow(resultRow)
            Return resultRow
          End Get
        End Property

        ''' <summary>
        ''' The SIGNKIND code, stored in the SIGNKIND child's VALUEDB. Both accessors go through
        ''' SIGNKIND_Row and may create that row.
        ''' </summary>
        Public Property SIGNKIND() As String
          Get
            Return SIGNKIND_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' When the value changes, the setter copies it into VALUEDB and VALUE, just as the
            ' SIGNTYPE setter does.
            With SIGNKIND_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                ' Only VALUE1 and VALUE2 are cleared because SIGNKINDTable has no VALUE3 to
                ' VALUE5. VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their values.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the SIGNKIND child, which matches the code right after a change through
        ''' SIGNKIND.
        ''' </summary>
        Public ReadOnly Property SIGNKIND_DESC() As String
          Get
            Return SIGNKIND_Row.VALUE
          End Get
        End Property


      End Class

    End Class

  End Class

  Partial Public Class BIBLST06View
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' A child table of BIBLST06Table, reported as BC_TABLE. Each parent row uses one row of it,
    ''' linked through REFPKEY, and its columns are exposed in BIBLST06View under the SIGNKIND_
    ''' prefix.
    ''' </summary>
    Public Class SIGNKINDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Holds the parent row's PKEY. The parent's REFPKEY index lookup and the BIBLST06_SIGNKIND
      ''' relation both rely on it.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)


      ''' <summary>
      ''' Used by Clone. It builds the same columns as the parent constructor but does not attach
      ''' the table to a parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("SIGNKIND")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ModelColumn(Of String)("VALUE1")
        VALUE2Column = New ModelColumn(Of String)("VALUE2")

        Me.AddColumns()

        'Tabellenabhängige Eigenschaft initialisieren
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Called from BIBLST06Table.CreateChildTables. The name "SIGNKIND" passed here is the one
      ''' the parent uses in CreateRelation, GetSafeChildTableProperties and the view's _tables
      ''' lookup.
      ''' </summary>
      Public Sub New(ParentTable As BIBLST06View.BIBLST06Table)
        MyBase.New("SIGNKIND", ParentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ModelColumn(Of String)("VALUE1")
        VALUE2Column = New ModelColumn(Of String)("VALUE2")

        Me.AddColumns()


        'Tabellenabhängige Eigenschaft initialisieren
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Builds the copy from the parameterless constructor, so it is not attached to a parent
      ''' table by this code.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New SIGNKINDTable)
      End Function

      ''' <summary>
      ''' Fixes the column order. VALUEDB, VALUE1 and VALUE2 come after VALUE and the three VALUE*
      ''' lookup columns.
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
        Me.Columns.Add(VALUE1Column)
        Me.Columns.Add(VALUE2Column)
      End Sub

      '''<summary>
      ''' Initialisieren von einer neuen Row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Uses the row identifier as the initial PKEY. SIGNKIND_Row replaces it with a GUID right
        ' after NewRow.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      ''' <summary>
      ''' Returns an unattached row; SIGNKIND_Row adds it with AddRow after setting PKEY and
      ''' REFPKEY.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New SIGNKINDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(SIGNKINDRow)
        End Get
      End Property

      ''' <summary>
      ''' Both child tables report BC_TABLE, unlike the BC_DOC parent.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.BC_TABLE
        End Get
      End Property

      ''' <summary>
      ''' Typed row of SIGNKINDTable. Each property casts _container to SIGNKINDTable and reads or
      ''' writes the matching column.
      ''' </summary>
      Public Class SIGNKINDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As SIGNKINDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNKINDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNKINDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNKINDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNKINDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(Me._container, SIGNKINDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, SIGNKINDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNKINDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNKINDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNKINDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNKINDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNKINDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNKINDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNKINDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNKINDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The stored code that BIBLST06Row.SIGNKIND reads. Its setter there also resets VALUE,
        ''' VALUE1 and VALUE2 on change.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNKINDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNKINDTable).VALUEDBColumn, value)
          End Set
        End Property

        Public Property VALUE1() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNKINDTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNKINDTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNKINDTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNKINDTable).VALUE2Column, value)
          End Set
        End Property

      End Class
    End Class

  End Class

  Partial Public Class BIBLST06View
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' The second child table of BIBLST06Table, shaped like SIGNKINDTable plus VALUE3 to VALUE5. It
    ''' is reached from the parent through REFPKEY and the BIBLST06_SIGNTYPE relation.
    ''' </summary>
    Public Class SIGNTYPETable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)
      Public ReadOnly VALUE3Column As ModelColumn(Of String)
      Public ReadOnly VALUE4Column As ModelColumn(Of String)
      Public ReadOnly VALUE5Column As ModelColumn(Of String)


      ''' <summary>
      ''' Used by Clone. It builds all thirteen columns but attaches to no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("SIGNTYPE")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ModelColumn(Of String)("VALUE1")
        VALUE2Column = New ModelColumn(Of String)("VALUE2")
        VALUE3Column = New ModelColumn(Of String)("VALUE3")
        VALUE4Column = New ModelColumn(Of String)("VALUE4")
        VALUE5Column = New ModelColumn(Of String)("VALUE5")

        Me.AddColumns()

        'Tabellenabhängige Eigenschaft initialisieren
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Called from BIBLST06Table.CreateChildTables. The name "SIGNTYPE" here must match the
      ''' parent's CreateRelation call, the GetSafeChildTableProperties call and the view's _tables
      ''' key.
      ''' </summary>
      Public Sub New(ParentTable As BIBLST06View.BIBLST06Table)
        MyBase.New("SIGNTYPE", ParentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ModelColumn(Of String)("VALUE1")
        VALUE2Column = New ModelColumn(Of String)("VALUE2")
        VALUE3Column = New ModelColumn(Of String)("VALUE3")
        VALUE4Column = New ModelColumn(Of String)("VALUE4")
        VALUE5Column = New ModelColumn(Of String)("VALUE5")

        Me.AddColumns()


        'Tabellenabhängige Eigenschaft initialisieren
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' The copy comes from the parameterless constructor and, in this code, has no parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New SIGNTYPETable)
      End Function

      ''' <summary>
      ''' Fixes the column order, with VALUE1 to VALUE5 last. The SIGNTYPE setter on the parent row
      ''' clears exactly those five.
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
        Me.Columns.Add(VALUE1Column)
        Me.Columns.Add(VALUE2Column)
        Me.Columns.Add(VALUE3Column)
        Me.Columns.Add(VALUE4Column)
        Me.Columns.Add(VALUE5Column)
      End Sub

      '''<summary>
      ''' Initialisieren von einer neuen Row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Sets the initial PKEY from the row identifier. SIGNTYPE_Row then overwrites it with a
        ' hyphen-free GUID.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      ''' <summary>
      ''' Like the other tables, it returns a row that is not yet added. The caller must call
      ''' AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New SIGNTYPERow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(SIGNTYPERow)
        End Get
      End Property

      ''' <summary>
      ''' Reported as BC_TABLE, the same as SIGNKINDTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.BC_TABLE
        End Get
      End Property

      ''' <summary>
      ''' Typed row of SIGNTYPETable. Its properties cast _container to SIGNTYPETable, so the row
      ''' must belong to that table.
      ''' </summary>
      Public Class SIGNTYPERow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As SIGNTYPETable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNTYPETable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNTYPETable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNTYPETable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNTYPETable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(Me._container, SIGNTYPETable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, SIGNTYPETable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNTYPETable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNTYPETable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNTYPETable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNTYPETable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNTYPETable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNTYPETable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNTYPETable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNTYPETable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The code that BIBLST06Row.SIGNTYPE reads and compares with Compare.String before it
        ''' writes.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNTYPETable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNTYPETable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 to VALUE5 are all set to Nothing whenever BIBLST06Row.SIGNTYPE assigns a
        ''' different code.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNTYPETable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNTYPETable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNTYPETable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNTYPETable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNTYPETable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNTYPETable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNTYPETable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNTYPETable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5() As String
          Get
            Return Me.[Get](Of String)(DirectCast(Me._container, SIGNTYPETable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SIGNTYPETable).VALUE5Column, value)
          End Set
        End Property

      End Class
    End Class

  End Class

End Namespace
