Imports ObroFen.Data.Specialized
Imports ObroFen.Primitives
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.Interfaces
Imports System.ComponentModel
Imports ObroFen
Namespace BaseTypes.P6.RENNETO
Partial Public Class BV_BETRAEGEView
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' View-level columns that flatten the seven component tables into one row. Each component
    ''' contributes five columns: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. These
    ''' fields stay Nothing until CreateColumns runs.
    ''' </summary>
    Protected _EWNETTOBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' All 35 fields in this block are set in CreateColumns and read back through read-only
    ''' properties of the same name, minus the underscore. The row view properties call those
    ''' properties on every get and set. If a field were reassigned after CreateColumns, Columns
    ''' would still hold the old column while the row view worked on the new one.
    ''' </summary>
    Protected _EWNETTOBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _EWNETTOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _EWNETTOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _EWNETTOBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' EWBRUTTOBER group, second both here and in CreateColumns. All 35 fields share the type
    ''' ModelColumn(Of String, String) because every child column they wrap is a ModelColumn(Of
    ''' String). That includes the USTSLBER columns.
    ''' </summary>
    Protected _EWBRUTTOBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _EWBRUTTOBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _EWBRUTTOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _EWBRUTTOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _EWBRUTTOBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' FWBRUTTOBER group. In the FW pair BRUTTO comes before NETTO, the reverse of the EW pair
    ''' above. CreateColumns and the row view keep this same order.
    ''' </summary>
    Protected _FWBRUTTOBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _FWBRUTTOBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FWBRUTTOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FWBRUTTOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FWBRUTTOBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' FWNETTOBER group, fourth of the seven. Its columns are backed by the value columns of
    ''' FWNETTOBERTable.
    ''' </summary>
    Protected _FWNETTOBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _FWNETTOBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FWNETTOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FWNETTOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FWNETTOBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' USTSLBER group, fifth of the seven. It sits between the four NETTO and BRUTTO groups and the
    ''' two USTBETRAG groups.
    ''' </summary>
    Protected _USTSLBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _USTSLBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _USTSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _USTSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _USTSLBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' EWUSTBETRAGBER group, sixth of the seven, backed by EWUSTBETRAGBERTable.
    ''' </summary>
    Protected _EWUSTBETRAGBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _EWUSTBETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _EWUSTBETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _EWUSTBETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' FWUSTBETRAGBER group, the last. Its VALUEDB field holds the last column that CreateColumns
    ''' adds.
    ''' </summary>
    Protected _FWUSTBETRAGBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _FWUSTBETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FWUSTBETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FWUSTBETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' All constructors give the view the name "RENNETO_BV_BETRAEGE" and differ only in what the view
    ''' hangs from. This one is rooted at the table itself; CreateView uses it when no parent row is
    ''' given.
    ''' </summary>
    Public Sub New(ByVal mt As BV_BETRAEGETable)
        ' mt is typed BV_BETRAEGETable, and that table's NewRow creates BV_BETRAEGERow objects.
        ' This matches the type that this view's NewRow casts each inner row to.
        MyBase.New("RENNETO_BV_BETRAEGE", mt)
    End Sub
    ''' <summary>
    ''' The four parent-row constructors cover RENNETO and BV_BETRAEGE parents, each as a plain row and
    ''' as a row view. BV_BETRAEGETable.CreateView picks the matching one by runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As RENNETOView.RENNETORowView, ByVal relation As ModelRelation)
        ' The relation is forwarded to the base as given; nothing here checks that it connects the
        ' parent row's table to BV_BETRAEGE. CreateView reaches this overload only after a TypeOf
        ' test on the parent row.
        MyBase.New("RENNETO_BV_BETRAEGE", parentRow, relation)
    End Sub
    ''' <summary>
    ''' VB chooses among these overloads by the declared type of the argument at compile time, not
    ''' by its runtime type. That is why CreateView casts parentRow to each exact type before it
    ''' calls New.
    ''' </summary>
    Public Sub New(ByVal parentRow As RENNETOView.RENNETOTable.RENNETORow, ByVal relation As ModelRelation)
        MyBase.New("RENNETO_BV_BETRAEGE", parentRow, relation)
    End Sub
    ''' <summary>
    ''' With a BV_BETRAEGERowView as parent, the view hangs from a row of its own table type. The
    ''' view name passed to the base is still RENNETO_BV_BETRAEGE.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_BETRAEGERowView, ByVal relation As ModelRelation)
        MyBase.New("RENNETO_BV_BETRAEGE", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Plain-row counterpart of the overload above. BV_BETRAEGERow needs its table prefix here
    ''' because this code sits in the view class, outside the table class that nests the row type.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_BETRAEGETable.BV_BETRAEGERow, ByVal relation As ModelRelation)
        MyBase.New("RENNETO_BV_BETRAEGE", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Looks up the seven child tables by the names their constructors pass to the base, for
    ''' example "EWNETTOBER". If a key does not match those names, or the key holds a table of
    ''' another type, this fails before any column is added. CType throws on a wrong type.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The locals exist to reach each child's typed column fields, such as VALUEColumn and
        ' VALUEDBColumn. Those fields are declared on the typed table classes and are only
        ' reachable after the cast.
        Dim ewNettoTable As EWNETTOBERTable = CType(_tables.Value("EWNETTOBER"), EWNETTOBERTable)
        Dim ewBruttoTable As EWBRUTTOBERTable = CType(_tables.Value("EWBRUTTOBER"), EWBRUTTOBERTable)
        Dim fwBruttoTable As FWBRUTTOBERTable = CType(_tables.Value("FWBRUTTOBER"), FWBRUTTOBERTable)
        Dim fwNettoTable As FWNETTOBERTable = CType(_tables.Value("FWNETTOBER"), FWNETTOBERTable)
        ' USTSLBER is looked up the same way as the amount tables. USTSLBERTable declares the same
        ' five value column fields, so the USTSLBER block below reads the same members as the
        ' other blocks.
        Dim ustSlTable As USTSLBERTable = CType(_tables.Value("USTSLBER"), USTSLBERTable)
        Dim ewUstBetragTable As EWUSTBETRAGBERTable = CType(_tables.Value("EWUSTBETRAGBER"), EWUSTBETRAGBERTable)
        ' This is the last lookup. After it all seven locals are set, and the rest of the method
        ' only builds columns and adds them.
        Dim fwUstBetragTable As FWUSTBETRAGBERTable = CType(_tables.Value("FWUSTBETRAGBER"), FWUSTBETRAGBERTable)
        ' Each view column is named "<child table>_<child column>" and is backed by that child's
        ' column. For example, EWNETTOBER_VALUE is backed by EWNETTOBERTable.VALUEColumn. The row
        ' view properties reach columns through these fields, not through the names.
        _EWNETTOBER_VALUEColumn = New ModelColumn(Of String, String)("EWNETTOBER_VALUE", ewNettoTable.VALUEColumn, Nothing, Nothing)
        ' Columns are added in a fixed order. Within each component the order is VALUE, VALUEFIC,
        ' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. The components follow the order EWNETTOBER,
        ' EWBRUTTOBER, FWBRUTTOBER, FWNETTOBER, USTSLBER, EWUSTBETRAGBER, FWUSTBETRAGBER. Code
        ' that reads view columns by position sees this order.
        Columns.Add(_EWNETTOBER_VALUEColumn)
        ' Each name string follows its field name. The row view never uses the string, but any
        ' lookup of view columns by name does, so the field and the string have to be renamed
        ' together. The two trailing Nothing arguments are the same for all 35 columns.
        _EWNETTOBER_VALUEFICColumn = New ModelColumn(Of String, String)("EWNETTOBER_VALUEFIC", ewNettoTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_EWNETTOBER_VALUEFICColumn)
        ' VALUEQMODE is third in each group, matching its place in the child table after VALUE and
        ' VALUEFIC.
        _EWNETTOBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("EWNETTOBER_VALUEQMODE", ewNettoTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_EWNETTOBER_VALUEQMODEColumn)
        _EWNETTOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EWNETTOBER_VALUEINFOCONDPARAM", ewNettoTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_EWNETTOBER_VALUEINFOCONDPARAMColumn)
        ' VALUEDB closes the EWNETTOBER group. Counting from the first column this method adds,
        ' EWNETTOBER takes offsets 0 to 4, with VALUEDB at offset 4.
        _EWNETTOBER_VALUEDBColumn = New ModelColumn(Of String, String)("EWNETTOBER_VALUEDB", ewNettoTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_EWNETTOBER_VALUEDBColumn)
        ' Number the components k = 0 for EWNETTOBER through k = 6 for FWUSTBETRAGBER; component k
        ' starts at offset 5 × k. EWBRUTTOBER has k = 1, so its VALUE column is at offset 5 and
        ' its VALUEDB at offset 9.
        _EWBRUTTOBER_VALUEColumn = New ModelColumn(Of String, String)("EWBRUTTOBER_VALUE", ewBruttoTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_EWBRUTTOBER_VALUEColumn)
        _EWBRUTTOBER_VALUEFICColumn = New ModelColumn(Of String, String)("EWBRUTTOBER_VALUEFIC", ewBruttoTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_EWBRUTTOBER_VALUEFICColumn)
        _EWBRUTTOBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("EWBRUTTOBER_VALUEQMODE", ewBruttoTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_EWBRUTTOBER_VALUEQMODEColumn)
        _EWBRUTTOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EWBRUTTOBER_VALUEINFOCONDPARAM", ewBruttoTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_EWBRUTTOBER_VALUEINFOCONDPARAMColumn)
        _EWBRUTTOBER_VALUEDBColumn = New ModelColumn(Of String, String)("EWBRUTTOBER_VALUEDB", ewBruttoTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_EWBRUTTOBER_VALUEDBColumn)
        ' FWBRUTTOBER has k = 2, so its five columns take offsets 10 to 14.
        _FWBRUTTOBER_VALUEColumn = New ModelColumn(Of String, String)("FWBRUTTOBER_VALUE", fwBruttoTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_FWBRUTTOBER_VALUEColumn)
        _FWBRUTTOBER_VALUEFICColumn = New ModelColumn(Of String, String)("FWBRUTTOBER_VALUEFIC", fwBruttoTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_FWBRUTTOBER_VALUEFICColumn)
        _FWBRUTTOBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FWBRUTTOBER_VALUEQMODE", fwBruttoTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_FWBRUTTOBER_VALUEQMODEColumn)
        _FWBRUTTOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FWBRUTTOBER_VALUEINFOCONDPARAM", fwBruttoTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_FWBRUTTOBER_VALUEINFOCONDPARAMColumn)
        _FWBRUTTOBER_VALUEDBColumn = New ModelColumn(Of String, String)("FWBRUTTOBER_VALUEDB", fwBruttoTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_FWBRUTTOBER_VALUEDBColumn)
        ' FWNETTOBER has k = 3 and takes offsets 15 to 19. Swapping this block with the
        ' FWBRUTTOBER block would change both groups' positions but not their names or fields.
        ' Only readers that go by position would notice.
        _FWNETTOBER_VALUEColumn = New ModelColumn(Of String, String)("FWNETTOBER_VALUE", fwNettoTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_FWNETTOBER_VALUEColumn)
        _FWNETTOBER_VALUEFICColumn = New ModelColumn(Of String, String)("FWNETTOBER_VALUEFIC", fwNettoTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_FWNETTOBER_VALUEFICColumn)
        _FWNETTOBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FWNETTOBER_VALUEQMODE", fwNettoTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_FWNETTOBER_VALUEQMODEColumn)
        _FWNETTOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FWNETTOBER_VALUEINFOCONDPARAM", fwNettoTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_FWNETTOBER_VALUEINFOCONDPARAMColumn)
        _FWNETTOBER_VALUEDBColumn = New ModelColumn(Of String, String)("FWNETTOBER_VALUEDB", fwNettoTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_FWNETTOBER_VALUEDBColumn)
        ' The USTSLBER columns are built like the amount columns. All five are String-typed, so
        ' the rate is carried as text as well.
        _USTSLBER_VALUEColumn = New ModelColumn(Of String, String)("USTSLBER_VALUE", ustSlTable.VALUEColumn, Nothing, Nothing)
        ' USTSLBER has k = 4, so its VALUE column lands at offset 20 and its VALUEDB at offset 24.
        Columns.Add(_USTSLBER_VALUEColumn)
        _USTSLBER_VALUEFICColumn = New ModelColumn(Of String, String)("USTSLBER_VALUEFIC", ustSlTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_USTSLBER_VALUEFICColumn)
        _USTSLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("USTSLBER_VALUEQMODE", ustSlTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_USTSLBER_VALUEQMODEColumn)
        _USTSLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USTSLBER_VALUEINFOCONDPARAM", ustSlTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_USTSLBER_VALUEINFOCONDPARAMColumn)
        _USTSLBER_VALUEDBColumn = New ModelColumn(Of String, String)("USTSLBER_VALUEDB", ustSlTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_USTSLBER_VALUEDBColumn)
        ' EWUSTBETRAGBER has k = 5 and takes offsets 25 to 29, with VALUE at 25 and VALUEDB at 29.
        _EWUSTBETRAGBER_VALUEColumn = New ModelColumn(Of String, String)("EWUSTBETRAGBER_VALUE", ewUstBetragTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_EWUSTBETRAGBER_VALUEColumn)
        _EWUSTBETRAGBER_VALUEFICColumn = New ModelColumn(Of String, String)("EWUSTBETRAGBER_VALUEFIC", ewUstBetragTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_EWUSTBETRAGBER_VALUEFICColumn)
        _EWUSTBETRAGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("EWUSTBETRAGBER_VALUEQMODE", ewUstBetragTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_EWUSTBETRAGBER_VALUEQMODEColumn)
        _EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EWUSTBETRAGBER_VALUEINFOCONDPARAM", ewUstBetragTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn)
        _EWUSTBETRAGBER_VALUEDBColumn = New ModelColumn(Of String, String)("EWUSTBETRAGBER_VALUEDB", ewUstBetragTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_EWUSTBETRAGBER_VALUEDBColumn)
        ' FWUSTBETRAGBER has k = 6 and takes offsets 30 to 34.
        _FWUSTBETRAGBER_VALUEColumn = New ModelColumn(Of String, String)("FWUSTBETRAGBER_VALUE", fwUstBetragTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_FWUSTBETRAGBER_VALUEColumn)
        _FWUSTBETRAGBER_VALUEFICColumn = New ModelColumn(Of String, String)("FWUSTBETRAGBER_VALUEFIC", fwUstBetragTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_FWUSTBETRAGBER_VALUEFICColumn)
        _FWUSTBETRAGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FWUSTBETRAGBER_VALUEQMODE", fwUstBetragTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_FWUSTBETRAGBER_VALUEQMODEColumn)
        _FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FWUSTBETRAGBER_VALUEINFOCONDPARAM", fwUstBetragTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn)
        _FWUSTBETRAGBER_VALUEDBColumn = New ModelColumn(Of String, String)("FWUSTBETRAGBER_VALUEDB", fwUstBetragTable.VALUEDBColumn, Nothing, Nothing)
        ' This add brings the columns from this method to 35, seven components times five. A new
        ' component needs five fields, five accessors, five adds in this method and five row-view
        ' properties, or the groups fall out of step.
        Columns.Add(_FWUSTBETRAGBER_VALUEDBColumn)
    End Sub
    ''' <summary>
    ''' Returns the field set in CreateColumns. This accessor and the ones below return Nothing if
    ''' read before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property EWNETTOBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _EWNETTOBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property EWNETTOBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            ' Like every accessor in this block, this only returns the field. It neither builds
            ' the column nor triggers CreateColumns.
            Return _EWNETTOBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property EWNETTOBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _EWNETTOBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property EWNETTOBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _EWNETTOBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property EWNETTOBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _EWNETTOBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' First of the EWBRUTTOBER accessors. The row view's EWBRUTTOBER_* properties call these five
    ''' on every get and set.
    ''' </summary>
    Public ReadOnly Property EWBRUTTOBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _EWBRUTTOBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property EWBRUTTOBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _EWBRUTTOBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property EWBRUTTOBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _EWBRUTTOBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property EWBRUTTOBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _EWBRUTTOBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property EWBRUTTOBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _EWBRUTTOBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' First FWBRUTTOBER accessor. Each accessor in this group returns the view column built over
    ''' the same-named column of FWBRUTTOBERTable.
    ''' </summary>
    Public ReadOnly Property FWBRUTTOBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _FWBRUTTOBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FWBRUTTOBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _FWBRUTTOBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FWBRUTTOBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _FWBRUTTOBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FWBRUTTOBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _FWBRUTTOBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FWBRUTTOBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _FWBRUTTOBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' FWNETTOBER accessors, read by the row view's FWNETTOBER_* properties.
    ''' </summary>
    Public ReadOnly Property FWNETTOBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _FWNETTOBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FWNETTOBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _FWNETTOBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FWNETTOBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _FWNETTOBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FWNETTOBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _FWNETTOBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FWNETTOBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _FWNETTOBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' First USTSLBER accessor. USTSLBER_VALUEDBColumn, four accessors below, is the column the row
    ''' view shows under the bare name USTSLBER.
    ''' </summary>
    Public ReadOnly Property USTSLBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _USTSLBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property USTSLBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _USTSLBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property USTSLBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _USTSLBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property USTSLBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _USTSLBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property USTSLBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _USTSLBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' EWUSTBETRAGBER accessors, the sixth group, backed by EWUSTBETRAGBERTable.
    ''' </summary>
    Public ReadOnly Property EWUSTBETRAGBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _EWUSTBETRAGBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property EWUSTBETRAGBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _EWUSTBETRAGBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property EWUSTBETRAGBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _EWUSTBETRAGBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property EWUSTBETRAGBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _EWUSTBETRAGBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' FWUSTBETRAGBER accessors, the last group. FWUSTBETRAGBER_VALUEDBColumn returns the column at
    ''' offset 34 of those CreateColumns adds.
    ''' </summary>
    Public ReadOnly Property FWUSTBETRAGBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _FWUSTBETRAGBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FWUSTBETRAGBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _FWUSTBETRAGBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FWUSTBETRAGBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _FWUSTBETRAGBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FWUSTBETRAGBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            ' This is the last accessor. A column added to CreateColumns without an accessor here
            ' is reachable only by name or position, not through the row view.
            Return _FWUSTBETRAGBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Wraps each inner table row in a BV_BETRAEGERowView bound to this view. The cast throws if
    ''' the inner row is not a BV_BETRAEGERow, so this view works only over BV_BETRAEGETable rows.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Every property of BV_BETRAEGERowView casts _container to BV_BETRAEGEView to find its
        ' columns, and this view passes itself as the first argument.
        Return New BV_BETRAEGERowView(Me, CType(innerRow, BV_BETRAEGETable.BV_BETRAEGERow))
    End Function
    ''' <summary>
    ''' Must stay in step with the type that NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' GetType yields exactly BV_BETRAEGERowView. If NewRow is overridden to return a
            ' subclass, this property has to be overridden along with it.
            Return GetType(BV_BETRAEGERowView)
        End Get
    End Property
    Partial Public Class BV_BETRAEGETable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Structure-table columns. PKEY is the primary key that all seven relations start from.
        ''' REFPKEY and IDX take part in no relation here, and IDX defaults to 0.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only Integer column. It passes 0 where the String columns pass Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' Parameterless constructor, reached through Clone. Unlike the public constructor, it
        ''' creates no child tables and no relations. A table built this way has only its three own
        ''' columns unless InitClone adds more.
        ''' </summary>
        Protected Sub New()
            ' This is the same table name the public constructor uses, so a clone carries the name
            ' BV_BETRAEGE like its source.
            MyBase.New("BV_BETRAEGE")
            ' AddColumns can rely on PKEYColumn and the others being set. VB runs instance field
            ' initializers right after the MyBase.New call, before this line.
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' The order matters. The child tables must exist before CreateRelation, because each
        ''' relation looks up a child's REFPKEY column by table name. InitClass runs last, once the
        ''' columns, children and relations are in place.
        ''' </summary>
        Public Sub New(ByVal parentTable As RENNETOView.RENNETOTable)
            ' parentTable is the RENNETO table this one hangs under. It goes to the base together
            ' with the name and is not kept in a field here.
            MyBase.New("BV_BETRAEGE", parentTable)
            ' The own columns come first so that Columns.Column("PKEY") below finds the primary
            ' key when the relations are built.
            AddColumns()
            ' CreateChildTables is Overridable and runs from this constructor. An override in a
            ' derived class therefore executes before that class's field initializers and
            ' constructor body, so it must not depend on state they set.
            CreateChildTables()
            ' One relation per component, from PKEY here to REFPKEY in the child. The names follow
            ' "BV_BETRAEGE_<child>". The getters in BV_BETRAEGERow look children up by the same
            ' column pair.
            CreateRelation("BV_BETRAEGE_EWNETTOBER", Columns.Column("PKEY"), Column("EWNETTOBER", "REFPKEY"), True)
            CreateRelation("BV_BETRAEGE_EWBRUTTOBER", Columns.Column("PKEY"), Column("EWBRUTTOBER", "REFPKEY"), True)
            CreateRelation("BV_BETRAEGE_FWBRUTTOBER", Columns.Column("PKEY"), Column("FWBRUTTOBER", "REFPKEY"), True)
            CreateRelation("BV_BETRAEGE_FWNETTOBER", Columns.Column("PKEY"), Column("FWNETTOBER", "REFPKEY"), True)
            ' USTSLBER is related the same way as the amount tables. All seven calls pass True as
            ' the fourth argument.
            CreateRelation("BV_BETRAEGE_USTSLBER", Columns.Column("PKEY"), Column("USTSLBER", "REFPKEY"), True)
            CreateRelation("BV_BETRAEGE_EWUSTBETRAGBER", Columns.Column("PKEY"), Column("EWUSTBETRAGBER", "REFPKEY"), True)
            CreateRelation("BV_BETRAEGE_FWUSTBETRAGBER", Columns.Column("PKEY"), Column("FWUSTBETRAGBER", "REFPKEY"), True)
            InitClass()
        End Sub
        ''' <summary>
        ''' Starts from the parameterless constructor and leaves everything else to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone is declared to return ModelTable. A caller that needs PKEYColumn or the other
            ' typed fields must cast the result back to BV_BETRAEGETable.
            Return InitClone(New BV_BETRAEGETable())
        End Function
        ''' <summary>
        ''' Shared by both constructors, so either way the table starts with the same three columns
        ''' in the same order.
        ''' </summary>
        Protected Sub AddColumns()
            ' PKEY is added first. It is the column flagged IsPKey, and every relation built in
            ' the public constructor starts from it.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            ' After the three adds, counting from the first, the order is PKEY at 0, REFPKEY at 1
            ' and IDX at 2.
            Columns.Add(IDXColumn)
        End Sub
        ''' <summary>
        ''' The new tables are not kept in fields. They are reached afterwards only by name: through
        ''' Column(...) in the constructor and through _tables in the view. An override must still
        ''' create all seven tables under the same names, or the relations and CreateColumns fail.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' Each child gets Me as its parentTable. The seven calls run in the same order as the
            ' relations and the view's column groups, EWNETTOBER first and FWUSTBETRAGBER last.
            Dim ewNettoTable As New EWNETTOBERTable(Me)
            Dim ewBruttoTable As New EWBRUTTOBERTable(Me)
            Dim fwBruttoTable As New FWBRUTTOBERTable(Me)
            Dim fwNettoTable As New FWNETTOBERTable(Me)
            Dim ustSlTable As New USTSLBERTable(Me)
            Dim ewUstBetragTable As New EWUSTBETRAGBERTable(Me)
            Dim fwUstBetragTable As New FWUSTBETRAGBERTable(Me)
        End Sub
        ''' <summary>
        ''' Picks the view constructor by the runtime type of parentRow. Nothing gives a view over
        ''' the whole table, and parentRelation is then ignored. A parent row of any other type
        ''' falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Dim view As ObroFen.Data.ModelView
            ' This test has to come first. In VB, TypeOf Nothing Is X is False for every X, so
            ' without it a missing parent row would fall to the base instead of getting a view
            ' over the whole table.
            If parentRow Is Nothing Then
                view = New BV_BETRAEGEView(Me)
            ElseIf TypeOf parentRow Is RENNETOView.RENNETORowView Then
                view = New BV_BETRAEGEView(CType(parentRow, RENNETOView.RENNETORowView), parentRelation)
            ElseIf TypeOf parentRow Is RENNETOView.RENNETOTable.RENNETORow Then
                view = New BV_BETRAEGEView(CType(parentRow, RENNETOView.RENNETOTable.RENNETORow), parentRelation)
            ElseIf TypeOf parentRow Is BV_BETRAEGERowView Then
                view = New BV_BETRAEGEView(CType(parentRow, BV_BETRAEGERowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_BETRAEGERow Then
                view = New BV_BETRAEGEView(CType(parentRow, BV_BETRAEGERow), parentRelation)
            Else
                ' Any other parent type, such as a row of one of the seven component tables, goes
                ' to the base with both arguments unchanged.
                view = MyBase.CreateView(parentRelation, parentRow)
            End If
            ' Every branch, the base call included, assigns view, so it is set by the time it is
            ' returned here.
            Return view
        End Function
        ''' <summary>
        ''' Every new row gets its primary key from RowIdentifier inside NewRow. A row therefore has
        ''' a PKEY before AddRow, and children can be linked to it at once.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Item is indexed by the column object. In this table PKEY is the only column flagged
            ' IsPKey, so this write is expected to fill PKEY, the key all seven relations start
            ' from.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            ' The same row object comes back, so NewRow can return InitRow's result straight to
            ' its caller.
            Return result
        End Function
        Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' The key is assigned only on this path. A BV_BETRAEGERow built with New outside
            ' NewRow does not pass through InitRow and starts without it.
            Return InitRow(New BV_BETRAEGERow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' This must name the same class that NewRow creates, just as the view's RowType
                ' names the row view its NewRow builds.
                Return GetType(BV_BETRAEGERow)
            End Get
        End Property
        ''' <summary>
        ''' Struktur marks this as the parent level; the seven child tables report Komponente.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Struktur
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Component table for EWNETTOBER. Each amount has one such table with the same eight columns.
    ''' The six tables after it differ only in name and row type.
    ''' </summary>
    Public Class EWNETTOBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' These three columns repeat the parent table's link columns by name. Here REFPKEY is the
        ''' target of the relation BV_BETRAEGE_EWNETTOBER from the parent's PKEY, while this table's
        ''' own PKEY is filled per row by InitRow.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX starts at 0 as on the parent table. Within this class, only the row's typed IDX
        ''' property reads or writes it.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' The five value columns pass Nothing where IDX passes 0. The view's EWNETTOBER_* columns
        ''' are built over these five fields, one view column per field.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' AddColumns adds VALUEDB last. That makes it offset 7 in this table and offset 4 within
        ''' the view's EWNETTOBER group.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
        ''' <summary>
        ''' Used by Clone. Unlike the public constructor, it passes no parent table to the base.
        ''' </summary>
        Protected Sub New()
            ' This is the same name the public constructor uses, so a clone keeps the key that the
            ' parent relation and the view's lookups use.
            MyBase.New("EWNETTOBER")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' parentTable is the owning BV_BETRAEGETable. The name "EWNETTOBER" given here is the key
        ''' under which the parent's relation and the view's CreateColumns find this table, so it
        ''' must not change alone.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_BETRAEGETable)
            MyBase.New("EWNETTOBER", parentTable)
            ' Both constructors add the columns before InitClass, so InitClass always runs with
            ' all eight columns present.
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone returns ModelTable. A caller needs to cast the result back to EWNETTOBERTable
            ' to reach VALUEColumn and the other typed fields.
            Return InitClone(New EWNETTOBERTable())
        End Function
        ''' <summary>
        ''' Column order: the three link columns first, then the five value columns in the same
        ''' order CreateColumns uses for the view.
        ''' </summary>
        Protected Overloads Sub AddColumns()
            ' This is declared Overloads and not Overridable, so the AddColumns() calls in this
            ' class's constructors bind to this method at compile time.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            ' Eight columns in all. The offsets are PKEY 0, REFPKEY 1, IDX 2, VALUE 3, VALUEFIC 4,
            ' VALUEQMODE 5, VALUEINFOCONDPARAM 6 and VALUEDB 7.
            Columns.Add(VALUEDBColumn)
        End Sub
        ''' <summary>
        ''' Sets PKEY from RowIdentifier. For children it creates itself, BV_BETRAEGERow then
        ''' overwrites this with a GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' This is the same body as BV_BETRAEGETable.InitRow. Each of the seven component
            ' tables repeats it without change.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' InitRow sets PKEY only. REFPKEY is not set here, so the new row belongs to no
            ' BV_BETRAEGE row under the relation until a caller fills REFPKEY.
            Return InitRow(New EWNETTOBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Matches the class that NewRow creates, EWNETTOBERRow.
                Return GetType(EWNETTOBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Komponente. The parent row's getters use only the first child per parent, even if more
        ''' exist.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Komponente
            End Get
        End Property
        ''' <summary>
        ''' Typed row for EWNETTOBER. Every column is a plain get and set with no checks. VALUEDB
        ''' and VALUE are the two that BV_BETRAEGERow keeps in step.
        ''' </summary>
        Public Class EWNETTOBERRow
            Inherits ObroFen.Data.ModelRow
            ''' <summary>
            ''' The table goes to the base. Each property below casts _container back to
            ''' EWNETTOBERTable, and CType throws InvalidCastException if _container holds another
            ''' type.
            ''' </summary>
            Public Sub New(ByVal table As EWNETTOBERTable)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' [Get] and [Set] are bracketed because Get and Set are VB keywords. The brackets name
            ''' the base row's methods rather than the property blocks.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    ' The column is passed as an object, so this property does not depend on the
                    ' name string PKEY.
                    Return [Get](CType(_container, EWNETTOBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' The setter writes whatever it is given, Nothing included. Whatever key
                    ' InitRow assigned is replaced.
                    [Set](CType(_container, EWNETTOBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, EWNETTOBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' REFPKEY holds the PKEY of the owning BV_BETRAEGE row under the relation
                    ' BV_BETRAEGE_EWNETTOBER. Changing it moves this row to a different parent
                    ' under that relation.
                    [Set](CType(_container, EWNETTOBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    ' Typed Integer to match IDXColumn, which is declared Of Integer with 0 as its
                    ' initial value argument.
                    Return [Get](CType(_container, EWNETTOBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, EWNETTOBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, EWNETTOBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' This writes VALUE only. VALUEDB keeps its old value unless the caller sets
                    ' it as well.
                    [Set](CType(_container, EWNETTOBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, EWNETTOBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, EWNETTOBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, EWNETTOBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    ' This writes VALUEQMODE only. It has no paired column that changes along with
                    ' it.
                    [Set](CType(_container, EWNETTOBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, EWNETTOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, EWNETTOBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is the column BV_BETRAEGERow compares against before writing, and the one
            ''' its EWNETTO getter returns.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, EWNETTOBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' This setter writes unconditionally. Any check against the current value has
                    ' to happen before the call.
                    [Set](CType(_container, EWNETTOBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Same layout and rules as EWNETTOBERTable, under the name "EWBRUTTOBER" that the parent
    ''' relation and CreateColumns use as the key.
    ''' </summary>
    Public Class EWBRUTTOBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' These are separate ModelColumn instances from those of EWNETTOBERTable. Each table
        ''' instance creates its own eight column objects, so no column object is shared between two
        ''' component tables.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
        Protected Sub New()
            ' EWBRUTTOBER is the second key the view looks up and the target of the second
            ' relation the parent builds.
            MyBase.New("EWBRUTTOBER")
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As BV_BETRAEGETable)
            ' Like every component table, this receives the owning BV_BETRAEGETable.
            ' CreateChildTables passes Me.
            MyBase.New("EWBRUTTOBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Same pattern as EWNETTOBERTable.Clone: the Protected constructor builds a table with
            ' columns only, and InitClone receives it.
            Return InitClone(New EWBRUTTOBERTable())
        End Function
        Protected Overloads Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            ' VALUEDB is at offset 7 here and at offset 9 among the columns the view's
            ' CreateColumns adds.
            Columns.Add(VALUEDBColumn)
        End Sub
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Gives each new EWBRUTTOBER row its PKEY from RowIdentifier, as the other component
            ' tables do.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' NewRow leaves REFPKEY unset, so linking the row to its BV_BETRAEGE parent is left to
            ' the caller.
            Return InitRow(New EWBRUTTOBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(EWBRUTTOBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Komponente
            End Get
        End Property
        ''' <summary>
        ''' Every property casts _container to EWBRUTTOBERTable, so this row class works only inside
        ''' an EWBRUTTOBERTable.
        ''' </summary>
        Public Class EWBRUTTOBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As EWBRUTTOBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, EWBRUTTOBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, EWBRUTTOBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, EWBRUTTOBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' REFPKEY links this row to its parent under the relation
                    ' BV_BETRAEGE_EWBRUTTOBER.
                    [Set](CType(_container, EWBRUTTOBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, EWBRUTTOBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, EWBRUTTOBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, EWBRUTTOBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' This writes VALUE alone and leaves VALUEDB untouched.
                    [Set](CType(_container, EWBRUTTOBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, EWBRUTTOBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, EWBRUTTOBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, EWBRUTTOBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, EWBRUTTOBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, EWBRUTTOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, EWBRUTTOBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, EWBRUTTOBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' An unconditional write of VALUEDB, the column the row view shows under the
                    ' bare name EWBRUTTOBER.
                    [Set](CType(_container, EWBRUTTOBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Same layout and rules as EWNETTOBERTable, under the key "FWBRUTTOBER".
    ''' </summary>
    Public Class FWBRUTTOBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' The view's FWBRUTTOBER_* columns are built over the five value fields that follow these
        ''' three link columns.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
        Protected Sub New()
            ' FWBRUTTOBER is the third key looked up in CreateColumns, so a clone must keep it.
            MyBase.New("FWBRUTTOBER")
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As BV_BETRAEGETable)
            MyBase.New("FWBRUTTOBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone returns ModelTable; cast to FWBRUTTOBERTable to reach the typed fields.
            Return InitClone(New FWBRUTTOBERTable())
        End Function
        Protected Overloads Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            ' VALUEDB is at offset 7 here and at offset 14 among the columns the view's
            ' CreateColumns adds.
            Columns.Add(VALUEDBColumn)
        End Sub
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Sets PKEY from RowIdentifier, as in the other tables.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' NewRow leaves REFPKEY unset here as well.
            Return InitRow(New FWBRUTTOBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FWBRUTTOBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Komponente
            End Get
        End Property
        ''' <summary>
        ''' Row class for FWBRUTTOBER. Its properties cast _container to FWBRUTTOBERTable.
        ''' </summary>
        Public Class FWBRUTTOBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As FWBRUTTOBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, FWBRUTTOBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, FWBRUTTOBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, FWBRUTTOBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' REFPKEY ties this row to its parent under the relation
                    ' BV_BETRAEGE_FWBRUTTOBER.
                    [Set](CType(_container, FWBRUTTOBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, FWBRUTTOBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, FWBRUTTOBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, FWBRUTTOBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' This writes VALUE only. VALUEDB does not change with it.
                    [Set](CType(_container, FWBRUTTOBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, FWBRUTTOBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, FWBRUTTOBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, FWBRUTTOBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, FWBRUTTOBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, FWBRUTTOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, FWBRUTTOBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, FWBRUTTOBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' This writes VALUEDB only. VALUE does not change with it.
                    [Set](CType(_container, FWBRUTTOBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Same layout and rules as EWNETTOBERTable, under the key "FWNETTOBER".
    ''' </summary>
    Public Class FWNETTOBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Fourth component. The view's FWNETTOBER_* columns are built over the value fields
        ''' declared below.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
        Protected Sub New()
            ' FWNETTOBER is the fourth key the view looks up and the target of the fourth
            ' relation.
            MyBase.New("FWNETTOBER")
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As BV_BETRAEGETable)
            MyBase.New("FWNETTOBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone returns ModelTable; cast to FWNETTOBERTable for the typed fields.
            Return InitClone(New FWNETTOBERTable())
        End Function
        Protected Overloads Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            ' VALUEDB is at offset 7 here and at offset 19 among the view's added columns.
            Columns.Add(VALUEDBColumn)
        End Sub
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Sets PKEY from RowIdentifier; REFPKEY is left for the caller.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New FWNETTOBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FWNETTOBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Komponente
            End Get
        End Property
        ''' <summary>
        ''' Row class for FWNETTOBER. Its properties cast _container to FWNETTOBERTable.
        ''' </summary>
        Public Class FWNETTOBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As FWNETTOBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, FWNETTOBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, FWNETTOBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, FWNETTOBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' REFPKEY links this row to its parent under the relation
                    ' BV_BETRAEGE_FWNETTOBER.
                    [Set](CType(_container, FWNETTOBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, FWNETTOBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, FWNETTOBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, FWNETTOBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' This writes VALUE only.
                    [Set](CType(_container, FWNETTOBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, FWNETTOBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, FWNETTOBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, FWNETTOBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, FWNETTOBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, FWNETTOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, FWNETTOBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, FWNETTOBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' This writes VALUEDB only. It is the column the row view shows under the bare
                    ' name FWNETTOBER.
                    [Set](CType(_container, FWNETTOBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Same layout as the amount tables, under the key "USTSLBER". It holds the rate, and its VALUE
    ''' columns are Strings too.
    ''' </summary>
    Public Class USTSLBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Same link columns as the amount tables. REFPKEY is the target of the relation
        ''' BV_BETRAEGE_USTSLBER.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' VALUE is a ModelColumn(Of String) here too. Whatever the caller stores is held as text,
        ''' and any parsing is left to whoever reads it.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
        Protected Sub New()
            ' USTSLBER is the fifth key looked up in CreateColumns.
            MyBase.New("USTSLBER")
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As BV_BETRAEGETable)
            MyBase.New("USTSLBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone returns ModelTable; cast to USTSLBERTable for the typed fields.
            Return InitClone(New USTSLBERTable())
        End Function
        Protected Overloads Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            ' VALUEDB is at offset 7 here and at offset 24 among the view's added columns.
            Columns.Add(VALUEDBColumn)
        End Sub
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Sets PKEY from RowIdentifier, as in the amount tables.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USTSLBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USTSLBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Komponente
            End Get
        End Property
        ''' <summary>
        ''' Row class for USTSLBER. Its properties cast _container to USTSLBERTable.
        ''' </summary>
        Public Class USTSLBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As USTSLBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, USTSLBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USTSLBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, USTSLBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' REFPKEY links this row to its parent under the relation
                    ' BV_BETRAEGE_USTSLBER.
                    [Set](CType(_container, USTSLBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, USTSLBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, USTSLBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, USTSLBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' VALUE is stored as the given text, with no conversion or range check.
                    [Set](CType(_container, USTSLBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, USTSLBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USTSLBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, USTSLBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USTSLBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, USTSLBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, USTSLBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, USTSLBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' This writes VALUEDB only, with no conversion.
                    [Set](CType(_container, USTSLBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Same layout and rules as EWNETTOBERTable, under the key "EWUSTBETRAGBER".
    ''' </summary>
    Public Class EWUSTBETRAGBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Sixth component. REFPKEY is the target of the relation BV_BETRAEGE_EWUSTBETRAGBER.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
        Protected Sub New()
            ' EWUSTBETRAGBER is the sixth key looked up in CreateColumns.
            MyBase.New("EWUSTBETRAGBER")
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As BV_BETRAEGETable)
            MyBase.New("EWUSTBETRAGBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone returns ModelTable; cast to EWUSTBETRAGBERTable for the typed fields.
            Return InitClone(New EWUSTBETRAGBERTable())
        End Function
        Protected Overloads Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            ' VALUEDB is at offset 7 here and at offset 29 among the view's added columns.
            Columns.Add(VALUEDBColumn)
        End Sub
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Sets PKEY from RowIdentifier; REFPKEY stays unset.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New EWUSTBETRAGBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(EWUSTBETRAGBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Komponente
            End Get
        End Property
        ''' <summary>
        ''' Row class for EWUSTBETRAGBER. Its properties cast _container to EWUSTBETRAGBERTable.
        ''' </summary>
        Public Class EWUSTBETRAGBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As EWUSTBETRAGBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, EWUSTBETRAGBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, EWUSTBETRAGBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, EWUSTBETRAGBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' REFPKEY links this row to its parent under the relation
                    ' BV_BETRAEGE_EWUSTBETRAGBER.
                    [Set](CType(_container, EWUSTBETRAGBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, EWUSTBETRAGBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, EWUSTBETRAGBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, EWUSTBETRAGBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' This writes VALUE only.
                    [Set](CType(_container, EWUSTBETRAGBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, EWUSTBETRAGBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, EWUSTBETRAGBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, EWUSTBETRAGBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, EWUSTBETRAGBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, EWUSTBETRAGBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, EWUSTBETRAGBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, EWUSTBETRAGBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' This writes VALUEDB only.
                    [Set](CType(_container, EWUSTBETRAGBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Same layout and rules as EWNETTOBERTable, under the key "FWUSTBETRAGBER".
    ''' </summary>
    Public Class FWUSTBETRAGBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Seventh and last component. REFPKEY is the target of the relation
        ''' BV_BETRAEGE_FWUSTBETRAGBER.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
        Protected Sub New()
            ' FWUSTBETRAGBER is the last key looked up in CreateColumns.
            MyBase.New("FWUSTBETRAGBER")
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As BV_BETRAEGETable)
            MyBase.New("FWUSTBETRAGBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone returns ModelTable; cast to FWUSTBETRAGBERTable for the typed fields.
            Return InitClone(New FWUSTBETRAGBERTable())
        End Function
        Protected Overloads Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            ' VALUEDB is at offset 7 here and at offset 34 among the view's added columns, the
            ' last column CreateColumns adds.
            Columns.Add(VALUEDBColumn)
        End Sub
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Sets PKEY from RowIdentifier, as in every table of this file.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' NewRow leaves REFPKEY unset here too.
            Return InitRow(New FWUSTBETRAGBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FWUSTBETRAGBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Komponente
            End Get
        End Property
        ''' <summary>
        ''' Row class for FWUSTBETRAGBER. Its properties cast _container to FWUSTBETRAGBERTable.
        ''' </summary>
        Public Class FWUSTBETRAGBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As FWUSTBETRAGBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, FWUSTBETRAGBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, FWUSTBETRAGBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, FWUSTBETRAGBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' REFPKEY links this row to its parent under the relation
                    ' BV_BETRAEGE_FWUSTBETRAGBER.
                    [Set](CType(_container, FWUSTBETRAGBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, FWUSTBETRAGBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, FWUSTBETRAGBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, FWUSTBETRAGBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' This writes VALUE only.
                    [Set](CType(_container, FWUSTBETRAGBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, FWUSTBETRAGBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, FWUSTBETRAGBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, FWUSTBETRAGBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, FWUSTBETRAGBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, FWUSTBETRAGBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, FWUSTBETRAGBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, FWUSTBETRAGBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' This writes VALUEDB only. It is the last property in the component tables.
                    [Set](CType(_container, FWUSTBETRAGBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class BV_BETRAEGERowView
        Inherits ObroFen.Data.ModelRowView
        ''' <summary>
        ''' The display names are swapped relative to the column names. The VALUE column is shown as
        ''' "EWNETTOBER_DESC" and the VALUEDB column as plain "EWNETTOBER", matching EWNETTO_DESC
        ''' and EWNETTO on BV_BETRAEGERow.
        ''' </summary>
        <DisplayName("EWNETTOBER_DESC")>
        Public Property EWNETTOBER_VALUE() As String
            Get
                ' Reads through the view column built over EWNETTOBERTable.VALUEColumn, at offset
                ' 0 among the columns CreateColumns adds.
                Return [Get](CType(_container, BV_BETRAEGEView).EWNETTOBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' Writes only the VALUE column. BV_BETRAEGERow.EWNETTO writes VALUE and VALUEDB
                ' together, but the view setters do not: setting one column here leaves the other
                ' unchanged.
                [Set](CType(_container, BV_BETRAEGEView).EWNETTOBER_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Only VALUE and VALUEDB get display names that differ from the property name. VALUEFIC,
        ''' VALUEQMODE and VALUEINFOCONDPARAM keep their own names.
        ''' </summary>
        <DisplayName("EWNETTOBER_VALUEFIC")>
        Public Property EWNETTOBER_VALUEFIC() As String
            Get
                ' Here the display name equals the property name, so EWNETTOBER_VALUEFIC is shown
                ' either way.
                Return [Get](CType(_container, BV_BETRAEGEView).EWNETTOBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).EWNETTOBER_VALUEFICColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' DisplayName comes from System.ComponentModel. Tools that read property descriptors, such
        ''' as PropertyGrid, show this text in place of the property name.
        ''' </summary>
        <DisplayName("EWNETTOBER_VALUEQMODE")>
        Public Property EWNETTOBER_VALUEQMODE() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).EWNETTOBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes VALUEQMODE only, through the view's column.
                [Set](CType(_container, BV_BETRAEGEView).EWNETTOBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("EWNETTOBER_VALUEINFOCONDPARAM")>
        Public Property EWNETTOBER_VALUEINFOCONDPARAM() As String
            Get
                ' Reads the fourth column of the group, offset 3 within EWNETTOBER.
                Return [Get](CType(_container, BV_BETRAEGEView).EWNETTOBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).EWNETTOBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Shown under the bare component name because this column holds the value that
        ''' BV_BETRAEGERow.EWNETTO returns.
        ''' </summary>
        <DisplayName("EWNETTOBER")>
        Public Property EWNETTOBER_VALUEDB() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).EWNETTOBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' No comparison precedes this write, unlike EWNETTO on the row, so assigning the
                ' current value still goes through the view's Set.
                [Set](CType(_container, BV_BETRAEGEView).EWNETTOBER_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Same naming as the EWNETTOBER group: VALUE is shown with the "_DESC" suffix and VALUEDB
        ''' under the bare name.
        ''' </summary>
        <DisplayName("EWBRUTTOBER_DESC")>
        Public Property EWBRUTTOBER_VALUE() As String
            Get
                ' Reads through the column built over EWBRUTTOBERTable.VALUEColumn, at offset 5
                ' among the view's columns.
                Return [Get](CType(_container, BV_BETRAEGEView).EWBRUTTOBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' Writes VALUE alone. EWBRUTTOBER_VALUEDB is not updated with it.
                [Set](CType(_container, BV_BETRAEGEView).EWBRUTTOBER_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("EWBRUTTOBER_VALUEFIC")>
        Public Property EWBRUTTOBER_VALUEFIC() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).EWBRUTTOBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                ' This writes VALUEFIC only; the other four EWBRUTTOBER columns stay as they were.
                [Set](CType(_container, BV_BETRAEGEView).EWBRUTTOBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("EWBRUTTOBER_VALUEQMODE")>
        Public Property EWBRUTTOBER_VALUEQMODE() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).EWBRUTTOBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes VALUEQMODE only.
                [Set](CType(_container, BV_BETRAEGEView).EWBRUTTOBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("EWBRUTTOBER_VALUEINFOCONDPARAM")>
        Public Property EWBRUTTOBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).EWBRUTTOBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).EWBRUTTOBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Like EWNETTOBER above, the VALUEDB column of EWBRUTTOBER appears under the bare name.
        ''' </summary>
        <DisplayName("EWBRUTTOBER")>
        Public Property EWBRUTTOBER_VALUEDB() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).EWBRUTTOBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This writes VALUEDB alone. EWBRUTTOBER_VALUE keeps its text, so the _DESC column
                ' and the bare one can differ until both are set.
                [Set](CType(_container, BV_BETRAEGEView).EWBRUTTOBER_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Same display-name swap for FWBRUTTOBER: VALUE appears as the description and VALUEDB as
        ''' the value.
        ''' </summary>
        <DisplayName("FWBRUTTOBER_DESC")>
        Public Property FWBRUTTOBER_VALUE() As String
            Get
                ' Reads the column at offset 10, built over FWBRUTTOBERTable.VALUEColumn.
                Return [Get](CType(_container, BV_BETRAEGEView).FWBRUTTOBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' As in the other groups, this writes only FWBRUTTOBER's VALUE column.
                [Set](CType(_container, BV_BETRAEGEView).FWBRUTTOBER_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("FWBRUTTOBER_VALUEFIC")>
        Public Property FWBRUTTOBER_VALUEFIC() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).FWBRUTTOBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).FWBRUTTOBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("FWBRUTTOBER_VALUEQMODE")>
        Public Property FWBRUTTOBER_VALUEQMODE() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).FWBRUTTOBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes VALUEQMODE only.
                [Set](CType(_container, BV_BETRAEGEView).FWBRUTTOBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("FWBRUTTOBER_VALUEINFOCONDPARAM")>
        Public Property FWBRUTTOBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).FWBRUTTOBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).FWBRUTTOBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEDB of FWBRUTTOBER appears under the bare name FWBRUTTOBER.
        ''' </summary>
        <DisplayName("FWBRUTTOBER")>
        Public Property FWBRUTTOBER_VALUEDB() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).FWBRUTTOBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This writes VALUEDB alone; FWBRUTTOBER_VALUE is not changed with it.
                [Set](CType(_container, BV_BETRAEGEView).FWBRUTTOBER_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Same display-name swap for FWNETTOBER.
        ''' </summary>
        <DisplayName("FWNETTOBER_DESC")>
        Public Property FWNETTOBER_VALUE() As String
            Get
                ' Reads the column at offset 15, built over FWNETTOBERTable.VALUEColumn.
                Return [Get](CType(_container, BV_BETRAEGEView).FWNETTOBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes FWNETTOBER's VALUE column only.
                [Set](CType(_container, BV_BETRAEGEView).FWNETTOBER_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("FWNETTOBER_VALUEFIC")>
        Public Property FWNETTOBER_VALUEFIC() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).FWNETTOBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).FWNETTOBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("FWNETTOBER_VALUEQMODE")>
        Public Property FWNETTOBER_VALUEQMODE() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).FWNETTOBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).FWNETTOBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("FWNETTOBER_VALUEINFOCONDPARAM")>
        Public Property FWNETTOBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).FWNETTOBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).FWNETTOBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEDB of FWNETTOBER appears under the bare name FWNETTOBER.
        ''' </summary>
        <DisplayName("FWNETTOBER")>
        Public Property FWNETTOBER_VALUEDB() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).FWNETTOBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This writes VALUEDB alone; FWNETTOBER_VALUE stays as it was.
                [Set](CType(_container, BV_BETRAEGEView).FWNETTOBER_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Same display-name swap for the rate. USTSLBER_VALUEDB matches USTSL on the row, and
        ''' USTSLBER_VALUE matches USTSL_DESC.
        ''' </summary>
        <DisplayName("USTSLBER_DESC")>
        Public Property USTSLBER_VALUE() As String
            Get
                ' Reads the column at offset 20, built over USTSLBERTable.VALUEColumn, as text.
                Return [Get](CType(_container, BV_BETRAEGEView).USTSLBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' Writes the text as given; nothing here parses it or checks its range.
                [Set](CType(_container, BV_BETRAEGEView).USTSLBER_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("USTSLBER_VALUEFIC")>
        Public Property USTSLBER_VALUEFIC() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).USTSLBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).USTSLBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("USTSLBER_VALUEQMODE")>
        Public Property USTSLBER_VALUEQMODE() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).USTSLBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).USTSLBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("USTSLBER_VALUEINFOCONDPARAM")>
        Public Property USTSLBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).USTSLBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).USTSLBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEDB of USTSLBER appears under the bare name USTSLBER.
        ''' </summary>
        <DisplayName("USTSLBER")>
        Public Property USTSLBER_VALUEDB() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).USTSLBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This writes VALUEDB alone; USTSLBER_VALUE is left unchanged.
                [Set](CType(_container, BV_BETRAEGEView).USTSLBER_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Same display-name swap for EWUSTBETRAGBER.
        ''' </summary>
        <DisplayName("EWUSTBETRAGBER_DESC")>
        Public Property EWUSTBETRAGBER_VALUE() As String
            Get
                ' Reads the column at offset 25, built over EWUSTBETRAGBERTable.VALUEColumn.
                Return [Get](CType(_container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes EWUSTBETRAGBER's VALUE column only.
                [Set](CType(_container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("EWUSTBETRAGBER_VALUEFIC")>
        Public Property EWUSTBETRAGBER_VALUEFIC() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("EWUSTBETRAGBER_VALUEQMODE")>
        Public Property EWUSTBETRAGBER_VALUEQMODE() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("EWUSTBETRAGBER_VALUEINFOCONDPARAM")>
        Public Property EWUSTBETRAGBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEDB of EWUSTBETRAGBER appears under the bare name EWUSTBETRAGBER.
        ''' </summary>
        <DisplayName("EWUSTBETRAGBER")>
        Public Property EWUSTBETRAGBER_VALUEDB() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This writes VALUEDB alone; EWUSTBETRAGBER_VALUE is left unchanged.
                [Set](CType(_container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Same display-name swap for FWUSTBETRAGBER.
        ''' </summary>
        <DisplayName("FWUSTBETRAGBER_DESC")>
        Public Property FWUSTBETRAGBER_VALUE() As String
            Get
                ' Reads the column at offset 30, built over FWUSTBETRAGBERTable.VALUEColumn.
                Return [Get](CType(_container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes FWUSTBETRAGBER's VALUE column only.
                [Set](CType(_container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("FWUSTBETRAGBER_VALUEFIC")>
        Public Property FWUSTBETRAGBER_VALUEFIC() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                ' This writes VALUEFIC only.
                [Set](CType(_container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("FWUSTBETRAGBER_VALUEQMODE")>
        Public Property FWUSTBETRAGBER_VALUEQMODE() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("FWUSTBETRAGBER_VALUEINFOCONDPARAM")>
        Public Property FWUSTBETRAGBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(_container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The last property of the row view. VALUEDB of FWUSTBETRAGBER appears under the bare name
        ''' FWUSTBETRAGBER.
        ''' </summary>
        <DisplayName("FWUSTBETRAGBER")>
        Public Property FWUSTBETRAGBER_VALUEDB() As String
            Get
                ' Reads the column at offset 34, the last column CreateColumns adds.
                Return [Get](CType(_container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' Like the other VALUEDB setters, this writes VALUEDB alone; the matching VALUE
                ' column is left as it was.
                [Set](CType(_container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEDBColumn, value)
            End Set
        End Property
    End Class
End Class
End Namespace
