Option Explicit On
Namespace BaseTypes.P6.ADRS
  ''' <summary>
  ''' Data.Specialized.ModelView of BV_VIELZWMULTIELBER
  ''' </summary>
  Public Class BV_VIELZWMULTIELBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View over a whole BV_VIELZWMULTIELBER table. CreateView uses this constructor when no parent
    ''' row is given. All five constructors pass the same view name.
    ''' </summary>
    Public Sub New(ByVal mt As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable)
      ' The table passed in is the whole source of the view, with no relation to filter by.
      ' CreateView reaches this overload with Me only when its parentRow is Nothing, so the
      ' resulting view covers every row of that BV_VIELZWMULTIELBER table.
      MyBase.New("ADRS_BV_VIELZWMULTIELBER", mt)
    End Sub

    ''' <summary>
    ''' The following constructors limit the view to the rows reached from parentRow through
    ''' relation. There is one overload per parent row type, so CreateView can pass a typed row.
    ''' </summary>
    Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ObroFen.Data.ModelRelation)
      ' CreateView reaches this overload after a TypeOf test on ADRSView.ADRSRowView. The CType
      ' there fixes which overload binds, because all four share the relation parameter and differ
      ' only in the row type. The relation is passed through untouched, so the base class decides
      ' which rows the view yields.
      MyBase.New("ADRS_BV_VIELZWMULTIELBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ObroFen.Data.ModelRelation)
      ' Counterpart of the previous overload for a raw ADRS table row instead of its row view.
      ' Having both lets a caller start from either form of the same parent without converting it
      ' first.
      MyBase.New("ADRS_BV_VIELZWMULTIELBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERRowView, relation As ObroFen.Data.ModelRelation)
      ' Here the parent is a row view of this same type. The view name and relation are passed
      ' exactly as in the ADRS overloads. CreateColumns does not look at the parent, so the
      ' resulting view has the same 25 columns whichever parent kind is used.
      MyBase.New("ADRS_BV_VIELZWMULTIELBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow, relation As ObroFen.Data.ModelRelation)
      ' Raw-row form of the self-typed parent. CreateView tests for this type last among its four
      ' typed cases.
      MyBase.New("ADRS_BV_VIELZWMULTIELBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the flat view columns: five per entry (VALUE, VALUEFIC, VALUEQMODE,
    ''' VALUEINFOCONDPARAM, VALUEDB). Each is named "&lt;child table&gt;_&lt;child column&gt;" and
    ''' bound to the matching column of that child table. The protected column fields are Nothing
    ''' until this method has run.
    ''' </summary>
    Protected Overloads Overrides Sub CreateColumns()
      ' Child tables are fetched by name from _tables and must have been created under exactly
      ' these names. The value is converted to the typed child table at run time, so a wrong type
      ' there fails only when the view is built.
      Dim vIELZWMULTIEL1BERChild As BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable = Me._tables.Value("VIELZWMULTIEL1BER")
      ' If this lookup yields Nothing, the first access to .VALUEColumn in the entry-2 group below
      ' throws NullReferenceException. A missing child table therefore fails while the columns are
      ' being built, not on the first read of a value.
      Dim vIELZWMULTIEL2BERChild As BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable = Me._tables.Value("VIELZWMULTIEL2BER")
      ' All five lookups run before any column field is assigned. A cast failure in any of them
      ' therefore leaves every column field of the view still Nothing, rather than a half-built
      ' set.
      Dim vIELZWMULTIEL3BERChild As BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable = Me._tables.Value("VIELZWMULTIEL3BER")
      Dim vIELZWMULTIEL4BERChild As BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable = Me._tables.Value("VIELZWMULTIEL4BER")
      ' Entry 5 is the last child table. The count of five is fixed in several places: here, in
      ' CreateChildTables, in the relations of the table constructor and in the row's accessors.
      ' All of them have to change together.
      Dim vIELZWMULTIEL5BERChild As BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable = Me._tables.Value("VIELZWMULTIEL5BER")

      ' Entry-1 group. The same five-column pattern repeats for entries 2 to 5, with only the
      ' child table changing. A column added to the child tables has to be added to all five
      ' groups and to the row view.
      _VIELZWMULTIEL1BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL1BER_VALUE", vIELZWMULTIEL1BERChild.VALUEColumn)
      ' The field is assigned before it is added, so by the time Columns holds the column the
      ' public accessor already returns it. Columns receives the columns in a fixed sequence:
      ' entry 1's five first, then entry 2's, and so on, 25 in all. Anything that reads the view's
      ' columns by position depends on that sequence.
      Me.Columns.Add(_VIELZWMULTIEL1BER_VALUEColumn)

      ' Each name string is typed out in full rather than built from the child table's name, so
      ' renaming a child table means editing all five strings of its group by hand. For example,
      ' table VIELZWMULTIEL1BER with column VALUEFIC gives VIELZWMULTIEL1BER_VALUEFIC here.
      _VIELZWMULTIEL1BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL1BER_VALUEFIC", vIELZWMULTIEL1BERChild.VALUEFICColumn)
      Me.Columns.Add(_VIELZWMULTIEL1BER_VALUEFICColumn)

      ' VALUEQMODE is carried into the view like the other columns, but the row's entry setters
      ' never write it. Its content comes only from the child row's own VALUEQMODE setter or from
      ' writes through the view.
      _VIELZWMULTIEL1BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL1BER_VALUEQMODE", vIELZWMULTIEL1BERChild.VALUEQMODEColumn)
      Me.Columns.Add(_VIELZWMULTIEL1BER_VALUEQMODEColumn)

      _VIELZWMULTIEL1BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL1BER_VALUEINFOCONDPARAM", vIELZWMULTIEL1BERChild.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_VIELZWMULTIEL1BER_VALUEINFOCONDPARAMColumn)

      ' This view column feeds the row-view property shown under the plain entry name. It is
      ' therefore the column that a consumer using display names sees as the entry's value.
      _VIELZWMULTIEL1BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL1BER_VALUEDB", vIELZWMULTIEL1BERChild.VALUEDBColumn)
      Me.Columns.Add(_VIELZWMULTIEL1BER_VALUEDBColumn)

      ' Start of entry 2. Every child table exposes the same column names and types, so this group
      ' would still compile and run if it read from vIELZWMULTIEL1BERChild instead. It would then
      ' bind entry-2 names to entry-1 data. The local named in each line is the only thing that
      ' ties a group to its table.
      _VIELZWMULTIEL2BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL2BER_VALUE", vIELZWMULTIEL2BERChild.VALUEColumn)
      Me.Columns.Add(_VIELZWMULTIEL2BER_VALUEColumn)

      _VIELZWMULTIEL2BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL2BER_VALUEFIC", vIELZWMULTIEL2BERChild.VALUEFICColumn)
      Me.Columns.Add(_VIELZWMULTIEL2BER_VALUEFICColumn)

      _VIELZWMULTIEL2BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL2BER_VALUEQMODE", vIELZWMULTIEL2BERChild.VALUEQMODEColumn)
      Me.Columns.Add(_VIELZWMULTIEL2BER_VALUEQMODEColumn)

      _VIELZWMULTIEL2BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL2BER_VALUEINFOCONDPARAM", vIELZWMULTIEL2BERChild.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_VIELZWMULTIEL2BER_VALUEINFOCONDPARAMColumn)

      ' Entry 2's VALUEDB column: the same child column that the row's VIELZWMULTIEL2 property
      ' reads and writes through the entry-2 child row.
      _VIELZWMULTIEL2BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL2BER_VALUEDB", vIELZWMULTIEL2BERChild.VALUEDBColumn)
      Me.Columns.Add(_VIELZWMULTIEL2BER_VALUEDBColumn)

      ' Entry 3 group, built from vIELZWMULTIEL3BERChild. Counting from 1 among the columns added
      ' here, its five columns take positions 11 to 15.
      _VIELZWMULTIEL3BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL3BER_VALUE", vIELZWMULTIEL3BERChild.VALUEColumn)
      Me.Columns.Add(_VIELZWMULTIEL3BER_VALUEColumn)

      _VIELZWMULTIEL3BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL3BER_VALUEFIC", vIELZWMULTIEL3BERChild.VALUEFICColumn)
      Me.Columns.Add(_VIELZWMULTIEL3BER_VALUEFICColumn)

      _VIELZWMULTIEL3BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL3BER_VALUEQMODE", vIELZWMULTIEL3BERChild.VALUEQMODEColumn)
      Me.Columns.Add(_VIELZWMULTIEL3BER_VALUEQMODEColumn)

      _VIELZWMULTIEL3BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL3BER_VALUEINFOCONDPARAM", vIELZWMULTIEL3BERChild.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_VIELZWMULTIEL3BER_VALUEINFOCONDPARAMColumn)

      _VIELZWMULTIEL3BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL3BER_VALUEDB", vIELZWMULTIEL3BERChild.VALUEDBColumn)
      Me.Columns.Add(_VIELZWMULTIEL3BER_VALUEDBColumn)

      ' Entry 4 group, at positions 16 to 20 among the columns added here.
      _VIELZWMULTIEL4BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL4BER_VALUE", vIELZWMULTIEL4BERChild.VALUEColumn)
      Me.Columns.Add(_VIELZWMULTIEL4BER_VALUEColumn)

      _VIELZWMULTIEL4BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL4BER_VALUEFIC", vIELZWMULTIEL4BERChild.VALUEFICColumn)
      Me.Columns.Add(_VIELZWMULTIEL4BER_VALUEFICColumn)

      _VIELZWMULTIEL4BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL4BER_VALUEQMODE", vIELZWMULTIEL4BERChild.VALUEQMODEColumn)
      Me.Columns.Add(_VIELZWMULTIEL4BER_VALUEQMODEColumn)

      _VIELZWMULTIEL4BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL4BER_VALUEINFOCONDPARAM", vIELZWMULTIEL4BERChild.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_VIELZWMULTIEL4BER_VALUEINFOCONDPARAMColumn)

      _VIELZWMULTIEL4BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL4BER_VALUEDB", vIELZWMULTIEL4BERChild.VALUEDBColumn)
      Me.Columns.Add(_VIELZWMULTIEL4BER_VALUEDBColumn)

      ' Entry 5 group, the last five columns, at positions 21 to 25.
      _VIELZWMULTIEL5BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL5BER_VALUE", vIELZWMULTIEL5BERChild.VALUEColumn)
      Me.Columns.Add(_VIELZWMULTIEL5BER_VALUEColumn)

      _VIELZWMULTIEL5BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL5BER_VALUEFIC", vIELZWMULTIEL5BERChild.VALUEFICColumn)
      Me.Columns.Add(_VIELZWMULTIEL5BER_VALUEFICColumn)

      _VIELZWMULTIEL5BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL5BER_VALUEQMODE", vIELZWMULTIEL5BERChild.VALUEQMODEColumn)
      Me.Columns.Add(_VIELZWMULTIEL5BER_VALUEQMODEColumn)

      _VIELZWMULTIEL5BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL5BER_VALUEINFOCONDPARAM", vIELZWMULTIEL5BERChild.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_VIELZWMULTIEL5BER_VALUEINFOCONDPARAMColumn)

      _VIELZWMULTIEL5BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VIELZWMULTIEL5BER_VALUEDB", vIELZWMULTIEL5BERChild.VALUEDBColumn)
      ' After this Add the view holds all 25 mapped columns, and every protected field declared
      ' below is set. Nothing else in the class assigns these fields.
      Me.Columns.Add(_VIELZWMULTIEL5BER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Assigned only in CreateColumns. They are read through the public properties below and by
    ''' BV_VIELZWMULTIELBERRowView.
    ''' </summary>
    Protected _VIELZWMULTIEL1BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' These fields are Protected rather than Private, so a derived view can read or replace them.
    ''' The public accessors return whatever value a field holds at the moment of the read.
    ''' </summary>
    Protected _VIELZWMULTIEL1BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL1BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL1BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL1BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL2BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL2BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL2BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL2BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL2BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL3BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL3BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL3BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL3BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL3BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL4BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL4BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL4BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL4BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL4BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL5BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL5BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL5BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _VIELZWMULTIEL5BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Last of the 25 fields, matching the last column added in CreateColumns. The field list, the
    ''' CreateColumns groups and the accessors below must stay in one-to-one correspondence.
    ''' </summary>
    Protected _VIELZWMULTIEL5BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Read-only accessors for the view columns. They return Nothing if read before CreateColumns
    ''' has run.
    ''' </summary>
    Public ReadOnly Property VIELZWMULTIEL1BER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        ' Plain read of the field with no lazy creation. The row view reads these accessors, so a
        ' row view whose view has not built its columns yet passes Nothing through its CType and
        ' on to Get.
        Return _VIELZWMULTIEL1BER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL1BER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL1BER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL1BER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL1BER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL1BER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL1BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    ''' <summary>
    ''' The VALUEDB accessors are the ones read by the row view's properties that carry the
    ''' unsuffixed display names.
    ''' </summary>
    Public ReadOnly Property VIELZWMULTIEL1BER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL1BER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' Entry-2 accessors follow. Each returns its own field, and all fields share one type.
    ''' Swapping two Return lines would therefore compile and silently map one entry's property to
    ''' another entry's column.
    ''' </summary>
    Public ReadOnly Property VIELZWMULTIEL2BER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL2BER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL2BER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL2BER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL2BER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL2BER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL2BER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL2BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL2BER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL2BER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL3BER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL3BER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL3BER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL3BER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL3BER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL3BER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL3BER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL3BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL3BER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL3BER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL4BER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL4BER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL4BER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL4BER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL4BER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL4BER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL4BER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL4BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL4BER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL4BER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL5BER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL5BER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL5BER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL5BER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL5BER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL5BER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWMULTIEL5BER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL5BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    ''' <summary>
    ''' Last accessor. None of these properties has a setter, so the fields change only by direct
    ''' assignment inside the class or a derived class.
    ''' </summary>
    Public ReadOnly Property VIELZWMULTIEL5BER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VIELZWMULTIEL5BER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps an inner table row in the typed row view. The inner row must be a
    ''' BV_VIELZWMULTIELBERRow; any other row type makes the CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' Me becomes the row view's container. Every property of BV_VIELZWMULTIELBERRowView casts
      ' that container back to BV_VIELZWMULTIELBERView to reach the column fields. A Nothing
      ' innerRow passes the CType unchanged and reaches the row view constructor as Nothing.
      Return New BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERRowView(Me, CType(innerRow, BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow above creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        ' Both this property and NewRow name BV_VIELZWMULTIELBERRowView. The table-level RowType
        ' further down names the raw BV_VIELZWMULTIELBERRow instead, so the view and its table
        ' report different row types.
        Return GetType(BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERRowView)
      End Get
    End Property

    Partial Public Class BV_VIELZWMULTIELBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Typed columns of the sub-table. PKEY is the primary key and the value that each child
      ''' table's REFPKEY points to. IDX is an Int32 with a default of 0.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      ''' <summary>
      ''' No step in this table's code gives REFPKEY a value automatically. Only the row's REFPKEY
      ''' property reaches it. The relations in the full constructor use the REFPKEY columns of the
      ''' child tables, not this one.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      ''' <summary>
      ''' The column is declared with Int32, the same type as the row's Integer IDX property, so
      ''' reading it involves no conversion between numeric types.
      ''' </summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of [Int32])

      ''' <summary>
      ''' Parameterless constructor, used by Clone. Unlike the parent-taking constructor, it creates
      ''' no child tables and no relations. A table built here has only PKEY, REFPKEY and IDX of its
      ''' own.
      ''' </summary>
      Protected Sub New()
        ' This is the same table name that the full constructor passes, so a clone and its source
        ' report one name.
        MyBase.New("BV_VIELZWMULTIELBER")
        ' Column objects are created anew in every constructor call. Two table instances,
        ' including a clone and its source, therefore never share a ModelColumn object.
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("PKEY")
        ' PKEY is the only column flagged as key here. InitRow writes through PrimaryKeyColumn
        ' rather than naming PKEYColumn directly.
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("REFPKEY")
        ' The second argument supplies the default; the two string columns are created without
        ' one.
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
        ' Must follow the three assignments above. AddColumns adds the field values, and before
        ' those lines each field is still Nothing.
        AddColumns()
        ' Runs after the columns are registered. Unlike in the full constructor, no child tables
        ' or relations exist at this point.
        InitClass()
      End Sub

      ''' <summary>
      ''' Full constructor used when this table sits under an ADRS table. The steps run in a fixed
      ''' order: own columns first, then the child tables, then the relations, then InitClass. The
      ''' relations read this table's PKEY column and each child's REFPKEY column, so both must
      ''' exist before CreateRelation runs.
      ''' </summary>
      Public Sub New(parentTable As ADRSView.ADRSTable)
        ' Passing parentTable places this table under an ADRS table. This is where the two
        ' constructors start to differ: the parameterless one passes only the name.
        MyBase.New("BV_VIELZWMULTIELBER", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
        ' AddColumns is not Overridable, while CreateChildTables is. The three own columns are
        ' therefore in place before any override of CreateChildTables runs.
        AddColumns()
        ' Must run before the relations below, because they resolve each child's REFPKEY column by
        ' table name through Me.Column.
        CreateChildTables()
        ' One relation per entry, joining this table's PKEY to the child's REFPKEY. The child
        ' table name given here must match the name used in CreateChildTables and in the view's
        ' CreateColumns.
        Me.CreateRelation("BV_VIELZWMULTIELBER_VIELZWMULTIEL1BER", Me.Columns.Column("PKEY"), Me.Column("VIELZWMULTIEL1BER", "REFPKEY"), True)
        ' Each relation name is this table's name, an underscore and the child's name; for entry 1
        ' that is BV_VIELZWMULTIELBER_VIELZWMULTIEL1BER. PKEY is fetched by name through
        ' Me.Columns.Column rather than through PKEYColumn. The child side is fetched with both
        ' table name and column name.
        Me.CreateRelation("BV_VIELZWMULTIELBER_VIELZWMULTIEL2BER", Me.Columns.Column("PKEY"), Me.Column("VIELZWMULTIEL2BER", "REFPKEY"), True)
        ' The same PKEY column is the source of all five relations. One BV_VIELZWMULTIELBER row
        ' can therefore relate to rows in each of the five child tables at once.
        Me.CreateRelation("BV_VIELZWMULTIELBER_VIELZWMULTIEL3BER", Me.Columns.Column("PKEY"), Me.Column("VIELZWMULTIEL3BER", "REFPKEY"), True)
        Me.CreateRelation("BV_VIELZWMULTIELBER_VIELZWMULTIEL4BER", Me.Columns.Column("PKEY"), Me.Column("VIELZWMULTIEL4BER", "REFPKEY"), True)
        ' Last relation. The final True argument is the same in all five calls.
        Me.CreateRelation("BV_VIELZWMULTIELBER_VIELZWMULTIEL5BER", Me.Columns.Column("PKEY"), Me.Column("VIELZWMULTIEL5BER", "REFPKEY"), True)
        ' Called last, once the child tables and all five relations exist.
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parameterless constructor, so the new instance starts without the five
      ''' child tables and their relations.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The parameterless constructor passes no parent table either, so the new instance is not
        ' placed under an ADRS table. What InitClone then copies into it is decided by the base
        ' class.
        Return InitClone(New BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable())
      End Function

      ''' <summary>
      ''' Shared by both constructors so that both register the same three columns.
      ''' </summary>
      Protected Sub AddColumns()
        ' The order is PKEY, REFPKEY, IDX. The five child tables register these same three columns
        ' first and then add five more, so the first three positions mean the same in parent and
        ' children.
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
      End Sub

      ''' <summary>
      ''' Each child table is built with Me as its parent, and no reference is kept here. The
      ''' relations and the view find the child tables later by name only. Because this method is
      ''' Overridable, an override that leaves out or renames a child must also adjust the matching
      ''' CreateRelation call and the view columns.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        ' Children are created in entry order, 1 to 5. The relations in the constructor look each
        ' child up by name, so this order does not have to match theirs, but every name must exist
        ' before those lookups run.
        Dim VIELZWMULTIEL1BERTable As New BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable(Me)
        Dim VIELZWMULTIEL2BERTable As New BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable(Me)
        Dim VIELZWMULTIEL3BERTable As New BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable(Me)
        Dim VIELZWMULTIEL4BERTable As New BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable(Me)
        ' Last child. After this method returns, the full constructor goes on to create the
        ' relations that refer to all five names.
        Dim VIELZWMULTIEL5BERTable As New BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable(Me)
      End Sub

      ''' <summary>
      ''' Chooses the view constructor from the runtime type of parentRow. Nothing gives an
      ''' unparented view over the whole table. Any row type not listed here falls through to the
      ''' base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' Nothing is tested first. TypeOf on Nothing is False for every type, so without this
        ' check a Nothing parent would fall through to the base.
        If parentRow Is Nothing Then Return New BV_VIELZWMULTIELBERView(Me)
        ' The checks run top to bottom, and the first match wins. Example: an ADRSRowView instance
        ' stops here and reaches the view constructor for ADRS row views, with parentRelation
        ' passed on as the relation.
        If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New BV_VIELZWMULTIELBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
        ' Raw ADRS table row. After a successful TypeOf test the CType cannot fail, so the cast
        ' serves only to choose the matching overload.
        If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New BV_VIELZWMULTIELBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        If TypeOf parentRow Is BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERRowView Then Return New BV_VIELZWMULTIELBERView(CType(parentRow, BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERRowView), parentRelation)
        ' Last typed case, for a raw BV_VIELZWMULTIELBERRow. The row classes of the five child
        ' tables are not listed, so rows of those types go on to the base.
        If TypeOf parentRow Is BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow Then Return New BV_VIELZWMULTIELBERView(CType(parentRow, BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow), parentRelation)

        ' Any other runtime type, such as a VIELZWMULTIEL1BERRow, reaches the base CreateView with
        ' both arguments unchanged, and the base decides the result.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Seeds the primary key with the row's RowIdentifier, so a new row has a key before anything
      ''' else touches it.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Unlike rows created by the five lazy getters, a BV_VIELZWMULTIELBER row keeps this key
        ' unless a caller changes it. Every child's REFPKEY is later copied from this value, so it
        ' is the link the entry lookups depend on.
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        ' The same object is returned, so NewRow can hand it straight back to its caller.
        Return result
      End Function

      ''' <summary>
      ''' Every new row goes through InitRow before the caller receives it.
      ''' </summary>
      Public Overrides Function [NewRow]() As ObroFen.Data.ModelRowBase
        ' The row is created with Me as its table and keyed by InitRow, but it is not added here.
        ' In the lazy getters, adding is a separate AddRow call on the child table after NewRow.
        Return InitRow(New BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          ' Names the raw row class that NewRow creates. The view's RowType names the row view
          ' instead.
          Return GetType(BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports SubTable, while the five child tables report DetailMaskTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' SubTable is returned for every instance, whether it was built under an ADRS table or
          ' by Clone.
          Return PatConstants.enumTableKind.SubTable
        End Get
      End Property

      Partial Public Class BV_VIELZWMULTIELBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Typed row of the sub-table. Every property casts _container to BV_VIELZWMULTIELBERTable,
        ''' so the row must belong to a table of that type.
        ''' </summary>
        Sub New(table As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable)
          ' The constructor accepts only a BV_VIELZWMULTIELBERTable, which is the type that every
          ' property below casts _container to.
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            ' PKEY is read fresh on each call. The five lazy getters read it every time they run
            ' and look up their child rows by that value.
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable).PKEYColumn)
          End Get
          Set(value As String)
            ' The setter writes only this row's column. It does not update REFPKEY on existing
            ' rows in the five child tables.
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            ' No step in this file gives REFPKEY a value automatically: the column was created
            ' without a default, and InitRow sets only the key.
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            ' A row whose IDX was never set reads back the column's construction default.
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Returns the entry-1 child row that belongs to this row, and creates it if none exists.
        ''' Reading this property can therefore add a row to the child table. Even the plain getters
        ''' VIELZWMULTIEL1 and VIELZWMULTIEL1_DESC change data when the entry is missing.
        ''' </summary>
        Public ReadOnly Property VIELZWMULTIEL1BER_Row() As BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable.VIELZWMULTIEL1BERRow
          Get
            ' The lookup name matches the string the entry-1 child table passes to its base
            ' constructor and the name in the entry-1 relation. If the returned table is not a
            ' VIELZWMULTIEL1BERTable, the assignment to this typed local throws
            ' InvalidCastException.
            Dim s As BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable = Me.GetSafeChildTableProperties("VIELZWMULTIEL1BER")
            ' Index lookup of the child rows whose REFPKEY equals this row's PKEY. If several
            ' child rows match, only the first is used, and the others are never reached through
            ' this property.
            Dim r = s.IndexContainer.GetIndex(s.REFPKEYColumn).Rows(Me.PKEY)
            ' An existing row is returned as it is. Its VALUE, VALUEDB and other columns are not
            ' touched on this path.
            If (r.Count <> 0) Then Return CType(r(0), BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable.VIELZWMULTIEL1BERRow)
            ' Reached only when no child row has a REFPKEY equal to this row's PKEY, which
            ' includes the first read for a fresh row.
            Dim result As BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable.VIELZWMULTIEL1BERRow
            ' NewRow runs the child table's InitRow, so the new row already carries RowIdentifier
            ' as its PKEY at this point.
            result = CType(s.[NewRow](), BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable.VIELZWMULTIEL1BERRow)
            ' Replaces the RowIdentifier key set by InitRow with a fresh GUID in "N" format: 32
            ' hex digits with no hyphens or braces. Every child row created here therefore gets a
            ' key that is unique on its own terms.
            result.PKEY = System.Guid.NewGuid.ToString("N")
            ' Links the child to this row through the current PKEY. PKEY must be final before the
            ' first access. If PKEY changes afterwards, the lookup above no longer finds this
            ' child and a second child row is created.
            result.REFPKEY = PKEY
            ' The child is added to its table before being returned, so it is part of the table's
            ' data from then on rather than only held by the caller.
            s.AddRow(result)
            ' The caller gets the added row itself, so writes made through it, as in the
            ' VIELZWMULTIEL1 setter, change the row the child table holds.
            Return result
          End Get
        End Property
        ''' <summary>
        ''' Entry 1 as a single string. The getter reads the stored VALUEDB of the child row, and it
        ''' too creates the child row on first access.
        ''' </summary>
        Public Property VIELZWMULTIEL1() As String
          Get
            ' A first read on a row without an entry-1 child both adds a child row and returns
            ' that row's VALUEDB, which nothing has written yet. A caller that only reads still
            ' grows the child table by one row.
            Return VIELZWMULTIEL1BER_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates VIELZWMULTIEL1BER_Row once, so the lookup-or-create happens a single
            ' time for the comparison and for both writes.
            With VIELZWMULTIEL1BER_Row
              ' Writes only when the stored value actually changes. An equal value keeps the
              ' description already held in VALUE. A different value overwrites VALUE with the raw
              ' value as well, which discards the old description. Example: with VALUEDB "A" and
              ' VALUE "Alpha", setting "A" leaves both unchanged, while setting "B" makes both
              ' "B".
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                ' VALUEDB is written before VALUE, and both writes go to the single child row that
                ' the With block fetched.
                .VALUEDB = value
                ' VALUE is reset to the raw value so the description never lags behind a changed
                ' VALUEDB. Anything that needs a real description has to write VALUE after this
                ' setter.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Description of entry 1, held in the child's VALUE column. Right after the VIELZWMULTIEL1
        ''' setter changes the value, this returns the raw value until a description is written.
        ''' </summary>
        Public ReadOnly Property VIELZWMULTIEL1_DESC() As String
          Get
            ' This property has no setter. Writing VALUE through VIELZWMULTIEL1BER_Row is the way
            ' to give entry 1 a description that differs from its stored value, and it must happen
            ' after any change through VIELZWMULTIEL1.
            Return VIELZWMULTIEL1BER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Same lookup-or-create as VIELZWMULTIEL1BER_Row, but for entry 2 and its own child table.
        ''' The row is matched by REFPKEY = PKEY, gets a GUID key and is added to the
        ''' VIELZWMULTIEL2BER table.
        ''' </summary>
        Public ReadOnly Property VIELZWMULTIEL2BER_Row() As BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable.VIELZWMULTIEL2BERRow
          Get
            ' Entry 2 uses its own child table, VIELZWMULTIEL2BER. Entries share no table, so one
            ' call of a getter can add at most one row, and only to its own table.
            Dim s As BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable = Me.GetSafeChildTableProperties("VIELZWMULTIEL2BER")
            ' PKEY is evaluated here for the lookup and again below when REFPKEY is set on a new
            ' child. Both reads see the same value unless something changes PKEY in between.
            Dim r = s.IndexContainer.GetIndex(s.REFPKEYColumn).Rows(Me.PKEY)
            ' Returning r(0) means that, when several rows share the REFPKEY, entry 2's value
            ' depends on which match the index lists first.
            If (r.Count <> 0) Then Return CType(r(0), BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable.VIELZWMULTIEL2BERRow)
            Dim result As BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable.VIELZWMULTIEL2BERRow
            ' This calls the child table's NewRow, not this table's, so the new row is a
            ' VIELZWMULTIEL2BERRow and the CType succeeds.
            result = CType(s.[NewRow](), BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable.VIELZWMULTIEL2BERRow)
            ' Example of the N format: a GUID shown as 0f8fad5b-d9cb-469f-a165-70867728950e in the
            ' default format becomes 0f8fad5bd9cb469fa16570867728950e here, the same 32 hex digits
            ' without hyphens.
            result.PKEY = System.Guid.NewGuid.ToString("N")
            ' PKEY on the right is the parent row's own property, read without Me. REFPKEY
            ' therefore receives the BV_VIELZWMULTIELBER row's key, not the child's new GUID.
            result.REFPKEY = PKEY
            ' The row is added only after PKEY and REFPKEY are set, so it enters the table already
            ' carrying its final key and its link.
            s.AddRow(result)
            Return result
          End Get
        End Property
        ''' <summary>
        ''' Same compare-then-write rule as VIELZWMULTIEL1: VALUEDB and VALUE change together, and
        ''' only when the new value differs.
        ''' </summary>
        Public Property VIELZWMULTIEL2() As String
          Get
            ' Same read-with-create rule as entry 1: returns VALUEDB of the entry-2 child and
            ' creates that child first if none is linked.
            Return VIELZWMULTIEL2BER_Row.VALUEDB
          End Get
          Set(value As String)
            ' The With target is fetched once. A single assignment therefore creates at most one
            ' entry-2 child row, even though the block reads VALUEDB once and writes twice.
            With VIELZWMULTIEL2BER_Row
              ' Equality is decided by CommonFunctions.Compare.String, not by VB's = operator. How
              ' Nothing compares with an empty string, or how case differences count, follows that
              ' helper.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' VALUE of the entry-2 child row; it behaves like VIELZWMULTIEL1_DESC.
        ''' </summary>
        Public ReadOnly Property VIELZWMULTIEL2_DESC() As String
          Get
            Return VIELZWMULTIEL2BER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Lookup-or-create for entry 3, with the same side effect of adding a child row on first
        ''' read.
        ''' </summary>
        Public ReadOnly Property VIELZWMULTIEL3BER_Row() As BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable.VIELZWMULTIEL3BERRow
          Get
            Dim s As BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable = Me.GetSafeChildTableProperties("VIELZWMULTIEL3BER")
            ' Worked case: for a row with PKEY abc and one VIELZWMULTIEL3BER row whose REFPKEY is
            ' abc, the lookup finds one match and returns it. With no such row the count is 0, and
            ' a new child is created below.
            Dim r = s.IndexContainer.GetIndex(s.REFPKEYColumn).Rows(Me.PKEY)
            If (r.Count <> 0) Then Return CType(r(0), BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable.VIELZWMULTIEL3BERRow)
            Dim result As BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable.VIELZWMULTIEL3BERRow
            result = CType(s.[NewRow](), BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable.VIELZWMULTIEL3BERRow)
            ' A fresh GUID is drawn for each creation. Children created for the same parent in
            ' different child tables therefore get different PKEY values.
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            s.AddRow(result)
            Return result
          End Get
        End Property
        ''' <summary>
        ''' Same compare-then-write rule as VIELZWMULTIEL1, applied to the entry-3 child row.
        ''' </summary>
        Public Property VIELZWMULTIEL3() As String
          Get
            ' When the entry-3 child already exists, this is a plain read with no side effect.
            ' Only the missing-child case adds a row.
            Return VIELZWMULTIEL3BER_Row.VALUEDB
          End Get
          Set(value As String)
            With VIELZWMULTIEL3BER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' VALUE of the entry-3 child row; it behaves like VIELZWMULTIEL1_DESC.
        ''' </summary>
        Public ReadOnly Property VIELZWMULTIEL3_DESC() As String
          Get
            Return VIELZWMULTIEL3BER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Lookup-or-create for entry 4, with the same side effect of adding a child row on first
        ''' read.
        ''' </summary>
        Public ReadOnly Property VIELZWMULTIEL4BER_Row() As BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable.VIELZWMULTIEL4BERRow
          Get
            Dim s As BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable = Me.GetSafeChildTableProperties("VIELZWMULTIEL4BER")
            Dim r = s.IndexContainer.GetIndex(s.REFPKEYColumn).Rows(Me.PKEY)
            ' Only the existence of a match matters here. The matched row's VALUEDB may still be
            ' Nothing if it was never written.
            If (r.Count <> 0) Then Return CType(r(0), BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable.VIELZWMULTIEL4BERRow)
            Dim result As BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable.VIELZWMULTIEL4BERRow
            result = CType(s.[NewRow](), BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable.VIELZWMULTIEL4BERRow)
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            s.AddRow(result)
            Return result
          End Get
        End Property
        ''' <summary>
        ''' Same compare-then-write rule as VIELZWMULTIEL1, applied to the entry-4 child row.
        ''' </summary>
        Public Property VIELZWMULTIEL4() As String
          Get
            ' Reads VALUEDB of the entry-4 child. That row's VALUEFIC, VALUEQMODE and
            ' VALUEINFOCONDPARAM are reachable only through VIELZWMULTIEL4BER_Row or through the
            ' view.
            Return VIELZWMULTIEL4BER_Row.VALUEDB
          End Get
          Set(value As String)
            With VIELZWMULTIEL4BER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE receives exactly the string just written to VALUEDB, so after this
                ' assignment the two columns of the entry-4 child row hold the same value.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' VALUE of the entry-4 child row; it behaves like VIELZWMULTIEL1_DESC.
        ''' </summary>
        Public ReadOnly Property VIELZWMULTIEL4_DESC() As String
          Get
            Return VIELZWMULTIEL4BER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Lookup-or-create for entry 5, with the same side effect of adding a child row on first
        ''' read.
        ''' </summary>
        Public ReadOnly Property VIELZWMULTIEL5BER_Row() As BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable.VIELZWMULTIEL5BERRow
          Get
            ' Last of the five lookups. None of the getters caches its child row, so each read of
            ' VIELZWMULTIEL5 or VIELZWMULTIEL5_DESC repeats the index lookup.
            Dim s As BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable = Me.GetSafeChildTableProperties("VIELZWMULTIEL5BER")
            Dim r = s.IndexContainer.GetIndex(s.REFPKEYColumn).Rows(Me.PKEY)
            If (r.Count <> 0) Then Return CType(r(0), BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable.VIELZWMULTIEL5BERRow)
            Dim result As BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable.VIELZWMULTIEL5BERRow
            result = CType(s.[NewRow](), BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable.VIELZWMULTIEL5BERRow)
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            s.AddRow(result)
            Return result
          End Get
        End Property
        ''' <summary>
        ''' Same compare-then-write rule as VIELZWMULTIEL1, applied to the entry-5 child row.
        ''' </summary>
        Public Property VIELZWMULTIEL5() As String
          Get
            Return VIELZWMULTIEL5BER_Row.VALUEDB
          End Get
          Set(value As String)
            With VIELZWMULTIEL5BER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' VALUE of the entry-5 child row; it behaves like VIELZWMULTIEL1_DESC.
        ''' </summary>
        Public ReadOnly Property VIELZWMULTIEL5_DESC() As String
          Get
            ' Last member of the row. Each of the five entries has exactly one row property, one
            ' value property and one description property.
            Return VIELZWMULTIEL5BER_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    Partial Public Class VIELZWMULTIEL1BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Child table for entry 1. REFPKEY holds the PKEY of the BV_VIELZWMULTIELBER row it belongs
      ''' to, VALUEDB is the stored value, and VALUE is the text exposed as its description. The
      ''' tables for entries 2 to 5 have the same layout and differ only in name.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      ''' <summary>
      ''' REFPKEY is the column the parent row's lazy getter both indexes on and writes. It is the
      ''' child end of the relation that the parent table creates.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      ''' <summary>
      ''' Every child table has IDX, with the same default as the parent, but the parent's entry
      ''' properties never read or write it on child rows.
      ''' </summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of [Int32])
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      ''' <summary>
      ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are plain string columns that the parent row's
      ''' entry properties leave untouched.
      ''' </summary>
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of [String])

      ''' <summary>
      ''' Used by Clone; it takes no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("VIELZWMULTIEL1BER")
        ' Both constructors create the same eight columns in the same order, so a clone has the
        ' same layout as a table built under a parent.
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEINFOCONDPARAM")
        ' VALUEDB is created last here and is also added last in AddColumns.
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Called from the parent's CreateChildTables. The relation from the parent's PKEY to this
      ''' table's REFPKEY is created there, not here.
      ''' </summary>
      Public Sub New(parentTable As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable)
        ' The name VIELZWMULTIEL1BER must equal the names used in the parent's relation, in the
        ' view's CreateColumns and in the row's lazy getter. None of them holds a reference to
        ' this object, so the name is their only way to reach it.
        MyBase.New("VIELZWMULTIEL1BER", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEDB")
        ' Adds the eight columns before InitClass, in the same order as the parameterless
        ' constructor.
        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Clones into an instance built without a parent table but with the same eight columns.
        Return InitClone(New BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable())
      End Function

      Protected Sub AddColumns()
        ' PKEY, REFPKEY and IDX come first, as in the parent, followed by VALUE, VALUEFIC,
        ' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB.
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
      ''' Seeds PKEY with RowIdentifier. When the row is created by a parent's lazy getter, that key
      ''' is replaced with a GUID right afterwards.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function [NewRow]() As ObroFen.Data.ModelRowBase
        ' Creates the row bound to this table and runs InitRow, but does not add the row. The
        ' parent's lazy getter adds it after setting PKEY and REFPKEY.
        Return InitRow(New BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable.VIELZWMULTIEL1BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable.VIELZWMULTIEL1BERRow)
        End Get
      End Property

      ''' <summary>
      ''' Same kind for all five child tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' Returns DetailMaskTable, while the parent returns SubTable. The value is a constant,
          ' independent of which constructor built the table.
          Return PatConstants.enumTableKind.DetailMaskTable
        End Get
      End Property

      Partial Public Class VIELZWMULTIEL1BERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Typed child row. Its properties cast _container to VIELZWMULTIEL1BERTable, so the row
        ''' must belong to that table.
        ''' </summary>
        Sub New(table As BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            ' For rows made by the parent's lazy getter this holds the 32-digit GUID string. A row
            ' made by NewRow alone still holds its RowIdentifier.
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            ' The parent's lookup matches on this value. Changing it moves the row to another
            ' parent's entry 1, or to none if no parent row has that PKEY.
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            ' Nothing here assigns IDX on child rows, so it reads the column default unless a
            ' caller sets it.
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).VALUEColumn)
          End Get
          Set(value As String)
            ' The parent's VIELZWMULTIEL1 setter writes here whenever it changes VALUEDB,
            ' replacing any description set through this property.
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            ' The parent's VIELZWMULTIEL1 getter returns this value, and its setter compares
            ' against it before writing.
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class VIELZWMULTIEL2BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Entry-2 child table, with the same columns, constructors and key seeding as
      ''' VIELZWMULTIEL1BERTable.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of [Int32])
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of [String])

      Protected Sub New()
        ' Same naming rule as entry 1: VIELZWMULTIEL2BER must match the parent's relation, the
        ' view's CreateColumns lookup and the lazy getter's lookup.
        MyBase.New("VIELZWMULTIEL2BER")
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable)
        ' The second child built by the parent's CreateChildTables, with the parent table passed
        ' on to the base.
        MyBase.New("VIELZWMULTIEL2BER", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEDB")
        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Entry 2 clones through its own parameterless constructor, so the clone is a
        ' VIELZWMULTIEL2BERTable and keeps this class's RowType and TableKind.
        Return InitClone(New BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable())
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

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function [NewRow]() As ObroFen.Data.ModelRowBase
        ' Returns a VIELZWMULTIEL2BERRow, the type the parent's entry-2 getter casts NewRow's
        ' result to. Any other row type here would make that cast throw.
        Return InitRow(New BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable.VIELZWMULTIEL2BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable.VIELZWMULTIEL2BERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DetailMaskTable
        End Get
      End Property

      Partial Public Class VIELZWMULTIEL2BERRow
        Inherits ObroFen.Data.ModelRow

        Sub New(table As BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            ' Entry-2 REFPKEY: the parent's VIELZWMULTIEL2BER_Row getter both indexes on this
            ' column and writes it.
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).VALUEColumn)
          End Get
          Set(value As String)
            ' Written by the parent's VIELZWMULTIEL2 setter together with VALUEDB, each time the
            ' stored value changes.
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class VIELZWMULTIEL3BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Entry-3 child table, with the same columns, constructors and key seeding as
      ''' VIELZWMULTIEL1BERTable.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of [Int32])
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of [String])

      Protected Sub New()
        ' Name of the entry-3 child table; both constructors pass the same string.
        MyBase.New("VIELZWMULTIEL3BER")
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable)
        MyBase.New("VIELZWMULTIEL3BER", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEDB")
        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives a bare VIELZWMULTIEL3BERTable. As with every child clone, no parent
        ' table is passed.
        Return InitClone(New BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable())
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

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function [NewRow]() As ObroFen.Data.ModelRowBase
        ' Creates the row type that the parent's entry-3 getter casts to, keyed through InitRow
        ' and not yet added.
        Return InitRow(New BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable.VIELZWMULTIEL3BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable.VIELZWMULTIEL3BERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DetailMaskTable
        End Get
      End Property

      Partial Public Class VIELZWMULTIEL3BERRow
        Inherits ObroFen.Data.ModelRow

        Sub New(table As BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            ' The parent's VIELZWMULTIEL3BER_Row getter matches on and writes this column. A row
            ' whose value equals no parent PKEY is not reached by any entry-3 getter.
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).VALUEColumn)
          End Get
          Set(value As String)
            ' Overwritten by the parent's VIELZWMULTIEL3 setter whenever VALUEDB changes.
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            ' Compared and written by the parent's VIELZWMULTIEL3 setter, and read by its getter.
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class VIELZWMULTIEL4BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Entry-4 child table, with the same columns, constructors and key seeding as
      ''' VIELZWMULTIEL1BERTable.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of [Int32])
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of [String])

      Protected Sub New()
        ' Entry-4 name. The view's local vIELZWMULTIEL4BERChild and the parent's fourth relation
        ' look this table up under it.
        MyBase.New("VIELZWMULTIEL4BER")
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable)
        MyBase.New("VIELZWMULTIEL4BER", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEDB")
        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Clone for entry 4, built the same way as the other child clones, without a parent table.
        Return InitClone(New BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable())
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

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function [NewRow]() As ObroFen.Data.ModelRowBase
        ' Builds the entry-4 row type and keys it through InitRow. The row joins the table only
        ' when AddRow is called.
        Return InitRow(New BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable.VIELZWMULTIEL4BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable.VIELZWMULTIEL4BERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' The same DetailMaskTable kind as the other four child tables.
          Return PatConstants.enumTableKind.DetailMaskTable
        End Get
      End Property

      Partial Public Class VIELZWMULTIEL4BERRow
        Inherits ObroFen.Data.ModelRow

        Sub New(table As BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            ' The link to the owning BV_VIELZWMULTIELBER row, set once by the parent's entry-4
            ' getter when it creates the row.
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).VALUEColumn)
          End Get
          Set(value As String)
            ' Holds the description of entry 4. The parent's VIELZWMULTIEL4 setter resets it to
            ' the raw value on each change.
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            ' The stored value of entry 4, returned by the parent's VIELZWMULTIEL4 getter.
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class VIELZWMULTIEL5BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Entry-5 child table, with the same columns, constructors and key seeding as
      ''' VIELZWMULTIEL1BERTable.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of [Int32])
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of [String])
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of [String])

      Protected Sub New()
        ' Entry-5 name, the last of the five child table names used by the parent.
        MyBase.New("VIELZWMULTIEL5BER")
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable)
        ' The fifth and last child created by the parent's CreateChildTables.
        MyBase.New("VIELZWMULTIEL5BER", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("REFPKEY")
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of [Int32])("IDX", 0)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUE")
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEFIC")
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEDB")
        AddColumns()
        ' InitClass follows AddColumns directly, the same sequence as in the other four child
        ' tables.
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Entry 5 clones through its parameterless constructor, like the other child tables.
        Return InitClone(New BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable())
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

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function [NewRow]() As ObroFen.Data.ModelRowBase
        ' Creates and keys a VIELZWMULTIEL5BERRow, the type the parent's entry-5 getter casts to.
        Return InitRow(New BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable.VIELZWMULTIEL5BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable.VIELZWMULTIEL5BERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' DetailMaskTable again; all five child tables return the same kind.
          Return PatConstants.enumTableKind.DetailMaskTable
        End Get
      End Property

      Partial Public Class VIELZWMULTIEL5BERRow
        Inherits ObroFen.Data.ModelRow

        Sub New(table As BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            ' Set by the parent's entry-5 getter from the parent's PKEY when the child is created.
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).VALUEColumn)
          End Get
          Set(value As String)
            ' Reset to the raw value by the parent's VIELZWMULTIEL5 setter whenever VALUEDB
            ' changes.
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.[Get](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            ' The last column setter of the last child row type. The parent's VIELZWMULTIEL5
            ' setter writes here only after its compare reports a change.
            Me.[Set](CType(_container, BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class BV_VIELZWMULTIELBERRowView
      Inherits ObroFen.Data.ModelRowView


      ''' <summary>
      ''' Row view that exposes the five entries' child columns as flat properties. DisplayName
      ''' gives VALUE the entry name with a "_DESC" suffix and gives VALUEDB the plain entry name. A
      ''' consumer that reads display names through the component model therefore shows the stored
      ''' value under the plain name.
      ''' </summary>
      <System.ComponentModel.DisplayName("VIELZWMULTIEL1BER_DESC")>
      Public Property VIELZWMULTIEL1BER_VALUE() As String
        Get
          ' _container must be the BV_VIELZWMULTIELBERView, and its CreateColumns must already
          ' have run. The view column is cast to the single-type ModelColumn(Of String) form that
          ' Get and Set are called with here.
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL1BER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' Writes entry 1's VALUE through the view column directly. Unlike the row's
          ' VIELZWMULTIEL1 setter, there is no compare here and VALUEDB is not touched.
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL1BER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEFIC keeps its property name as its display name; only the VALUE and VALUEDB
      ''' properties are renamed.
      ''' </summary>
      <System.ComponentModel.DisplayName("VIELZWMULTIEL1BER_VALUEFIC")>
      Public Property VIELZWMULTIEL1BER_VALUEFIC() As String
        Get
          ' Each accessor casts _container to the view and then converts the column at run time. A
          ' row view held by another container type fails on the first cast with
          ' InvalidCastException.
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL1BER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL1BER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL1BER_VALUEQMODE")>
      Public Property VIELZWMULTIEL1BER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL1BER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL1BER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL1BER_VALUEINFOCONDPARAM")>
      Public Property VIELZWMULTIEL1BER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL1BER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL1BER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Unsuffixed display name: this property, not VIELZWMULTIEL1BER_VALUE, carries the stored
      ''' value of entry 1.
      ''' </summary>
      <System.ComponentModel.DisplayName("VIELZWMULTIEL1BER")>
      Public Property VIELZWMULTIEL1BER_VALUEDB() As String
        Get
          ' Reads the view's VALUEDB column for entry 1. This property's own code does not call
          ' the row's lazy getter, so it performs no lookup-or-create itself.
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL1BER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' Sets VALUEDB alone and leaves VALUE as it was, whereas the row's VIELZWMULTIEL1 setter
          ' also resets VALUE. Example: VALUEDB A and VALUE Alpha become VALUEDB B and VALUE Alpha
          ' here, but B and B through the row's setter.
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL1BER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Entries 2 to 5 repeat the same display-name mapping: VALUE is shown as
      ''' "&lt;entry&gt;_DESC" and VALUEDB under the plain entry name.
      ''' </summary>
      <System.ComponentModel.DisplayName("VIELZWMULTIEL2BER_DESC")>
      Public Property VIELZWMULTIEL2BER_VALUE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL2BER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' Entry-2 VALUE write. It is shown as VIELZWMULTIEL2BER_DESC by display name, although
          ' the property name ends in _VALUE.
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL2BER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL2BER_VALUEFIC")>
      Public Property VIELZWMULTIEL2BER_VALUEFIC() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL2BER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL2BER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL2BER_VALUEQMODE")>
      Public Property VIELZWMULTIEL2BER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL2BER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL2BER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL2BER_VALUEINFOCONDPARAM")>
      Public Property VIELZWMULTIEL2BER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL2BER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL2BER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Entry 2's VALUEDB, displayed as VIELZWMULTIEL2BER. A consumer that binds by display name
      ''' and one that binds by property name see different labels for the same column.
      ''' </summary>
      <System.ComponentModel.DisplayName("VIELZWMULTIEL2BER")>
      Public Property VIELZWMULTIEL2BER_VALUEDB() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL2BER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL2BER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL3BER_DESC")>
      Public Property VIELZWMULTIEL3BER_VALUE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL3BER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL3BER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL3BER_VALUEFIC")>
      Public Property VIELZWMULTIEL3BER_VALUEFIC() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL3BER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL3BER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL3BER_VALUEQMODE")>
      Public Property VIELZWMULTIEL3BER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL3BER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL3BER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL3BER_VALUEINFOCONDPARAM")>
      Public Property VIELZWMULTIEL3BER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL3BER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL3BER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL3BER")>
      Public Property VIELZWMULTIEL3BER_VALUEDB() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL3BER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' The same VALUEDB-only write as for entry 1: entry 3's VALUE stays unchanged.
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL3BER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL4BER_DESC")>
      Public Property VIELZWMULTIEL4BER_VALUE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL4BER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL4BER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL4BER_VALUEFIC")>
      Public Property VIELZWMULTIEL4BER_VALUEFIC() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL4BER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL4BER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL4BER_VALUEQMODE")>
      Public Property VIELZWMULTIEL4BER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL4BER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL4BER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL4BER_VALUEINFOCONDPARAM")>
      Public Property VIELZWMULTIEL4BER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL4BER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL4BER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The display name VIELZWMULTIEL4BER is the same string as the child table's name.
      ''' </summary>
      <System.ComponentModel.DisplayName("VIELZWMULTIEL4BER")>
      Public Property VIELZWMULTIEL4BER_VALUEDB() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL4BER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL4BER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Entry 5's VALUE under the _DESC display name; the mapping of the earlier entries holds
      ''' through to the last one.
      ''' </summary>
      <System.ComponentModel.DisplayName("VIELZWMULTIEL5BER_DESC")>
      Public Property VIELZWMULTIEL5BER_VALUE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL5BER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL5BER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL5BER_VALUEFIC")>
      Public Property VIELZWMULTIEL5BER_VALUEFIC() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL5BER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL5BER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL5BER_VALUEQMODE")>
      Public Property VIELZWMULTIEL5BER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL5BER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL5BER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL5BER_VALUEINFOCONDPARAM")>
      Public Property VIELZWMULTIEL5BER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL5BER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL5BER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VIELZWMULTIEL5BER")>
      Public Property VIELZWMULTIEL5BER_VALUEDB() As String
        Get
          ' Last getter. The view column it casts is the twenty-fifth one added in CreateColumns.
          Return Me.Get(CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL5BER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' Final setter. As for every VALUEDB property here, no description is reset alongside
          ' it.
          Me.[Set](CType(CType(_container, BV_VIELZWMULTIELBERView).VIELZWMULTIEL5BER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

    End Class

  End Class

End Namespace
