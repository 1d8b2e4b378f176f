' Typed data model for a record whose values are held in seven child tables, each linked back to
' the record by REFPKEY. BV_LZYBERTable creates those child tables and ties each child's REFPKEY
' to its own PKEY with a named relation. BV_LZYBERRow reads and writes a child's VALUEDB and VALUE
' through properties that find the matching child row, or create it on the first read.
' BV_LZYBERView flattens the children into one row shape of 35 string columns, five per child,
' which BV_LZYBERRowView reads and writes. The view can only build its columns once the child
' tables exist under their expected names.
Namespace BaseTypes.P6.TALA

  Partial Public Class BV_LZYBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These 35 fields form seven groups of five, one group per child table, in the same order that
    ''' CreateColumns creates and adds them. CreateColumns is the only method here that assigns
    ''' them, so each field stays Nothing until that override has run. The public read-only
    ''' properties further down return them unchanged.
    ''' </summary>
    Protected _LZYBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The LZYALGOBER group mirrors the LZYBER group above, column for column, but is filled from
    ''' the LZYALGOBER child table.
    ''' </summary>
    Protected _LZYALGOBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYALGOBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYALGOBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYALGOBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYALGOBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYBASTGBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYBASTGBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYBASTGBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYBASTGBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYBASTGBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The LZYNLZYBER group is filled from the child table registered under that name. Its field
    ''' names must stay in step with the accessor properties and the row view properties that read
    ''' them.
    ''' </summary>
    Protected _LZYNLZYBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYNLZYBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYNLZYBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYNLZYBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYNLZYBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYZTDIFFBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYZTDIFFBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYZTDIFFBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYZTDIFFBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYZTDIFFBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYZTEINHBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYZTEINHBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYZTEINHBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYZTEINHBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LZYZTEINHBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The FRTINDIABER group is the last of the seven and is also the last block CreateColumns
    ''' adds, so its five columns sit at the end of Columns.
    ''' </summary>
    Protected _FRTINDIABER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FRTINDIABER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FRTINDIABER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FRTINDIABER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FRTINDIABER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds the view directly over a BV_LZYBERTable, with no parent row.
    ''' BV_LZYBERTable.CreateView picks this overload when it is called with a Nothing parent row.
    ''' All five constructors pass the same view name, "TALA_BV_LZYBER", and differ only in what
    ''' scopes the view.
    ''' </summary>
    Public Sub New(ByVal mt As BV_LZYBERView.BV_LZYBERTable)
      MyBase.New("TALA_BV_LZYBER", mt)
    End Sub

    ''' <summary>
    ''' Scopes the view to a TALA parent row view and the relation leading from it. CreateView
    ''' chooses this overload when the parent row's runtime type is TALAView.TALARowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("TALA_BV_LZYBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but the parent is a TALA table row rather than a row view.
    ''' CreateView tests for the row view type before this one.
    ''' </summary>
    Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("TALA_BV_LZYBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a BV_LZYBER row view act as the parent row of a BV_LZYBER view. The caller supplies the
    ''' relation, so the scoping depends entirely on which relation is passed.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_LZYBERView.BV_LZYBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("TALA_BV_LZYBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a BV_LZYBERRow from the parent table as the parent row. This is the last typed
    ''' overload CreateView tries before it defers to the base class.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("TALA_BV_LZYBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the flattened columns. For each of the seven child tables in turn, it wraps that
    ''' table's VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB columns in a
    ''' ModelColumn(Of String, String). Each view column is named with the child table name, an
    ''' underscore, then the source column name: LZYZTDIFFBER plus VALUEQMODE gives
    ''' "LZYZTDIFFBER_VALUEQMODE". Each field is assigned before it is added, so the accessor
    ''' properties and Columns hold the same objects. The Add order fixes the column order in
    ''' Columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' Child tables are fetched by the same name strings their constructors pass to the base
      ' class, such as "LZYBER". If a table is stored under another type, DirectCast throws
      ' InvalidCastException. If a lookup yields Nothing, the cast passes it through and the first
      ' VALUEColumn access below throws NullReferenceException.
      Dim LZYBERTab As BV_LZYBERView.LZYBERTable = _
        DirectCast(Me._tables.Value("LZYBER"), BV_LZYBERView.LZYBERTable)
      Dim LZYALGOBERTab As BV_LZYBERView.LZYALGOBERTable = _
        DirectCast(Me._tables.Value("LZYALGOBER"), BV_LZYBERView.LZYALGOBERTable)
      Dim LZYBASTGBERTab As BV_LZYBERView.LZYBASTGBERTable = _
        DirectCast(Me._tables.Value("LZYBASTGBER"), BV_LZYBERView.LZYBASTGBERTable)
      Dim LZYNLZYBERTab As BV_LZYBERView.LZYNLZYBERTable = _
        DirectCast(Me._tables.Value("LZYNLZYBER"), BV_LZYBERView.LZYNLZYBERTable)
      Dim LZYZTDIFFBERTab As BV_LZYBERView.LZYZTDIFFBERTable = _
        DirectCast(Me._tables.Value("LZYZTDIFFBER"), BV_LZYBERView.LZYZTDIFFBERTable)
      Dim LZYZTEINHBERTab As BV_LZYBERView.LZYZTEINHBERTable = _
        DirectCast(Me._tables.Value("LZYZTEINHBER"), BV_LZYBERView.LZYZTEINHBERTable)
      ' FRTINDIABER is looked up last, but the order of these seven lookups does not matter. Only
      ' the Columns.Add sequence below fixes the column positions.
      Dim FRTINDIABERTab As BV_LZYBERView.FRTINDIABERTable = _
        DirectCast(Me._tables.Value("FRTINDIABER"), BV_LZYBERView.FRTINDIABERTable)

      ' The source passed here is the child table's own VALUE column object, not a copy of it.
      ' BV_LZYBERRowView.LZYBER_VALUE reads this column and carries the display name
      ' "LZYBER_DESC". That matches BV_LZYBERRow.LZY_DESC, which also returns the child row's
      ' VALUE.
      _LZYBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYBER_VALUE", LZYBERTab.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYBER_VALUEColumn)

      ' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are only passed through to the view in this
      ' file. No property on BV_LZYBERRow reads or writes them, so they change only through the
      ' row view or the child row's own typed properties.
      _LZYBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYBER_VALUEFIC", LZYBERTab.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYBER_VALUEFICColumn)

      _LZYBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYBER_VALUEQMODE", LZYBERTab.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYBER_VALUEQMODEColumn)

      _LZYBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYBER_VALUEINFOCONDPARAM", LZYBERTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYBER_VALUEINFOCONDPARAMColumn)

      ' VALUEDB is the column that BV_LZYBERRow.LZY reads and writes. The row view shows it under
      ' the bare display name "LZYBER", while the VALUE column is shown with a _DESC suffix.
      _LZYBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYBER_VALUEDB", LZYBERTab.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYBER_VALUEDBColumn)

      ' The LZYALGOBER block repeats the LZYBER pattern against the table registered as
      ' "LZYALGOBER". Each name string must equal its field name without the leading underscore
      ' and the trailing "Column", because the row view's display names reuse those prefixes.
      _LZYALGOBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYALGOBER_VALUE", LZYALGOBERTab.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYALGOBER_VALUEColumn)

      _LZYALGOBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYALGOBER_VALUEFIC", LZYALGOBERTab.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYALGOBER_VALUEFICColumn)

      _LZYALGOBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYALGOBER_VALUEQMODE", LZYALGOBERTab.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYALGOBER_VALUEQMODEColumn)

      _LZYALGOBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYALGOBER_VALUEINFOCONDPARAM", LZYALGOBERTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYALGOBER_VALUEINFOCONDPARAMColumn)

      _LZYALGOBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYALGOBER_VALUEDB", LZYALGOBERTab.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYALGOBER_VALUEDBColumn)

      ' The LZYBASTGBER block is built the same way. If a column is renamed in the child table
      ' class, both the source reference and the name string here must change together.
      _LZYBASTGBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYBASTGBER_VALUE", LZYBASTGBERTab.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYBASTGBER_VALUEColumn)

      _LZYBASTGBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYBASTGBER_VALUEFIC", LZYBASTGBERTab.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYBASTGBER_VALUEFICColumn)

      _LZYBASTGBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYBASTGBER_VALUEQMODE", LZYBASTGBERTab.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYBASTGBER_VALUEQMODEColumn)

      _LZYBASTGBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYBASTGBER_VALUEINFOCONDPARAM", LZYBASTGBERTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYBASTGBER_VALUEINFOCONDPARAMColumn)

      _LZYBASTGBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYBASTGBER_VALUEDB", LZYBASTGBERTab.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYBASTGBER_VALUEDBColumn)

      ' The LZYNLZYBER block wraps the columns of the table created by CreateChildTables under
      ' that name. The relation BV_LZYBER_LZYNLZYBER links that table's REFPKEY to the parent
      ' PKEY.
      _LZYNLZYBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYNLZYBER_VALUE", LZYNLZYBERTab.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYNLZYBER_VALUEColumn)

      _LZYNLZYBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYNLZYBER_VALUEFIC", LZYNLZYBERTab.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYNLZYBER_VALUEFICColumn)

      _LZYNLZYBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYNLZYBER_VALUEQMODE", LZYNLZYBERTab.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYNLZYBER_VALUEQMODEColumn)

      _LZYNLZYBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYNLZYBER_VALUEINFOCONDPARAM", LZYNLZYBERTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYNLZYBER_VALUEINFOCONDPARAMColumn)

      _LZYNLZYBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYNLZYBER_VALUEDB", LZYNLZYBERTab.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYNLZYBER_VALUEDBColumn)

      ' The LZYZTDIFFBER block. Like every block here, it passes two Nothing arguments after the
      ' source column, exactly as the other 34 constructions do.
      _LZYZTDIFFBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYZTDIFFBER_VALUE", LZYZTDIFFBERTab.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYZTDIFFBER_VALUEColumn)

      _LZYZTDIFFBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYZTDIFFBER_VALUEFIC", LZYZTDIFFBERTab.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYZTDIFFBER_VALUEFICColumn)

      _LZYZTDIFFBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYZTDIFFBER_VALUEQMODE", LZYZTDIFFBERTab.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYZTDIFFBER_VALUEQMODEColumn)

      _LZYZTDIFFBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYZTDIFFBER_VALUEINFOCONDPARAM", LZYZTDIFFBERTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYZTDIFFBER_VALUEINFOCONDPARAMColumn)

      _LZYZTDIFFBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYZTDIFFBER_VALUEDB", LZYZTDIFFBERTab.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYZTDIFFBER_VALUEDBColumn)

      ' The LZYZTEINHBER block. Its five columns come sixth in each group order, between
      ' LZYZTDIFFBER and FRTINDIABER.
      _LZYZTEINHBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYZTEINHBER_VALUE", LZYZTEINHBERTab.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYZTEINHBER_VALUEColumn)

      _LZYZTEINHBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYZTEINHBER_VALUEFIC", LZYZTEINHBERTab.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYZTEINHBER_VALUEFICColumn)

      _LZYZTEINHBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYZTEINHBER_VALUEQMODE", LZYZTEINHBERTab.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYZTEINHBER_VALUEQMODEColumn)

      _LZYZTEINHBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYZTEINHBER_VALUEINFOCONDPARAM", LZYZTEINHBERTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYZTEINHBER_VALUEINFOCONDPARAMColumn)

      _LZYZTEINHBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "LZYZTEINHBER_VALUEDB", LZYZTEINHBERTab.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(Me._LZYZTEINHBER_VALUEDBColumn)

      ' The FRTINDIABER block closes the method. With it, Columns holds 35 view columns, numbered
      ' 0 to 34 if counted from the first Add.
      _FRTINDIABER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "FRTINDIABER_VALUE", FRTINDIABERTab.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._FRTINDIABER_VALUEColumn)

      _FRTINDIABER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "FRTINDIABER_VALUEFIC", FRTINDIABERTab.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(Me._FRTINDIABER_VALUEFICColumn)

      _FRTINDIABER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "FRTINDIABER_VALUEQMODE", FRTINDIABERTab.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._FRTINDIABER_VALUEQMODEColumn)

      _FRTINDIABER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "FRTINDIABER_VALUEINFOCONDPARAM", FRTINDIABERTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(Me._FRTINDIABER_VALUEINFOCONDPARAMColumn)

      ' The last Add. Any column added after this line would appear after FRTINDIABER_VALUEDB in
      ' Columns.
      _FRTINDIABER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)( _
        "FRTINDIABER_VALUEDB", FRTINDIABERTab.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(Me._FRTINDIABER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' These read-only accessors return the fields that CreateColumns filled. BV_LZYBERRowView
    ''' reaches every column through them rather than looking columns up by name, so renaming one
    ''' here breaks the matching row view property at compile time.
    ''' </summary>
    Public ReadOnly Property LZYBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property LZYBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property LZYBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property LZYBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' Returns the view column over LZYBER's VALUEDB, which is the value that BV_LZYBERRow.LZY
    ''' exposes on the table side.
    ''' </summary>
    Public ReadOnly Property LZYBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The LZYALGOBER accessors follow. Each returns the field of the same name with a leading
    ''' underscore, unchanged.
    ''' </summary>
    Public ReadOnly Property LZYALGOBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYALGOBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property LZYALGOBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYALGOBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property LZYALGOBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYALGOBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property LZYALGOBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYALGOBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property LZYALGOBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYALGOBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The LZYBASTGBER accessors. Like the others, they return Nothing if read before CreateColumns
    ''' has assigned their fields.
    ''' </summary>
    Public ReadOnly Property LZYBASTGBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYBASTGBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property LZYBASTGBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYBASTGBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property LZYBASTGBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYBASTGBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property LZYBASTGBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYBASTGBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property LZYBASTGBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYBASTGBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The LZYNLZYBER accessors, read by the LZYNLZYBER_* properties of BV_LZYBERRowView.
    ''' </summary>
    Public ReadOnly Property LZYNLZYBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYNLZYBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property LZYNLZYBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYNLZYBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property LZYNLZYBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYNLZYBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property LZYNLZYBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYNLZYBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property LZYNLZYBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYNLZYBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The LZYZTDIFFBER accessors, in the same VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
    ''' VALUEDB order as their fields.
    ''' </summary>
    Public ReadOnly Property LZYZTDIFFBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYZTDIFFBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property LZYZTDIFFBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYZTDIFFBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property LZYZTDIFFBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYZTDIFFBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property LZYZTDIFFBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYZTDIFFBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property LZYZTDIFFBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYZTDIFFBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The LZYZTEINHBER accessors. The VALUEDB one at the end of this group is the view-side
    ''' counterpart of BV_LZYBERRow.LZYZTEINH.
    ''' </summary>
    Public ReadOnly Property LZYZTEINHBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYZTEINHBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property LZYZTEINHBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYZTEINHBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property LZYZTEINHBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYZTEINHBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property LZYZTEINHBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYZTEINHBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property LZYZTEINHBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._LZYZTEINHBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The FRTINDIABER accessors, which are the last group. Their VALUE column backs the row view
    ''' property shown as "FRTINDIABER_DESC".
    ''' </summary>
    Public ReadOnly Property FRTINDIABER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._FRTINDIABER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property FRTINDIABER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._FRTINDIABER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property FRTINDIABER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._FRTINDIABER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property FRTINDIABER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._FRTINDIABER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property FRTINDIABER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._FRTINDIABER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a BV_LZYBERRowView bound to this view, so that row view's _container
    ''' cast back to BV_LZYBERView succeeds. The inner row must be a BV_LZYBERRow, such as one from
    ''' BV_LZYBERTable.NewRow. A row of any other type makes DirectCast throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function _
    NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) _
    As ObroFen.Data.ModelRowBase
      Return New BV_LZYBERView.BV_LZYBERRowView(Me, _
                                                DirectCast(innerRow, BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view type that NewRow actually creates. The two must agree, so a change to
    ''' the wrapper class in NewRow must be made here as well.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BV_LZYBERView.BV_LZYBERRowView)
      End Get
    End Property

    ''' <summary>
    ''' The parent table of the record. It has only the key columns PKEY, REFPKEY and IDX, and it
    ''' owns the seven child tables that hold the values. TableKind reports it as Virtual, while
    ''' each child table reports Standalone.
    ''' </summary>
    Public Class BV_LZYBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The primary key column, marked with IsPKey. InitRow fills it with the row's RowIdentifier,
      ''' and the child-row getters in BV_LZYBERRow copy it into each child's REFPKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY is created with Nothing as its default. IDX is an Integer column with default 0.
      ''' BV_LZYBERRow gives both typed accessors, but nothing in this table sets them.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      ''' <summary>
      ''' Clone is the caller of this constructor in this file. It adds the three key columns and
      ''' calls InitClass, but creates no child tables and no relations before the new instance is
      ''' passed to InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_LZYBER")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Full construction under a TALA parent table, in an order each step depends on. AddColumns
      ''' runs first so Columns.Column("PKEY") resolves. CreateChildTables runs next so each
      ''' Column(childName, "REFPKEY") lookup can find its table. InitClass runs only after all
      ''' seven relations exist.
      ''' </summary>
      Public Sub New(ByVal parentTable As TALAView.TALATable)
        MyBase.New("BV_LZYBER", parentTable)
        AddColumns()
        CreateChildTables()
        ' Each relation goes from this table's PKEY to one child's REFPKEY and is named
        ' "BV_LZYBER_" plus the child table name, for example "BV_LZYBER_LZYBER". The final True
        ' is passed identically for all seven. The child-row getters in BV_LZYBERRow keep to the
        ' same link by writing the parent PKEY into each child row they create.
        CreateRelation("BV_LZYBER_LZYBER", Columns.Column("PKEY"), Column("LZYBER", "REFPKEY"), True)
        CreateRelation("BV_LZYBER_LZYALGOBER", Columns.Column("PKEY"), Column("LZYALGOBER", "REFPKEY"), True)
        CreateRelation("BV_LZYBER_LZYBASTGBER", Columns.Column("PKEY"), Column("LZYBASTGBER", "REFPKEY"), True)
        ' The child table name given to Column must match the name that table's constructor passes
        ' to its base class, here "LZYNLZYBER". A mismatch leaves this lookup without a table to
        ' resolve against.
        CreateRelation("BV_LZYBER_LZYNLZYBER", Columns.Column("PKEY"), Column("LZYNLZYBER", "REFPKEY"), True)
        CreateRelation("BV_LZYBER_LZYZTDIFFBER", Columns.Column("PKEY"), Column("LZYZTDIFFBER", "REFPKEY"), True)
        CreateRelation("BV_LZYBER_LZYZTEINHBER", Columns.Column("PKEY"), Column("LZYZTEINHBER", "REFPKEY"), True)
        ' The seventh and last relation. The view's CreateColumns expects all seven child tables,
        ' so removing one here without changing CreateColumns would leave its lookup there
        ' unresolved.
        CreateRelation("BV_LZYBER_FRTINDIABER", Columns.Column("PKEY"), Column("FRTINDIABER", "REFPKEY"), True)
        ' InitClass is the final step in both constructors, running after the columns (and here
        ' also the child tables and relations) are in place.
        Me.InitClass()

      End Sub

      ''' <summary>
      ''' Clones through the protected constructor. The new instance therefore starts with only the
      ''' three key columns, and whatever else it gets comes from InitClone in the base class.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_LZYBERView.BV_LZYBERTable())
      End Function

      ''' <summary>
      ''' Adds the key columns in the fixed order PKEY, REFPKEY, IDX. Both constructors call this
      ''' before anything that looks columns up.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
      End Sub

      ''' <summary>
      ''' Creates the seven child tables, each given this table as its parent. The locals are
      ''' dropped when the method ends, and later code finds these tables only by name: the
      ''' relations in the constructor, the view's _tables lookups and the row's
      ''' GetSafeChildTableProperties calls. This method is Overridable, but the constructor that
      ''' calls it goes on to create relations naming all seven tables.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        ' Each child table's constructor receives Me and passes it, together with the table's
        ' fixed name, to the ModelTable base constructor. That base constructor is the only link
        ' created between parent and child here.
        Dim LZYBERTab As New BV_LZYBERView.LZYBERTable(Me)
        Dim LZYALGOBERTab As New BV_LZYBERView.LZYALGOBERTable(Me)
        Dim LZYBASTGBERTab As New BV_LZYBERView.LZYBASTGBERTable(Me)
        Dim LZYNLZYBERTab As New BV_LZYBERView.LZYNLZYBERTable(Me)
        Dim LZYZTDIFFBERTab As New BV_LZYBERView.LZYZTDIFFBERTable(Me)
        Dim LZYZTEINHBERTab As New BV_LZYBERView.LZYZTEINHBERTable(Me)
        Dim FRTINDIABERTab As New BV_LZYBERView.FRTINDIABERTable(Me)

      End Sub

      ''' <summary>
      ''' Chooses a BV_LZYBERView constructor from the runtime type of parentRow. With Nothing, it
      ''' returns a view over this table alone. Otherwise it tries the four known parent row types
      ''' in order, and the first match wins. Any other type falls through to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function _
      CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, _
                 ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' With no parent row, the parentRelation argument is ignored and the view covers this
        ' table as a whole.
        If (parentRow Is Nothing) Then
          Return New BV_LZYBERView(Me)
        Else
          ' The TALA row view is tested before the TALA table row, and the BV_LZYBER row view
          ' before the BV_LZYBER row. Each test checks one concrete type, so reordering them
          ' changes nothing unless one type derives from another.
          If (TypeOf parentRow Is TALAView.TALARowView) Then
            Return New BV_LZYBERView(DirectCast(parentRow, TALAView.TALARowView), parentRelation)
          End If
          If (TypeOf parentRow Is TALAView.TALATable.TALARow) Then
            Return New BV_LZYBERView(DirectCast(parentRow, TALAView.TALATable.TALARow), parentRelation)
          End If
          If (TypeOf parentRow Is BV_LZYBERView.BV_LZYBERRowView) Then
            Return New BV_LZYBERView(DirectCast(parentRow, BV_LZYBERView.BV_LZYBERRowView), parentRelation)
          End If
          If (TypeOf parentRow Is BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow) Then
            Return New BV_LZYBERView(DirectCast(parentRow, BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow), parentRelation)
          End If
          ' Parent row types not listed above, for example rows of some other table, are handled
          ' by ModelTable.CreateView rather than by a BV_LZYBERView constructor.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Gives every new row a key at once by copying its RowIdentifier into the primary key
      ''' column. The parent row's PKEY keeps this value, and it is what the child-row getters write
      ''' into each child's REFPKEY.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) _
     As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates the typed row and runs it through InitRow, so rows from NewRow already have a
      ''' primary key. Callers still have to add the row to the table themselves.
      ''' </summary>
      Public Overrides Function _
      NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow(Me))
      End Function

      ''' <summary>
      ''' Must name the same type that NewRow constructs.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this parent table as Virtual, unlike its seven child tables, which each return
      ''' Standalone.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Virtual
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the parent table. Besides the key accessors, it exposes each child table
      ''' through a get-or-create row property, a code property over VALUEDB and a read-only _DESC
      ''' property over VALUE.
      ''' </summary>
      Public Class BV_LZYBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_LZYBERView.BV_LZYBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Every accessor casts _container to BV_LZYBERTable to reach the typed column object. A
        ''' BV_LZYBERRow only works while its container is that table type, and the cast throws
        ''' otherwise.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.BV_LZYBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.BV_LZYBERTable).PKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY on the parent row is read and written only through this accessor. Nothing in
        ''' BV_LZYBERRow sets it.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.BV_LZYBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.BV_LZYBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is stored as Integer and defaults to 0 according to its column declaration.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.BV_LZYBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.BV_LZYBERTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Returns this record's LZYBER child row, creating one on the first read. It looks up
        ''' LZYBER rows whose REFPKEY equals this row's PKEY. For example, with PKEY "P1" and one
        ''' LZYBER row with REFPKEY "P1", that row is returned. With none, a row with a new GUID key
        ''' and REFPKEY "P1" is added and returned. Reading this property can therefore change the
        ''' LZYBER table.
        ''' </summary>
        Public ReadOnly Property LZYBER_Row() As BV_LZYBERView.LZYBERTable.LZYBERRow
          Get

            ' Resolves the child table by the same name used by the relation and by
            ' CreateChildTables. The DirectCast throws if the table found is of another type.
            Dim rowTable As BV_LZYBERView.LZYBERTable = _
              DirectCast(Me.GetSafeChildTableProperties("LZYBER"), BV_LZYBERView.LZYBERTable)
            ' Uses the index on the child's REFPKEY column, keyed by a one-element array holding
            ' this row's PKEY. The lookup runs again on every call, because the property keeps no
            ' reference to the row it returns.
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = _
              rowTable.IndexContainer.GetIndex( _
                rowTable.REFPKEYColumn).Rows(New Object() {Me.PKEY})

            Dim rowObject As BV_LZYBERView.LZYBERTable.LZYBERRow
            ' If several child rows share this REFPKEY, only the first one in the collection is
            ' used. Writes through LZY then go to that row alone.
            If (rows.Count <> 0) Then
              rowObject = DirectCast(rows(0), BV_LZYBERView.LZYBERTable.LZYBERRow)
            Else
              ' NewRow runs the child table's InitRow, which sets PKEY to the row identifier. The
              ' next line then replaces it with a new GUID in "N" format, which is 32 hex digits
              ' without hyphens or braces.
              rowObject = DirectCast(rowTable.NewRow, BV_LZYBERView.LZYBERTable.LZYBERRow)
              rowObject.PKEY = System.Guid.NewGuid.ToString("N")
              ' Setting REFPKEY before AddRow means the row is already linked to this parent when
              ' it enters the table. The next call finds it through the same REFPKEY value instead
              ' of creating another row.
              rowObject.REFPKEY = Me.PKEY
              rowTable.AddRow(rowObject)
            End If
            Return rowObject

          End Get
        End Property

        ''' <summary>
        ''' Gets or sets the LZYBER child's VALUEDB. Both directions go through LZYBER_Row, so
        ''' merely reading LZY on a record with no LZYBER row adds one.
        ''' </summary>
        Public Property LZY() As String
          Get
            Return Me.LZYBER_Row.VALUEDB
          End Get
          Set(ByVal vValue As String)
            With Me.LZYBER_Row
              ' Writes only when CommonFunctions.Compare.String reports a difference, and then
              ' sets VALUEDB and VALUE to the same string. Suppose VALUEDB is "A" and VALUE is
              ' "Alpha". Setting "A" changes nothing, so LZY_DESC stays "Alpha". Setting "B" makes
              ' both "B".
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, vValue) Then
                .VALUEDB = vValue
                .VALUE = vValue
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE, which LZY's setter overwrites with the code on every change.
        ''' This property has no setter, so VALUE can take a different text only through the child
        ''' row or the view's LZYBER_VALUE column.
        ''' </summary>
        Public ReadOnly Property LZY_DESC() As String
          Get
            Return Me.LZYBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create lookup as LZYBER_Row, run against the LZYALGOBER table. The link it
        ''' relies on is the relation BV_LZYBER_LZYALGOBER from this PKEY to that table's REFPKEY.
        ''' </summary>
        Public ReadOnly Property LZYALGOBER_Row() As BV_LZYBERView.LZYALGOBERTable.LZYALGOBERRow
          Get

            Dim rowTable As BV_LZYBERView.LZYALGOBERTable = _
              DirectCast(Me.GetSafeChildTableProperties("LZYALGOBER"), BV_LZYBERView.LZYALGOBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = _
              rowTable.IndexContainer.GetIndex( _
                rowTable.REFPKEYColumn).Rows(New Object() {Me.PKEY})

            Dim rowObject As BV_LZYBERView.LZYALGOBERTable.LZYALGOBERRow
            If (rows.Count <> 0) Then
              rowObject = DirectCast(rows(0), BV_LZYBERView.LZYALGOBERTable.LZYALGOBERRow)
            Else
              ' The created LZYALGOBER row gets a new GUID key, and this row's PKEY as REFPKEY,
              ' before it is added.
              rowObject = DirectCast(rowTable.NewRow, BV_LZYBERView.LZYALGOBERTable.LZYALGOBERRow)
              rowObject.PKEY = System.Guid.NewGuid.ToString("N")
              rowObject.REFPKEY = Me.PKEY
              rowTable.AddRow(rowObject)
            End If
            Return rowObject

          End Get
        End Property

        ''' <summary>
        ''' Code property over LZYALGOBER's VALUEDB. The With block calls LZYALGOBER_Row once, so
        ''' the comparison and both writes act on the same child row.
        ''' </summary>
        Public Property LZYALGO() As String
          Get
            Return Me.LZYALGOBER_Row.VALUEDB
          End Get
          Set(ByVal vValue As String)
            With Me.LZYALGOBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, vValue) Then
                .VALUEDB = vValue
                .VALUE = vValue
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads LZYALGOBER's VALUE. Like the other _DESC properties, it creates the child row if
        ''' it is missing.
        ''' </summary>
        Public ReadOnly Property LZYALGO_DESC() As String
          Get
            Return Me.LZYALGOBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create access to the LZYBASTGBER child, keyed on REFPKEY = this PKEY. When
        ''' duplicates exist it returns the first match.
        ''' </summary>
        Public ReadOnly Property LZYBASTGBER_Row() As BV_LZYBERView.LZYBASTGBERTable.LZYBASTGBERRow
          Get

            Dim rowTable As BV_LZYBERView.LZYBASTGBERTable = _
              DirectCast(Me.GetSafeChildTableProperties("LZYBASTGBER"), BV_LZYBERView.LZYBASTGBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = _
              rowTable.IndexContainer.GetIndex( _
                rowTable.REFPKEYColumn).Rows(New Object() {Me.PKEY})

            Dim rowObject As BV_LZYBERView.LZYBASTGBERTable.LZYBASTGBERRow
            If (rows.Count <> 0) Then
              rowObject = DirectCast(rows(0), BV_LZYBERView.LZYBASTGBERTable.LZYBASTGBERRow)
            Else
              rowObject = DirectCast(rowTable.NewRow, BV_LZYBERView.LZYBASTGBERTable.LZYBASTGBERRow)
              rowObject.PKEY = System.Guid.NewGuid.ToString("N")
              rowObject.REFPKEY = Me.PKEY
              rowTable.AddRow(rowObject)
            End If
            Return rowObject

          End Get
        End Property

        ''' <summary>
        ''' Getting returns LZYBASTGBER's VALUEDB. Setting a different value writes it to both
        ''' VALUEDB and VALUE, and setting an equal value leaves both alone.
        ''' </summary>
        Public Property LZYBASTG() As String
          Get
            Return Me.LZYBASTGBER_Row.VALUEDB
          End Get
          Set(ByVal vValue As String)
            With Me.LZYBASTGBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, vValue) Then
                .VALUEDB = vValue
                .VALUE = vValue
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description side of LZYBASTG. It reads VALUE, which holds the last code set through
        ''' LZYBASTG unless it was changed through the child row or the view.
        ''' </summary>
        Public ReadOnly Property LZYBASTG_DESC() As String
          Get
            Return Me.LZYBASTGBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create access to the LZYNLZYBER child row. If this row's PKEY changes after a
        ''' child was created, the lookup no longer matches that child, and a second one is created.
        ''' </summary>
        Public ReadOnly Property LZYNLZYBER_Row() As BV_LZYBERView.LZYNLZYBERTable.LZYNLZYBERRow
          Get

            Dim rowTable As BV_LZYBERView.LZYNLZYBERTable = _
              DirectCast(Me.GetSafeChildTableProperties("LZYNLZYBER"), BV_LZYBERView.LZYNLZYBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = _
              rowTable.IndexContainer.GetIndex( _
                rowTable.REFPKEYColumn).Rows(New Object() {Me.PKEY})

            Dim rowObject As BV_LZYBERView.LZYNLZYBERTable.LZYNLZYBERRow
            If (rows.Count <> 0) Then
              rowObject = DirectCast(rows(0), BV_LZYBERView.LZYNLZYBERTable.LZYNLZYBERRow)
            Else
              rowObject = DirectCast(rowTable.NewRow, BV_LZYBERView.LZYNLZYBERTable.LZYNLZYBERRow)
              rowObject.PKEY = System.Guid.NewGuid.ToString("N")
              rowObject.REFPKEY = Me.PKEY
              rowTable.AddRow(rowObject)
            End If
            Return rowObject

          End Get
        End Property

        ''' <summary>
        ''' Code property for LZYNLZYBER. The setter's equality check keeps repeated assignments of
        ''' the same value from rewriting VALUE.
        ''' </summary>
        Public Property LZYNLZY() As String
          Get
            Return Me.LZYNLZYBER_Row.VALUEDB
          End Get
          Set(ByVal vValue As String)
            With Me.LZYNLZYBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, vValue) Then
                .VALUEDB = vValue
                .VALUE = vValue
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns LZYNLZYBER's VALUE, which the row view shows as LZYNLZYBER_DESC.
        ''' </summary>
        Public ReadOnly Property LZYNLZY_DESC() As String
          Get
            Return Me.LZYNLZYBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create access to the LZYZTDIFFBER child, through the same REFPKEY index pattern
        ''' as the other six row properties.
        ''' </summary>
        Public ReadOnly Property LZYZTDIFFBER_Row() As BV_LZYBERView.LZYZTDIFFBERTable.LZYZTDIFFBERRow
          Get

            Dim rowTable As BV_LZYBERView.LZYZTDIFFBERTable = _
              DirectCast(Me.GetSafeChildTableProperties("LZYZTDIFFBER"), BV_LZYBERView.LZYZTDIFFBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = _
              rowTable.IndexContainer.GetIndex( _
                rowTable.REFPKEYColumn).Rows(New Object() {Me.PKEY})

            Dim rowObject As BV_LZYBERView.LZYZTDIFFBERTable.LZYZTDIFFBERRow
            If (rows.Count <> 0) Then
              rowObject = DirectCast(rows(0), BV_LZYBERView.LZYZTDIFFBERTable.LZYZTDIFFBERRow)
            Else
              rowObject = DirectCast(rowTable.NewRow, BV_LZYBERView.LZYZTDIFFBERTable.LZYZTDIFFBERRow)
              rowObject.PKEY = System.Guid.NewGuid.ToString("N")
              rowObject.REFPKEY = Me.PKEY
              rowTable.AddRow(rowObject)
            End If
            Return rowObject

          End Get
        End Property

        ''' <summary>
        ''' Reads and writes LZYZTDIFFBER's VALUEDB. A change is mirrored into VALUE in the same set
        ''' call.
        ''' </summary>
        Public Property LZYZTDIFF() As String
          Get
            Return Me.LZYZTDIFFBER_Row.VALUEDB
          End Get
          Set(ByVal vValue As String)
            With Me.LZYZTDIFFBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, vValue) Then
                .VALUEDB = vValue
                .VALUE = vValue
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns LZYZTDIFFBER's VALUE and adds the child row first if none exists.
        ''' </summary>
        Public ReadOnly Property LZYZTDIFF_DESC() As String
          Get
            Return Me.LZYZTDIFFBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create access to the LZYZTEINHBER child. Each read runs an index lookup, so code
        ''' that reads several of its fields can hold the returned row instead of calling this
        ''' repeatedly.
        ''' </summary>
        Public ReadOnly Property LZYZTEINHBER_Row() As BV_LZYBERView.LZYZTEINHBERTable.LZYZTEINHBERRow
          Get

            Dim rowTable As BV_LZYBERView.LZYZTEINHBERTable = _
              DirectCast(Me.GetSafeChildTableProperties("LZYZTEINHBER"), BV_LZYBERView.LZYZTEINHBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = _
              rowTable.IndexContainer.GetIndex( _
                rowTable.REFPKEYColumn).Rows(New Object() {Me.PKEY})

            Dim rowObject As BV_LZYBERView.LZYZTEINHBERTable.LZYZTEINHBERRow
            If (rows.Count <> 0) Then
              rowObject = DirectCast(rows(0), BV_LZYBERView.LZYZTEINHBERTable.LZYZTEINHBERRow)
            Else
              rowObject = DirectCast(rowTable.NewRow, BV_LZYBERView.LZYZTEINHBERTable.LZYZTEINHBERRow)
              rowObject.PKEY = System.Guid.NewGuid.ToString("N")
              rowObject.REFPKEY = Me.PKEY
              rowTable.AddRow(rowObject)
            End If
            Return rowObject

          End Get
        End Property

        ''' <summary>
        ''' Code property over LZYZTEINHBER's VALUEDB, with the same compare-then-write-both rule as
        ''' LZY.
        ''' </summary>
        Public Property LZYZTEINH() As String
          Get
            Return Me.LZYZTEINHBER_Row.VALUEDB
          End Get
          Set(ByVal vValue As String)
            With Me.LZYZTEINHBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, vValue) Then
                .VALUEDB = vValue
                .VALUE = vValue
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns LZYZTEINHBER's VALUE through the get-or-create row property.
        ''' </summary>
        Public ReadOnly Property LZYZTEINH_DESC() As String
          Get
            Return Me.LZYZTEINHBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create access to the FRTINDIABER child, which is the last of the seven. Its link
        ''' is the relation BV_LZYBER_FRTINDIABER.
        ''' </summary>
        Public ReadOnly Property FRTINDIABER_Row() As BV_LZYBERView.FRTINDIABERTable.FRTINDIABERRow
          Get

            Dim rowTable As BV_LZYBERView.FRTINDIABERTable = _
              DirectCast(Me.GetSafeChildTableProperties("FRTINDIABER"), BV_LZYBERView.FRTINDIABERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = _
              rowTable.IndexContainer.GetIndex( _
                rowTable.REFPKEYColumn).Rows(New Object() {Me.PKEY})

            Dim rowObject As BV_LZYBERView.FRTINDIABERTable.FRTINDIABERRow
            If (rows.Count <> 0) Then
              rowObject = DirectCast(rows(0), BV_LZYBERView.FRTINDIABERTable.FRTINDIABERRow)
            Else
              rowObject = DirectCast(rowTable.NewRow, BV_LZYBERView.FRTINDIABERTable.FRTINDIABERRow)
              rowObject.PKEY = System.Guid.NewGuid.ToString("N")
              rowObject.REFPKEY = Me.PKEY
              rowTable.AddRow(rowObject)
            End If
            Return rowObject

          End Get
        End Property

        ''' <summary>
        ''' Code property over FRTINDIABER's VALUEDB. When it is set to a different value, VALUE is
        ''' overwritten with that same value.
        ''' </summary>
        Public Property FRTINDIA() As String
          Get
            Return Me.FRTINDIABER_Row.VALUEDB
          End Get
          Set(ByVal vValue As String)
            With Me.FRTINDIABER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, vValue) Then
                .VALUEDB = vValue
                .VALUE = vValue
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns FRTINDIABER's VALUE. Reading it on a record with no FRTINDIABER row adds one.
        ''' </summary>
        Public ReadOnly Property FRTINDIA_DESC() As String
          Get
            Return Me.FRTINDIABER_Row.VALUE
          End Get
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Child table registered as "LZYBER". It holds the key columns plus five string value columns,
    ''' and the parent's get-or-create property keeps one row per parent record.
    ''' </summary>
    Public Class LZYBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY holds the parent's PKEY. It is the target of the relation BV_LZYBER_LZYBER and the
      ''' column whose index LZYBER_Row searches.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      ''' <summary>
      ''' VALUE and VALUEDB are the two columns BV_LZYBERRow touches. VALUEFIC, VALUEQMODE and
      ''' VALUEINFOCONDPARAM reach the outside only as view columns and through this table's typed
      ''' row.
      ''' </summary>
      Public ReadOnly VALUEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      ''' <summary>
      ''' Used by Clone. This constructor does not receive a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("LZYBER")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Called from BV_LZYBERTable.CreateChildTables with the parent table. The name "LZYBER"
      ''' passed here is the key every by-name lookup of this table uses.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_LZYBERView.BV_LZYBERTable)
        MyBase.New("LZYBER", parentTable)
        AddColumns()
        Me.InitClass()

      End Sub

      ''' <summary>
      ''' Clones through the parameterless constructor, as every table class in this file does.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_LZYBERView.LZYBERTable())
      End Function

      ''' <summary>
      ''' Adds all eight columns: the three keys first, then the five value columns in the order
      ''' CreateColumns wraps them.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Seeds PKEY with the row identifier. When BV_LZYBERRow.LZYBER_Row creates a row, it then
      ''' replaces this value with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) _
     As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function _
      NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New BV_LZYBERView.LZYBERTable.LZYBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_LZYBERView.LZYBERTable.LZYBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Standalone, unlike the parent BV_LZYBERTable, which returns Virtual.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Standalone
        End Get
      End Property

      ''' <summary>
      ''' Typed row of LZYBER. Each property casts _container to LZYBERTable, so these rows work
      ''' only inside that table type.
      ''' </summary>
      Public Class LZYBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_LZYBERView.LZYBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' The description text, written together with VALUEDB by BV_LZYBERRow.LZY when the code
        ''' changes.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' The code value, compared and written by BV_LZYBERRow.LZY.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Child table registered as "LZYALGOBER". It has the same eight columns as LZYBERTable and is
    ''' linked to the parent by the relation BV_LZYBER_LZYALGOBER.
    ''' </summary>
    Public Class LZYALGOBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Parent link column, searched by LZYALGOBER_Row through its index.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      Protected Sub New()
        MyBase.New("LZYALGOBER")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' The name "LZYALGOBER" passed to the base constructor must match the strings in
      ''' CreateChildTables' relations, CreateColumns and LZYALGOBER_Row.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_LZYBERView.BV_LZYBERTable)
        MyBase.New("LZYALGOBER", parentTable)
        AddColumns()
        Me.InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_LZYBERView.LZYALGOBERTable())
      End Function

      ''' <summary>
      ''' Column order matches LZYBERTable.AddColumns.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Gives each new LZYALGOBER row its row identifier as PKEY until a caller replaces it.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) _
     As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function _
      NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New BV_LZYBERView.LZYALGOBERTable.LZYALGOBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_LZYBERView.LZYALGOBERTable.LZYALGOBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Standalone
        End Get
      End Property

      ''' <summary>
      ''' Typed row of LZYALGOBER. VALUEDB and VALUE are the fields BV_LZYBERRow.LZYALGO and
      ''' LZYALGO_DESC use.
      ''' </summary>
      Public Class LZYALGOBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_LZYBERView.LZYALGOBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' The column behind BV_LZYBERRow.LZYALGO.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYALGOBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Child table registered as "LZYBASTGBER". It has the same eight-column layout and a
    ''' Standalone kind.
    ''' </summary>
    Public Class LZYBASTGBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Matched against the parent PKEY by the relation BV_LZYBER_LZYBASTGBER and by
      ''' LZYBASTGBER_Row.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      Protected Sub New()
        MyBase.New("LZYBASTGBER")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Created only with the parent BV_LZYBERTable as its parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_LZYBERView.BV_LZYBERTable)
        MyBase.New("LZYBASTGBER", parentTable)
        AddColumns()
        Me.InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_LZYBERView.LZYBASTGBERTable())
      End Function

      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Primary key seeded from the row identifier, as in every table class here.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) _
     As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function _
      NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New BV_LZYBERView.LZYBASTGBERTable.LZYBASTGBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_LZYBERView.LZYBASTGBERTable.LZYBASTGBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Standalone
        End Get
      End Property

      ''' <summary>
      ''' Typed row of LZYBASTGBER. Every accessor relies on _container being a LZYBASTGBERTable.
      ''' </summary>
      Public Class LZYBASTGBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_LZYBERView.LZYBASTGBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' The column behind BV_LZYBERRow.LZYBASTG.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYBASTGBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Child table registered as "LZYNLZYBER", linked by BV_LZYBER_LZYNLZYBER.
    ''' </summary>
    Public Class LZYNLZYBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY carries the parent PKEY. LZYNLZYBER_Row writes it when it creates a row and reads
      ''' it when it looks one up.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      Protected Sub New()
        MyBase.New("LZYNLZYBER")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' The table name passed to the base constructor is "LZYNLZYBER", which is the key the view
      ''' and the parent row use to find this table.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_LZYBERView.BV_LZYBERTable)
        MyBase.New("LZYNLZYBER", parentTable)
        AddColumns()
        Me.InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_LZYBERView.LZYNLZYBERTable())
      End Function

      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) _
     As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function _
      NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New BV_LZYBERView.LZYNLZYBERTable.LZYNLZYBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_LZYBERView.LZYNLZYBERTable.LZYNLZYBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Standalone
        End Get
      End Property

      ''' <summary>
      ''' Typed row of LZYNLZYBER.
      ''' </summary>
      Public Class LZYNLZYBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_LZYBERView.LZYNLZYBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' The column behind BV_LZYBERRow.LZYNLZY, and the value the view exposes as
        ''' LZYNLZYBER_VALUEDB.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYNLZYBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Child table registered as "LZYZTDIFFBER", linked by BV_LZYBER_LZYZTDIFFBER, with the same
    ''' eight columns as the other child tables.
    ''' </summary>
    Public Class LZYZTDIFFBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Index column for LZYZTDIFFBER_Row's lookup by parent PKEY.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      Protected Sub New()
        MyBase.New("LZYZTDIFFBER")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' The parent-table constructor used by CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_LZYBERView.BV_LZYBERTable)
        MyBase.New("LZYZTDIFFBER", parentTable)
        AddColumns()
        Me.InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_LZYBERView.LZYZTDIFFBERTable())
      End Function

      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) _
     As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function _
      NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New BV_LZYBERView.LZYZTDIFFBERTable.LZYZTDIFFBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_LZYBERView.LZYZTDIFFBERTable.LZYZTDIFFBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Standalone
        End Get
      End Property

      ''' <summary>
      ''' Typed row of LZYZTDIFFBER.
      ''' </summary>
      Public Class LZYZTDIFFBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_LZYBERView.LZYZTDIFFBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' The column behind BV_LZYBERRow.LZYZTDIFF.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTDIFFBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Child table registered as "LZYZTEINHBER", linked by BV_LZYBER_LZYZTEINHBER.
    ''' </summary>
    Public Class LZYZTEINHBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Receives the parent PKEY when LZYZTEINHBER_Row creates a row.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      Protected Sub New()
        MyBase.New("LZYZTEINHBER")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' The parent-table constructor used by CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_LZYBERView.BV_LZYBERTable)
        MyBase.New("LZYZTEINHBER", parentTable)
        AddColumns()
        Me.InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_LZYBERView.LZYZTEINHBERTable())
      End Function

      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) _
     As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function _
      NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New BV_LZYBERView.LZYZTEINHBERTable.LZYZTEINHBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_LZYBERView.LZYZTEINHBERTable.LZYZTEINHBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Standalone
        End Get
      End Property

      ''' <summary>
      ''' Typed row of LZYZTEINHBER.
      ''' </summary>
      Public Class LZYZTEINHBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_LZYBERView.LZYZTEINHBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' The column behind BV_LZYBERRow.LZYZTEINH.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.LZYZTEINHBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Child table registered as "FRTINDIABER". It is the last child created in CreateChildTables
    ''' and the last one linked, through BV_LZYBER_FRTINDIABER.
    ''' </summary>
    Public Class FRTINDIABERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Index column for FRTINDIABER_Row's lookup by parent PKEY.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As _
        New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      Protected Sub New()
        MyBase.New("FRTINDIABER")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' The parent-table constructor used by CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_LZYBERView.BV_LZYBERTable)
        MyBase.New("FRTINDIABER", parentTable)
        AddColumns()
        Me.InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_LZYBERView.FRTINDIABERTable())
      End Function

      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) _
     As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function _
      NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New BV_LZYBERView.FRTINDIABERTable.FRTINDIABERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_LZYBERView.FRTINDIABERTable.FRTINDIABERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Standalone
        End Get
      End Property

      ''' <summary>
      ''' Typed row of FRTINDIABER.
      ''' </summary>
      Public Class FRTINDIABERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_LZYBERView.FRTINDIABERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' The column behind BV_LZYBERRow.FRTINDIA.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(DirectCast(Me._container, BV_LZYBERView.FRTINDIABERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class BV_LZYBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Row view properties read and write through the view's column accessors, after casting
      ''' _container to BV_LZYBERView. The display names follow the table row's naming. Each _VALUE
      ''' property is shown as the child name plus "_DESC", each _VALUEDB property as the bare child
      ''' name, and the other three under their own names. Here LZYBER_VALUE appears as
      ''' "LZYBER_DESC".
      ''' </summary>
      <System.ComponentModel.DisplayName("LZYBER_DESC")>
      Public Property LZYBER_VALUE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYBER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYBER_VALUEColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEFIC keeps its own name as its display name, as do VALUEQMODE and VALUEINFOCONDPARAM
      ''' in every group.
      ''' </summary>
      <System.ComponentModel.DisplayName("LZYBER_VALUEFIC")>
      Public Property LZYBER_VALUEFIC() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYBER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYBER_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYBER_VALUEQMODE")>
      Public Property LZYBER_VALUEQMODE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYBER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYBER_VALUEINFOCONDPARAM")>
      Public Property LZYBER_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as "LZYBER", the same bare name that, with its BER suffix removed, labels the
      ''' table-side code property BV_LZYBERRow.LZY.
      ''' </summary>
      <System.ComponentModel.DisplayName("LZYBER")>
      Public Property LZYBER_VALUEDB() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYBER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYBER_VALUEDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The LZYALGOBER group. Its VALUE is shown as "LZYALGOBER_DESC".
      ''' </summary>
      <System.ComponentModel.DisplayName("LZYALGOBER_DESC")>
      Public Property LZYALGOBER_VALUE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYALGOBER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYALGOBER_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYALGOBER_VALUEFIC")>
      Public Property LZYALGOBER_VALUEFIC() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYALGOBER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYALGOBER_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYALGOBER_VALUEQMODE")>
      Public Property LZYALGOBER_VALUEQMODE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYALGOBER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYALGOBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYALGOBER_VALUEINFOCONDPARAM")>
      Public Property LZYALGOBER_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYALGOBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYALGOBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' LZYALGOBER's VALUEDB, shown under the bare name "LZYALGOBER".
      ''' </summary>
      <System.ComponentModel.DisplayName("LZYALGOBER")>
      Public Property LZYALGOBER_VALUEDB() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYALGOBER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYALGOBER_VALUEDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The LZYBASTGBER group, read through the view's LZYBASTGBER_* column accessors.
      ''' </summary>
      <System.ComponentModel.DisplayName("LZYBASTGBER_DESC")>
      Public Property LZYBASTGBER_VALUE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYBASTGBER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYBASTGBER_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYBASTGBER_VALUEFIC")>
      Public Property LZYBASTGBER_VALUEFIC() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYBASTGBER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYBASTGBER_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYBASTGBER_VALUEQMODE")>
      Public Property LZYBASTGBER_VALUEQMODE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYBASTGBER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYBASTGBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYBASTGBER_VALUEINFOCONDPARAM")>
      Public Property LZYBASTGBER_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYBASTGBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYBASTGBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' LZYBASTGBER's code column, displayed as "LZYBASTGBER".
      ''' </summary>
      <System.ComponentModel.DisplayName("LZYBASTGBER")>
      Public Property LZYBASTGBER_VALUEDB() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYBASTGBER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYBASTGBER_VALUEDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The LZYNLZYBER group. These properties return Nothing if the view's fields were never
      ''' assigned by CreateColumns.
      ''' </summary>
      <System.ComponentModel.DisplayName("LZYNLZYBER_DESC")>
      Public Property LZYNLZYBER_VALUE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYNLZYBER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYNLZYBER_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYNLZYBER_VALUEFIC")>
      Public Property LZYNLZYBER_VALUEFIC() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYNLZYBER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYNLZYBER_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYNLZYBER_VALUEQMODE")>
      Public Property LZYNLZYBER_VALUEQMODE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYNLZYBER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYNLZYBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYNLZYBER_VALUEINFOCONDPARAM")>
      Public Property LZYNLZYBER_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYNLZYBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYNLZYBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' LZYNLZYBER's code column, displayed as "LZYNLZYBER".
      ''' </summary>
      <System.ComponentModel.DisplayName("LZYNLZYBER")>
      Public Property LZYNLZYBER_VALUEDB() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYNLZYBER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYNLZYBER_VALUEDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The LZYZTDIFFBER group, with its description column shown as "LZYZTDIFFBER_DESC".
      ''' </summary>
      <System.ComponentModel.DisplayName("LZYZTDIFFBER_DESC")>
      Public Property LZYZTDIFFBER_VALUE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYZTDIFFBER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYZTDIFFBER_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYZTDIFFBER_VALUEFIC")>
      Public Property LZYZTDIFFBER_VALUEFIC() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYZTDIFFBER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYZTDIFFBER_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYZTDIFFBER_VALUEQMODE")>
      Public Property LZYZTDIFFBER_VALUEQMODE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYZTDIFFBER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYZTDIFFBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYZTDIFFBER_VALUEINFOCONDPARAM")>
      Public Property LZYZTDIFFBER_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYZTDIFFBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYZTDIFFBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' LZYZTDIFFBER's code column, displayed as "LZYZTDIFFBER".
      ''' </summary>
      <System.ComponentModel.DisplayName("LZYZTDIFFBER")>
      Public Property LZYZTDIFFBER_VALUEDB() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYZTDIFFBER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYZTDIFFBER_VALUEDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The LZYZTEINHBER group. Like the others, it writes through the view column rather than
      ''' through BV_LZYBERRow, so the VALUEDB-to-VALUE mirroring in LZYZTEINH's setter does not
      ''' happen here.
      ''' </summary>
      <System.ComponentModel.DisplayName("LZYZTEINHBER_DESC")>
      Public Property LZYZTEINHBER_VALUE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYZTEINHBER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYZTEINHBER_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYZTEINHBER_VALUEFIC")>
      Public Property LZYZTEINHBER_VALUEFIC() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYZTEINHBER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYZTEINHBER_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYZTEINHBER_VALUEQMODE")>
      Public Property LZYZTEINHBER_VALUEQMODE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYZTEINHBER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYZTEINHBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LZYZTEINHBER_VALUEINFOCONDPARAM")>
      Public Property LZYZTEINHBER_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYZTEINHBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYZTEINHBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' LZYZTEINHBER's code column, displayed as "LZYZTEINHBER".
      ''' </summary>
      <System.ComponentModel.DisplayName("LZYZTEINHBER")>
      Public Property LZYZTEINHBER_VALUEDB() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).LZYZTEINHBER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).LZYZTEINHBER_VALUEDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The FRTINDIABER group, which is the last of the seven, with its VALUE shown as
      ''' "FRTINDIABER_DESC".
      ''' </summary>
      <System.ComponentModel.DisplayName("FRTINDIABER_DESC")>
      Public Property FRTINDIABER_VALUE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).FRTINDIABER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).FRTINDIABER_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FRTINDIABER_VALUEFIC")>
      Public Property FRTINDIABER_VALUEFIC() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).FRTINDIABER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).FRTINDIABER_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FRTINDIABER_VALUEQMODE")>
      Public Property FRTINDIABER_VALUEQMODE() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).FRTINDIABER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).FRTINDIABER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FRTINDIABER_VALUEINFOCONDPARAM")>
      Public Property FRTINDIABER_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).FRTINDIABER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).FRTINDIABER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' FRTINDIABER's code column, displayed as "FRTINDIABER". Setting it here changes only
      ''' VALUEDB and leaves FRTINDIABER_VALUE as it was.
      ''' </summary>
      <System.ComponentModel.DisplayName("FRTINDIABER")>
      Public Property FRTINDIABER_VALUEDB() As String
        Get
          Return MyBase.Get(DirectCast(Me._container, BV_LZYBERView).FRTINDIABER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(DirectCast(Me._container, BV_LZYBERView).FRTINDIABER_VALUEDBColumn, Value)
        End Set
      End Property

    End Class

  End Class

End Namespace
