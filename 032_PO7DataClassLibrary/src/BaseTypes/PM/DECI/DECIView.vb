' Defines the DECI record model and a flat view over it. DECITable holds the DECI rows with four
' columns; when built for a DECIDocument it creates ten child tables and links each child's
' REFPKEY column to DECI.PKEY by a named relation. DECIRow finds its children through an index on
' that REFPKEY column, keyed by its own PKEY. For the four DECIST tables it offers positional
' access that can pad with new rows; for CASEREF, DECISION, PTMGID, PTVLID and the two USERDAT
' tables it returns a single row and creates it on first access. DECIView joins the DECI columns
' with those of CASEREF, DECISION, PTMGID and PTVLID into one column list, and DECIRowView exposes
' each as a typed property. Child tables have to exist before the relations are made, and
' CreateColumns expects all five tables to be registered under their names.
Option Explicit On
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Common

Namespace BaseTypes.PM.DECI

  Partial Public Class DECIView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each field holds a view column that only CreateColumns assigns; until that override has run,
    ''' the field and the matching public property below are Nothing.
    ''' </summary>
    Protected _DECI_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Date-typed view column over DECI.DECISIONDATE; CreateColumns gives it Date.MinValue as its
    ''' last argument, the same default the table column is declared with.
    ''' </summary>
    Protected _DECI_DECISIONDATEColumn As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' Short-typed view column over DECI.PATTERN; CreateColumns passes 0S, matching the default of
    ''' PATTERNColumn in DECITable.
    ''' </summary>
    Protected _DECI_PATTERNColumn As ModelColumn(Of Short, Short)
    ''' <summary>
    ''' View column over the DECI key column, the column that every relation in DECITable uses as
    ''' its parent side.
    ''' </summary>
    Protected _DECI_PKEYColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The CASEREF group covers the five value columns of CASEREFTable; PKEY, REFPKEY and IDX of
    ''' that table get no view column.
    ''' </summary>
    Protected _CASEREF_VALUEColumn As ModelColumn(Of String, String)
    Protected _CASEREF_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _CASEREF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CASEREF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CASEREF_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The DECISION group has the same five value columns as the CASEREF group, bound to
    ''' DECISIONTable instead.
    ''' </summary>
    Protected _DECISION_VALUEColumn As ModelColumn(Of String, String)
    Protected _DECISION_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _DECISION_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _DECISION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _DECISION_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The PTMGID group adds VALUE1 to VALUE4 to the five value columns, giving nine columns, one
    ''' for each PTMGIDTable column except PKEY, REFPKEY and IDX.
    ''' </summary>
    Protected _PTMGID_VALUEColumn As ModelColumn(Of String, String)
    Protected _PTMGID_VALUE1Column As ModelColumn(Of String, String)
    Protected _PTMGID_VALUE2Column As ModelColumn(Of String, String)
    Protected _PTMGID_VALUE3Column As ModelColumn(Of String, String)
    Protected _PTMGID_VALUE4Column As ModelColumn(Of String, String)
    Protected _PTMGID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _PTMGID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PTMGID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PTMGID_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The PTVLID group mirrors the PTMGID group column for column, bound to PTVLIDTable.
    ''' </summary>
    Protected _PTVLID_VALUEColumn As ModelColumn(Of String, String)
    Protected _PTVLID_VALUE1Column As ModelColumn(Of String, String)
    Protected _PTVLID_VALUE2Column As ModelColumn(Of String, String)
    Protected _PTVLID_VALUE3Column As ModelColumn(Of String, String)
    Protected _PTVLID_VALUE4Column As ModelColumn(Of String, String)
    Protected _PTVLID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _PTVLID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PTVLID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PTVLID_VALUEQMODEColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Creates a new DECITable for the document, which builds all ten child tables and their
    ''' relations, and then delegates to the table overload below.
    ''' </summary>
    Public Sub New(ByVal document As DECIDocument)
      Me.New(New DECITable(document))
    End Sub

    ''' <summary>
    ''' Roots the view at an existing DECI table under the name "DECI"; DECITable.CreateView reaches
    ''' the view through this overload.
    ''' </summary>
    Public Sub New(ByVal mt As DECITable)
      MyBase.New("DECI", mt)
    End Sub

    ''' <summary>
    ''' Builds the view for the DECI rows reached from a parent row view through the given relation;
    ''' the view name is "DECI" here as in every other overload.
    ''' </summary>
    Public Sub New(ByVal parentRow As DECIRowView, ByVal relation As ModelRelation)
      MyBase.New("DECI", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above but starts from a typed DECIRow instead of a row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As DECITable.DECIRow, ByVal relation As ModelRelation)
      MyBase.New("DECI", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Binds each view column to a table column, stores it in its field and adds it to Columns. The
    ''' order written here is the order of the view's columns: the four DECI columns first, then the
    ''' CASEREF, DECISION, PTMGID and PTVLID groups.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' Each table is fetched from _tables by name and cast with DirectCast, so a table of another
      ' type under one of these names raises InvalidCastException before any column is added.
      Dim deciTbl As DECITable = DirectCast(_tables.Value("DECI"), DECITable)
      Dim caserefTbl As CASEREFTable = DirectCast(_tables.Value("CASEREF"), CASEREFTable)
      Dim decisionTbl As DECISIONTable = DirectCast(_tables.Value("DECISION"), DECISIONTable)
      Dim ptmgidTbl As PTMGIDTable = DirectCast(_tables.Value("PTMGID"), PTMGIDTable)
      Dim ptvlidTbl As PTVLIDTable = DirectCast(_tables.Value("PTVLID"), PTVLIDTable)

      ' The first argument is the view column name, built as table name, underscore and table
      ' column name, the same names DECIRowView uses for its properties; the last argument mirrors
      ' the table column's default, Nothing for strings.
      _DECI_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("DECI_BEZEICHNUNG", deciTbl.BEZEICHNUNGColumn, Nothing, Nothing)
      MyBase.Columns.Add(_DECI_BEZEICHNUNGColumn)
      ' Date.MinValue here matches the default given to DECISIONDATEColumn in both DECITable
      ' constructors.
      _DECI_DECISIONDATEColumn = New ModelColumn(Of Date, Date)("DECI_DECISIONDATE", deciTbl.DECISIONDATEColumn, Nothing, Date.MinValue)
      MyBase.Columns.Add(_DECI_DECISIONDATEColumn)
      ' 0S matches the PATTERN table column default, so both declare the same Short default.
      _DECI_PATTERNColumn = New ModelColumn(Of Short, Short)("DECI_PATTERN", deciTbl.PATTERNColumn, Nothing, 0S)
      MyBase.Columns.Add(_DECI_PATTERNColumn)
      ' PKEY is bound like any other string column; the view adds no key handling of its own here.
      _DECI_PKEYColumn = New ModelColumn(Of String, String)("DECI_PKEY", deciTbl.PKEYColumn, Nothing, Nothing)
      MyBase.Columns.Add(_DECI_PKEYColumn)
      ' From here on every column comes from a child table and is a string with Nothing as its
      ' default, matching how the child tables declare their string columns.
      _CASEREF_VALUEColumn = New ModelColumn(Of String, String)("CASEREF_VALUE", caserefTbl.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_CASEREF_VALUEColumn)
      _CASEREF_VALUEDBColumn = New ModelColumn(Of String, String)("CASEREF_VALUEDB", caserefTbl.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_CASEREF_VALUEDBColumn)
      _CASEREF_VALUEFICColumn = New ModelColumn(Of String, String)("CASEREF_VALUEFIC", caserefTbl.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(_CASEREF_VALUEFICColumn)
      _CASEREF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CASEREF_VALUEINFOCONDPARAM", caserefTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(_CASEREF_VALUEINFOCONDPARAMColumn)
      ' The CASEREF group is added in the order VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM,
      ' VALUEQMODE, which differs from the order CASEREFTable.AddColumns uses.
      _CASEREF_VALUEQMODEColumn = New ModelColumn(Of String, String)("CASEREF_VALUEQMODE", caserefTbl.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_CASEREF_VALUEQMODEColumn)
      ' The DECISION columns come from decisionTbl and follow the same order as the CASEREF group
      ' above.
      _DECISION_VALUEColumn = New ModelColumn(Of String, String)("DECISION_VALUE", decisionTbl.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_DECISION_VALUEColumn)
      _DECISION_VALUEDBColumn = New ModelColumn(Of String, String)("DECISION_VALUEDB", decisionTbl.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_DECISION_VALUEDBColumn)
      _DECISION_VALUEFICColumn = New ModelColumn(Of String, String)("DECISION_VALUEFIC", decisionTbl.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(_DECISION_VALUEFICColumn)
      _DECISION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DECISION_VALUEINFOCONDPARAM", decisionTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(_DECISION_VALUEINFOCONDPARAMColumn)
      _DECISION_VALUEQMODEColumn = New ModelColumn(Of String, String)("DECISION_VALUEQMODE", decisionTbl.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_DECISION_VALUEQMODEColumn)
      ' PTMGID contributes VALUE1 to VALUE4, the columns PTMGIDTable tags with a ColFunction
      ' extended property, placed between VALUE and VALUEDB.
      _PTMGID_VALUEColumn = New ModelColumn(Of String, String)("PTMGID_VALUE", ptmgidTbl.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_PTMGID_VALUEColumn)
      _PTMGID_VALUE1Column = New ModelColumn(Of String, String)("PTMGID_VALUE1", ptmgidTbl.VALUE1Column, Nothing, Nothing)
      MyBase.Columns.Add(_PTMGID_VALUE1Column)
      _PTMGID_VALUE2Column = New ModelColumn(Of String, String)("PTMGID_VALUE2", ptmgidTbl.VALUE2Column, Nothing, Nothing)
      MyBase.Columns.Add(_PTMGID_VALUE2Column)
      _PTMGID_VALUE3Column = New ModelColumn(Of String, String)("PTMGID_VALUE3", ptmgidTbl.VALUE3Column, Nothing, Nothing)
      MyBase.Columns.Add(_PTMGID_VALUE3Column)
      _PTMGID_VALUE4Column = New ModelColumn(Of String, String)("PTMGID_VALUE4", ptmgidTbl.VALUE4Column, Nothing, Nothing)
      MyBase.Columns.Add(_PTMGID_VALUE4Column)
      _PTMGID_VALUEDBColumn = New ModelColumn(Of String, String)("PTMGID_VALUEDB", ptmgidTbl.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_PTMGID_VALUEDBColumn)
      _PTMGID_VALUEFICColumn = New ModelColumn(Of String, String)("PTMGID_VALUEFIC", ptmgidTbl.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(_PTMGID_VALUEFICColumn)
      _PTMGID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PTMGID_VALUEINFOCONDPARAM", ptmgidTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(_PTMGID_VALUEINFOCONDPARAMColumn)
      _PTMGID_VALUEQMODEColumn = New ModelColumn(Of String, String)("PTMGID_VALUEQMODE", ptmgidTbl.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_PTMGID_VALUEQMODEColumn)
      ' PTVLID adds its nine columns in the same order as PTMGID; these are the last columns of
      ' the view.
      _PTVLID_VALUEColumn = New ModelColumn(Of String, String)("PTVLID_VALUE", ptvlidTbl.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_PTVLID_VALUEColumn)
      _PTVLID_VALUE1Column = New ModelColumn(Of String, String)("PTVLID_VALUE1", ptvlidTbl.VALUE1Column, Nothing, Nothing)
      MyBase.Columns.Add(_PTVLID_VALUE1Column)
      _PTVLID_VALUE2Column = New ModelColumn(Of String, String)("PTVLID_VALUE2", ptvlidTbl.VALUE2Column, Nothing, Nothing)
      MyBase.Columns.Add(_PTVLID_VALUE2Column)
      _PTVLID_VALUE3Column = New ModelColumn(Of String, String)("PTVLID_VALUE3", ptvlidTbl.VALUE3Column, Nothing, Nothing)
      MyBase.Columns.Add(_PTVLID_VALUE3Column)
      _PTVLID_VALUE4Column = New ModelColumn(Of String, String)("PTVLID_VALUE4", ptvlidTbl.VALUE4Column, Nothing, Nothing)
      MyBase.Columns.Add(_PTVLID_VALUE4Column)
      _PTVLID_VALUEDBColumn = New ModelColumn(Of String, String)("PTVLID_VALUEDB", ptvlidTbl.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_PTVLID_VALUEDBColumn)
      _PTVLID_VALUEFICColumn = New ModelColumn(Of String, String)("PTVLID_VALUEFIC", ptvlidTbl.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(_PTVLID_VALUEFICColumn)
      _PTVLID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PTVLID_VALUEINFOCONDPARAM", ptvlidTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(_PTVLID_VALUEINFOCONDPARAMColumn)
      _PTVLID_VALUEQMODEColumn = New ModelColumn(Of String, String)("PTVLID_VALUEQMODE", ptvlidTbl.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_PTVLID_VALUEQMODEColumn)
    End Sub

    ''' <summary>
    ''' Returns the field set in CreateColumns; callers get Nothing if they read it before that
    ''' method has run.
    ''' </summary>
    Public ReadOnly Property DECI_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      Get
        Return _DECI_BEZEICHNUNGColumn
      End Get
    End Property

    ''' <summary>
    ''' The type arguments match DECIRowView.DECI_DECISIONDATE, which passes this column to
    ''' MyBase.Get and MyBase.Set with a Date value.
    ''' </summary>
    Public ReadOnly Property DECI_DECISIONDATEColumn As ModelColumn(Of Date, Date)
      Get
        Return _DECI_DECISIONDATEColumn
      End Get
    End Property

    ''' <summary>
    ''' Short-typed like the PATTERN table column, so DECIRowView.DECI_PATTERN reads and writes it
    ''' as Short.
    ''' </summary>
    Public ReadOnly Property DECI_PATTERNColumn As ModelColumn(Of Short, Short)
      Get
        Return _DECI_PATTERNColumn
      End Get
    End Property

    ''' <summary>
    ''' DECIRowView.DECI_PKEY reads and writes the view's key through this column.
    ''' </summary>
    Public ReadOnly Property DECI_PKEYColumn As ModelColumn(Of String, String)
      Get
        Return _DECI_PKEYColumn
      End Get
    End Property

    ''' <summary>
    ''' CASEREF_VALUEColumn and CASEREF_VALUEDBColumn reach the same two child columns that
    ''' DECIRow.CASEREF_DESC and DECIRow.CASEREF read.
    ''' </summary>
    Public ReadOnly Property CASEREF_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _CASEREF_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property CASEREF_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _CASEREF_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property CASEREF_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _CASEREF_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property CASEREF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _CASEREF_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property CASEREF_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _CASEREF_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' DECISION_VALUEColumn pairs with DECISION_VALUEDBColumn in the same way as the CASEREF pair
    ''' above.
    ''' </summary>
    Public ReadOnly Property DECISION_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _DECISION_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property DECISION_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _DECISION_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property DECISION_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _DECISION_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property DECISION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _DECISION_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property DECISION_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _DECISION_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' The PTMGID properties hand out the nine PTMGID view columns, including the four tagged
    ''' VALUE1 to VALUE4 columns.
    ''' </summary>
    Public ReadOnly Property PTMGID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _PTMGID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property PTMGID_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _PTMGID_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property PTMGID_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _PTMGID_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property PTMGID_VALUE3Column As ModelColumn(Of String, String)
      Get
        Return _PTMGID_VALUE3Column
      End Get
    End Property

    Public ReadOnly Property PTMGID_VALUE4Column As ModelColumn(Of String, String)
      Get
        Return _PTMGID_VALUE4Column
      End Get
    End Property

    Public ReadOnly Property PTMGID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _PTMGID_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property PTMGID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _PTMGID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property PTMGID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _PTMGID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property PTMGID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _PTMGID_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' The PTVLID properties follow the same layout as the PTMGID properties above.
    ''' </summary>
    Public ReadOnly Property PTVLID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _PTVLID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property PTVLID_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _PTVLID_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property PTVLID_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _PTVLID_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property PTVLID_VALUE3Column As ModelColumn(Of String, String)
      Get
        Return _PTVLID_VALUE3Column
      End Get
    End Property

    Public ReadOnly Property PTVLID_VALUE4Column As ModelColumn(Of String, String)
      Get
        Return _PTVLID_VALUE4Column
      End Get
    End Property

    Public ReadOnly Property PTVLID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _PTVLID_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property PTVLID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _PTVLID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property PTVLID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _PTVLID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' Last column accessor; it returns the field bound to PTVLIDTable.VALUEQMODEColumn.
    ''' </summary>
    Public ReadOnly Property PTVLID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _PTVLID_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a DECIRowView tied to this view; DirectCast raises
    ''' InvalidCastException if the inner row is not a DECITable.DECIRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New DECIRowView(Me, DirectCast(innerRow, DECITable.DECIRow))
    End Function

    ''' <summary>
    ''' Reports DECIRowView, the same type NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(DECIRowView)
      End Get
    End Property

#Region "Specialized Table"
    ''' <summary>
    ''' Table of DECI records keyed by PKEY. Only the constructor that takes a DECIDocument builds
    ''' the child tables and relations; the protected one, used by Clone, builds just the four
    ''' columns.
    ''' </summary>
    Public Class DECITable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The four column fields are ReadOnly and assigned in both constructors before AddColumns,
      ''' which reads them, so the assignments have to stay ahead of that call.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
      Public ReadOnly DECISIONDATEColumn As ModelColumn(Of Date)
      Public ReadOnly PATTERNColumn As ModelColumn(Of Short)
      ''' <summary>
      ''' Constructor used by Clone: it passes no document, adds the columns and runs InitClass, but
      ''' creates no child tables and no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("DECI")
        ' PKEY is the only column with IsPKey set; InitRow seeds the key of new rows through
        ' PrimaryKeyColumn.
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        Me.DECISIONDATEColumn = New ModelColumn(Of Date)("DECISIONDATE", Date.MinValue)
        Me.PATTERNColumn = New ModelColumn(Of Short)("PATTERN", 0S)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Document constructor. The order is fixed: columns, then child tables, then one relation
      ''' per child, then InitClass.
      ''' </summary>
      Public Sub New(ByVal document As DECIDocument)
        MyBase.New("DECI", document)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        Me.DECISIONDATEColumn = New ModelColumn(Of Date)("DECISIONDATE", Date.MinValue)
        Me.PATTERNColumn = New ModelColumn(Of Short)("PATTERN", 0S)
        AddColumns()
        ' Has to run before the CreateRelation calls, because each relation looks up the child's
        ' REFPKEY column by table name through Me.Column.
        CreateChildTables()

        ' Each relation joins DECI.PKEY with the child's REFPKEY and is named DECI, underscore,
        ' child name; all ten pass True as the last argument.
        Me.CreateRelation("DECI_DECIST04", Me.Columns.Column("PKEY"), Me.Column("DECIST04", "REFPKEY"), True)
        Me.CreateRelation("DECI_DECIST01", Me.Columns.Column("PKEY"), Me.Column("DECIST01", "REFPKEY"), True)
        Me.CreateRelation("DECI_DECIST03", Me.Columns.Column("PKEY"), Me.Column("DECIST03", "REFPKEY"), True)
        Me.CreateRelation("DECI_DECIST02", Me.Columns.Column("PKEY"), Me.Column("DECIST02", "REFPKEY"), True)
        Me.CreateRelation("DECI_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
        Me.CreateRelation("DECI_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
        Me.CreateRelation("DECI_PTMGID", Me.Columns.Column("PKEY"), Me.Column("PTMGID", "REFPKEY"), True)
        Me.CreateRelation("DECI_PTVLID", Me.Columns.Column("PKEY"), Me.Column("PTVLID", "REFPKEY"), True)
        Me.CreateRelation("DECI_DECISION", Me.Columns.Column("PKEY"), Me.Column("DECISION", "REFPKEY"), True)
        ' These ten names are the ten tables CreateChildTables builds, so an override of that
        ' method still has to provide tables under all ten names for these lookups.
        Me.CreateRelation("DECI_CASEREF", Me.Columns.Column("PKEY"), Me.Column("CASEREF", "REFPKEY"), True)
        ' InitClass runs last in both constructors, after the columns and, here, the relations
        ' exist.
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through InitClone on a table from the parameterless constructor, so the new
      ''' instance starts with the four columns and no child tables or relations; anything more it
      ''' carries has to come from InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New DECITable())
      End Function

      ''' <summary>
      ''' Adds the columns in the fixed order PKEY, BEZEICHNUNG, DECISIONDATE, PATTERN.
      ''' </summary>
      Protected Sub AddColumns()
        With Me.Columns
          .Add(Me.PKEYColumn)
          .Add(Me.BEZEICHNUNGColumn)
          .Add(Me.DECISIONDATEColumn)
          .Add(Me.PATTERNColumn)
        End With
      End Sub

      ''' <summary>
      ''' Creates the ten child tables with this table as parent. The locals are never read again;
      ''' later code finds each child only by name, so this relies on each child constructor,
      ''' through MyBase.New(name, parentTable), making the table reachable from here.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim dcDECIST04 As New DECIST04View.DECIST04Table(Me)
        Dim dcDECIST01 As New DECIST01View.DECIST01Table(Me)
        Dim dcDECIST03 As New DECIST03View.DECIST03Table(Me)
        Dim dcDECIST02 As New DECIST02View.DECIST02Table(Me)
        ' USERDATZUIDBER and USERDATAENIDBER, like PTMGID, PTVLID, DECISION and CASEREF, are
        ' nested in DECIView; the four DECIST tables come from their own DECIST0xView classes.
        Dim dcUSERDATZUIDBER As New DECIView.USERDATZUIDBERTable(Me)
        Dim dcUSERDATAENIDBER As New DECIView.USERDATAENIDBERTable(Me)
        Dim dcPTMGID As New PTMGIDTable(Me)
        Dim dcPTVLID As New PTVLIDTable(Me)
        Dim dcDECISION As New DECISIONTable(Me)
        Dim dcCASEREF As New CASEREFTable(Me)
      End Sub

#Region " Row Acess Methods"

      ''' <summary>
      ''' A new DECI row gets the shared initialPrimaryKeyValue from the base ModelTable as its key,
      ''' while every child table in this file seeds its rows with their own RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Creates a typed DECIRow and seeds its key through InitRow; the row is not added to the
      ''' table here.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New DECIRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(DECIRow)
        End Get
      End Property

      ''' <summary>
      ''' DECI reports Regular; every child table in this file reports Detail.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Regular
        End Get
      End Property

      ''' <summary>
      ''' Returns a view rooted at this table through the DECITable overload of the DECIView
      ''' constructor; parentRelation and parentRow are not passed on.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New DECIView(Me)
      End Function

#End Region

      ''' <summary>
      ''' Typed row over a DECITable. Its scalar properties read and write the four DECI columns;
      ''' its child properties find related rows through the index on each child table's REFPKEY
      ''' column, looked up by this row's PKEY.
      ''' </summary>
      Public Class DECIRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As DECITable)
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' Each accessor casts _container to DECITable to reach the typed column, so a row held by
        ''' another table type raises InvalidCastException.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return MyBase.Get(Of String)(DirectCast(Me._container, DECITable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, DECITable).PKEYColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return MyBase.Get(Of String)(DirectCast(Me._container, DECITable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(DirectCast(Me._container, DECITable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' DECISIONDATE is a non-nullable Date whose column default is Date.MinValue.
        ''' </summary>
        Public Property DECISIONDATE As Date
          Get
            Return MyBase.Get(Of Date)(DirectCast(Me._container, DECITable).DECISIONDATEColumn)
          End Get
          Set(ByVal value As Date)
            MyBase.Set(Of Date)(DirectCast(Me._container, DECITable).DECISIONDATEColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' PATTERN is a Short whose column default is 0.
        ''' </summary>
        Public Property PATTERN As Short
          Get
            Return MyBase.Get(Of Short)(DirectCast(Me._container, DECITable).PATTERNColumn)
          End Get
          Set(ByVal value As Short)
            MyBase.Set(Of Short)(DirectCast(Me._container, DECITable).PATTERNColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Default property: row(i) or row(i, True) returns the i-th DECIST04 child in the order of
        ''' the REFPKEY index. When fewer rows exist, ensureRow False gives Nothing, and ensureRow
        ''' True appends rows until position i exists.
        ''' </summary>
        Default Public ReadOnly Property DECIST04_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As DECIST04View.DECIST04Table.DECIST04Row
          Get
            Dim rslt As DECIST04View.DECIST04Table.DECIST04Row

            ' GetSafeChildTableProperties finds the child table by name; the cast requires that
            ' the table under "DECIST04" is a DECIST04Table.
            Dim childTable As DECIST04View.DECIST04Table = DirectCast(Me.GetSafeChildTableProperties("DECIST04"), DECIST04View.DECIST04Table)
            ' Collects the DECIST04 rows whose REFPKEY equals this row's PKEY, as held by the
            ' index on REFPKEYColumn.
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

            ' Example: rowIndex 1 with three matching rows takes this branch and returns the
            ' second row without creating anything.
            If rows.Count > rowIndex Then
              rslt = DirectCast(rows(rowIndex), DECIST04View.DECIST04Table.DECIST04Row)
            Else
              If ensureRow Then
                ' Padding loop: with rowIndex 2 and no children yet, it creates rows with IDX 0, 1
                ' and 2 and returns the last. It ends only once rows.Count exceeds rowIndex, so it
                ' relies on rows growing as AddRow adds a child whose REFPKEY is this PKEY.
                Do
                  rslt = DirectCast(childTable.NewRow(), DECIST04View.DECIST04Table.DECIST04Row)
                  ' Each padded row gets a new GUID in the N format, 32 hex digits without
                  ' hyphens, in place of the key NewRow seeded.
                  rslt.PKEY = System.Guid.NewGuid().ToString("N")
                  ' Setting REFPKEY to this row's PKEY is what lets the REFPKEY index lookup above
                  ' find the new row.
                  rslt.REFPKEY = Me.PKEY
                  ' IDX takes the count before the add, so IDX values run on from the rows that
                  ' already exist.
                  rslt.IDX = rows.Count
                  childTable.AddRow(rslt)
                Loop While rows.Count <= rowIndex
              Else
                rslt = Nothing
              End If
            End If

            Return rslt
          End Get
        End Property

        ''' <summary>
        ''' Every DECIST04 child of this row as typed rows; unlike DECIST04_Row it never creates
        ''' rows, so a row with no children yields nothing.
        ''' </summary>
        Public ReadOnly Property DECIST04_Rows As IEnumerable(Of DECIST04View.DECIST04Table.DECIST04Row)
          Get
            Dim childTable As DECIST04View.DECIST04Table = DirectCast(Me.GetSafeChildTableProperties("DECIST04"), DECIST04View.DECIST04Table)
            Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DECIST04View.DECIST04Table.DECIST04Row)()
          End Get
        End Property

        ''' <summary>
        ''' Same lookup and padding as DECIST04_Row, for DECIST01; it is not the default property,
        ''' so it is called by name.
        ''' </summary>
        Public ReadOnly Property DECIST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As DECIST01View.DECIST01Table.DECIST01Row
          Get
            Dim rslt As DECIST01View.DECIST01Table.DECIST01Row

            Dim childTable As DECIST01View.DECIST01Table = DirectCast(Me.GetSafeChildTableProperties("DECIST01"), DECIST01View.DECIST01Table)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

            ' Without ensureRow, an index at or past the number of DECIST01 children returns
            ' Nothing.
            If rows.Count > rowIndex Then
              rslt = DirectCast(rows(rowIndex), DECIST01View.DECIST01Table.DECIST01Row)
            Else
              If ensureRow Then
                Do
                  ' Each pass creates a DECIST01 row, keys and links it, and adds it to the child
                  ' table.
                  rslt = DirectCast(childTable.NewRow(), DECIST01View.DECIST01Table.DECIST01Row)
                  rslt.PKEY = System.Guid.NewGuid().ToString("N")
                  rslt.REFPKEY = Me.PKEY
                  rslt.IDX = rows.Count
                  childTable.AddRow(rslt)
                Loop While rows.Count <= rowIndex
              Else
                rslt = Nothing
              End If
            End If

            Return rslt
          End Get
        End Property

        ''' <summary>
        ''' Read-only enumeration of the DECIST01 children; it adds no rows.
        ''' </summary>
        Public ReadOnly Property DECIST01_Rows As IEnumerable(Of DECIST01View.DECIST01Table.DECIST01Row)
          Get
            Dim childTable As DECIST01View.DECIST01Table = DirectCast(Me.GetSafeChildTableProperties("DECIST01"), DECIST01View.DECIST01Table)
            Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DECIST01View.DECIST01Table.DECIST01Row)()
          End Get
        End Property

        ''' <summary>
        ''' DECIST03 variant of the same pattern: an existing row is returned as is, a missing one
        ''' is either Nothing or padded up to rowIndex.
        ''' </summary>
        Public ReadOnly Property DECIST03_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As DECIST03View.DECIST03Table.DECIST03Row
          Get
            Dim rslt As DECIST03View.DECIST03Table.DECIST03Row

            Dim childTable As DECIST03View.DECIST03Table = DirectCast(Me.GetSafeChildTableProperties("DECIST03"), DECIST03View.DECIST03Table)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

            If rows.Count > rowIndex Then
              rslt = DirectCast(rows(rowIndex), DECIST03View.DECIST03Table.DECIST03Row)
            Else
              If ensureRow Then
                Do
                  rslt = DirectCast(childTable.NewRow(), DECIST03View.DECIST03Table.DECIST03Row)
                  rslt.PKEY = System.Guid.NewGuid().ToString("N")
                  rslt.REFPKEY = Me.PKEY
                  ' IDX continues from the current child count, as in the other DECIST accessors.
                  rslt.IDX = rows.Count
                  childTable.AddRow(rslt)
                Loop While rows.Count <= rowIndex
              Else
                rslt = Nothing
              End If
            End If

            Return rslt
          End Get
        End Property

        ''' <summary>
        ''' Enumerates the DECIST03 children in index order and creates none.
        ''' </summary>
        Public ReadOnly Property DECIST03_Rows As IEnumerable(Of DECIST03View.DECIST03Table.DECIST03Row)
          Get
            Dim childTable As DECIST03View.DECIST03Table = DirectCast(Me.GetSafeChildTableProperties("DECIST03"), DECIST03View.DECIST03Table)
            Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DECIST03View.DECIST03Table.DECIST03Row)()
          End Get
        End Property

        ''' <summary>
        ''' DECIST02 variant; rowIndex 0 with ensureRow True on a row with no DECIST02 children
        ''' creates exactly one row, with IDX 0.
        ''' </summary>
        Public ReadOnly Property DECIST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As DECIST02View.DECIST02Table.DECIST02Row
          Get
            Dim rslt As DECIST02View.DECIST02Table.DECIST02Row

            Dim childTable As DECIST02View.DECIST02Table = DirectCast(Me.GetSafeChildTableProperties("DECIST02"), DECIST02View.DECIST02Table)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

            If rows.Count > rowIndex Then
              rslt = DirectCast(rows(rowIndex), DECIST02View.DECIST02Table.DECIST02Row)
            Else
              If ensureRow Then
                Do
                  rslt = DirectCast(childTable.NewRow(), DECIST02View.DECIST02Table.DECIST02Row)
                  rslt.PKEY = System.Guid.NewGuid().ToString("N")
                  rslt.REFPKEY = Me.PKEY
                  rslt.IDX = rows.Count
                  childTable.AddRow(rslt)
                Loop While rows.Count <= rowIndex
              Else
                rslt = Nothing
              End If
            End If

            Return rslt
          End Get
        End Property

        ''' <summary>
        ''' Enumerates the DECIST02 children of this row without creating any.
        ''' </summary>
        Public ReadOnly Property DECIST02_Rows As IEnumerable(Of DECIST02View.DECIST02Table.DECIST02Row)
          Get
            Dim childTable As DECIST02View.DECIST02Table = DirectCast(Me.GetSafeChildTableProperties("DECIST02"), DECIST02View.DECIST02Table)
            Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DECIST02View.DECIST02Table.DECIST02Row)()
          End Get
        End Property

        ''' <summary>
        ''' Returns the single USERDATZUIDBER child, taking the first row in the REFPKEY index; if
        ''' there is none it creates, keys and adds one, so even a read can add a row to the child
        ''' table.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim rslt As USERDATZUIDBERTable.USERDATZUIDBERRow

            Dim childTable As USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

            ' Any further rows with the same REFPKEY are ignored; only rows(0) is used.
            If rows.Count <> 0 Then
              rslt = DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              ' A created row gets a GUID key and this row's PKEY as REFPKEY; IDX is not set here,
              ' unlike the DECIST padding loop.
              rslt = DirectCast(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
              rslt.PKEY = System.Guid.NewGuid().ToString("N")
              rslt.REFPKEY = Me.PKEY
              childTable.AddRow(rslt)
            End If

            Return rslt
          End Get
        End Property

        ''' <summary>
        ''' Author lives in the USERDATZUIDBER child: the getter returns its VALUEDB and creates the
        ''' child first if it is missing.
        ''' </summary>
        Public Property Author As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' USERDATZUIDBER_Row is evaluated once for the With block, so the comparison and both
            ' writes go to the same child row.
            With Me.USERDATZUIDBER_Row

              ' Writes only when CommonFunctions.Compare.String reports the stored VALUEDB and the
              ' new value as different, and then gives VALUEDB and VALUE the same value; assigning
              ' the current value again leaves VALUE as it was, even if it differs from VALUEDB.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If

            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the same child, which the Author setter keeps equal to VALUEDB but
        ''' which can also be set directly through USERDATZUIDBER_Row.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create pattern as USERDATZUIDBER_Row, for the USERDATAENIDBER table; a read
        ''' with no child present adds one.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim rslt As USERDATAENIDBERTable.USERDATAENIDBERRow

            Dim childTable As USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

            If rows.Count <> 0 Then
              rslt = DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              rslt = DirectCast(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
              rslt.PKEY = System.Guid.NewGuid().ToString("N")
              rslt.REFPKEY = Me.PKEY
              childTable.AddRow(rslt)
            End If

            Return rslt
          End Get
        End Property

        ''' <summary>
        ''' LastModifiedBy reads and writes the USERDATAENIDBER child's VALUEDB the same way Author
        ''' uses USERDATZUIDBER; the ID columns of that child are not touched.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.USERDATAENIDBER_Row

              ' Both VALUEDB and VALUE take the new value only when the comparison finds a change.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If

            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the VALUE column of the USERDATAENIDBER child, which the LastModifiedBy setter
        ''' sets along with VALUEDB.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create access to the single PTMGID child; the created row has a GUID key and this
        ''' row's PKEY as REFPKEY.
        ''' </summary>
        Public ReadOnly Property PTMGID_Row As PTMGIDTable.PTMGIDRow
          Get
            Dim rslt As PTMGIDTable.PTMGIDRow

            Dim childTable As PTMGIDTable = DirectCast(Me.GetSafeChildTableProperties("PTMGID"), PTMGIDTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

            If rows.Count <> 0 Then
              rslt = DirectCast(rows(0), PTMGIDTable.PTMGIDRow)
            Else
              rslt = DirectCast(childTable.NewRow(), PTMGIDTable.PTMGIDRow)
              rslt.PKEY = System.Guid.NewGuid().ToString("N")
              rslt.REFPKEY = Me.PKEY
              childTable.AddRow(rslt)
            End If

            Return rslt
          End Get
        End Property

        ''' <summary>
        ''' The getter returns the PTMGID child's VALUEDB. On a change the setter copies the value
        ''' to VALUEDB and VALUE and clears VALUE1 to VALUE4; for example going from A to B clears
        ''' all four, while setting A again keeps them.
        ''' </summary>
        Public Property PTMGID As String
          Get
            Return Me.PTMGID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.PTMGID_Row

              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                ' Clearing happens only inside the change check; these are the four columns
                ' PTMGIDTable tags under ColFunction with CASE, TITL, STATEID and STATEDESC.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
                .VALUE4 = Nothing
              End If

            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the PTMGID child's VALUE, which the setter above makes equal to VALUEDB on each
        ''' change.
        ''' </summary>
        Public ReadOnly Property PTMGID_DESC As String
          Get
            Return Me.PTMGID_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create access to the single PTVLID child, in the same way as PTMGID_Row.
        ''' </summary>
        Public ReadOnly Property PTVLID_Row As PTVLIDTable.PTVLIDRow
          Get
            Dim rslt As PTVLIDTable.PTVLIDRow

            Dim childTable As PTVLIDTable = DirectCast(Me.GetSafeChildTableProperties("PTVLID"), PTVLIDTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

            If rows.Count <> 0 Then
              rslt = DirectCast(rows(0), PTVLIDTable.PTVLIDRow)
            Else
              rslt = DirectCast(childTable.NewRow(), PTVLIDTable.PTVLIDRow)
              rslt.PKEY = System.Guid.NewGuid().ToString("N")
              rslt.REFPKEY = Me.PKEY
              childTable.AddRow(rslt)
            End If

            Return rslt
          End Get
        End Property

        ''' <summary>
        ''' Works like PTMGID: the getter reads VALUEDB, and a changed value is written to VALUEDB
        ''' and VALUE and clears VALUE1 to VALUE4.
        ''' </summary>
        Public Property PTVLID As String
          Get
            Return Me.PTVLID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.PTVLID_Row

              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                ' These four are the columns PTVLIDTable tags under ColFunction with CASE, DONE,
                ' TOTAL and DETAIL.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
                .VALUE4 = Nothing
              End If

            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the PTVLID child's VALUE.
        ''' </summary>
        Public ReadOnly Property PTVLID_DESC As String
          Get
            Return Me.PTVLID_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create access to the single DECISION child.
        ''' </summary>
        Public ReadOnly Property DECISION_Row As DECISIONTable.DECISIONRow
          Get
            Dim rslt As DECISIONTable.DECISIONRow

            Dim childTable As DECISIONTable = DirectCast(Me.GetSafeChildTableProperties("DECISION"), DECISIONTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

            If rows.Count <> 0 Then
              rslt = DirectCast(rows(0), DECISIONTable.DECISIONRow)
            Else
              rslt = DirectCast(childTable.NewRow(), DECISIONTable.DECISIONRow)
              rslt.PKEY = System.Guid.NewGuid().ToString("N")
              rslt.REFPKEY = Me.PKEY
              childTable.AddRow(rslt)
            End If

            Return rslt
          End Get
        End Property

        ''' <summary>
        ''' DECISION reads the child's VALUEDB; a changed value goes to VALUEDB and VALUE, with no
        ''' further columns to clear since DECISIONTable has no VALUE1 to VALUE4.
        ''' </summary>
        Public Property DECISION As String
          Get
            Return Me.DECISION_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.DECISION_Row

              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If

            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the DECISION child's VALUE, which the setter keeps in step with VALUEDB.
        ''' </summary>
        Public ReadOnly Property DECISION_DESC As String
          Get
            Return Me.DECISION_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create access to the single CASEREF child; as with the others, reading it on a
        ''' row without one adds a row.
        ''' </summary>
        Public ReadOnly Property CASEREF_Row As CASEREFTable.CASEREFRow
          Get
            Dim rslt As CASEREFTable.CASEREFRow

            Dim childTable As CASEREFTable = DirectCast(Me.GetSafeChildTableProperties("CASEREF"), CASEREFTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)

            If rows.Count <> 0 Then
              rslt = DirectCast(rows(0), CASEREFTable.CASEREFRow)
            Else
              rslt = DirectCast(childTable.NewRow(), CASEREFTable.CASEREFRow)
              rslt.PKEY = System.Guid.NewGuid().ToString("N")
              rslt.REFPKEY = Me.PKEY
              childTable.AddRow(rslt)
            End If

            Return rslt
          End Get
        End Property

        ''' <summary>
        ''' CASEREF reads the child's VALUEDB and, on a change, writes the new value to VALUEDB and
        ''' VALUE.
        ''' </summary>
        Public Property CASEREF As String
          Get
            Return Me.CASEREF_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.CASEREF_Row

              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If

            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the CASEREF child's VALUE.
        ''' </summary>
        Public ReadOnly Property CASEREF_DESC As String
          Get
            Return Me.CASEREF_Row.VALUE
          End Get
        End Property

      End Class
    End Class
#End Region

#Region " Child Tables "
    ''' <summary>
    ''' Detail table named CASEREF: a key, a REFPKEY that the DECI relation ties to DECI.PKEY, an
    ''' IDX, and five string value columns; DECIRow uses one row of it per DECI row.
    ''' </summary>
    Public Class CASEREFTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY carries IsPKey; REFPKEY is the column DECIRow indexes to find this table's rows for a
      ''' given DECI row.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is an Integer with default 0; the single-row accessors in DECIRow never set it.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor used by Clone; it has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CASEREF")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Built by DECITable.CreateChildTables with that table as parent; the relation to DECI is
      ''' created by the parent, not here.
      ''' </summary>
      Public Sub New(ByVal parentTable As DECITable)
        MyBase.New("CASEREF", parentTable)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through InitClone starting from a parentless instance built by the protected
      ''' constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New CASEREFTable())
      End Function

      ''' <summary>
      ''' Adds the eight columns in declaration order, PKEY first.
      ''' </summary>
      Protected Sub AddColumns()
        With Me.Columns
          .Add(Me.PKEYColumn)
          .Add(Me.REFPKEYColumn)
          .Add(Me.IDXColumn)
          .Add(Me.VALUEColumn)
          .Add(Me.VALUEFICColumn)
          .Add(Me.VALUEQMODEColumn)
          .Add(Me.VALUEINFOCONDPARAMColumn)
          .Add(Me.VALUEDBColumn)
        End With
      End Sub

#Region "Row Access Methods"

      ''' <summary>
      ''' Seeds the key with the row's RowIdentifier; DECIRow's accessors overwrite it with a GUID
      ''' string right after NewRow.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates a typed CASEREFRow with its key seeded; adding it to the table is left to the
      ''' caller, as DECIRow does with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New CASEREFRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(CASEREFRow)
        End Get
      End Property

      ''' <summary>
      ''' Detail, the kind every child table in this file reports, against Regular for DECI.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Detail
        End Get
      End Property

      ''' <summary>
      ''' Typed row over CASEREFTable; each property casts _container to CASEREFTable to reach its
      ''' column.
      ''' </summary>
      Public Class CASEREFRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As CASEREFTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, CASEREFTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, CASEREFTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the PKEY of the owning DECI row, which DECIRow sets when it creates this
        ''' row.
        ''' </summary>
        Public Property [REFPKEY] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, CASEREFTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, CASEREFTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property [IDX] As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, CASEREFTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, CASEREFTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is what DECIRow.CASEREF_DESC returns.
        ''' </summary>
        Public Property [VALUE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, CASEREFTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, CASEREFTable).VALUEColumn, value)
          End Set
        End Property

        Public Property [VALUEFIC] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, CASEREFTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, CASEREFTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property [VALUEQMODE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, CASEREFTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, CASEREFTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property [VALUEINFOCONDPARAM] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, CASEREFTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, CASEREFTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is what DECIRow.CASEREF returns and compares against before writing.
        ''' </summary>
        Public Property [VALUEDB] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, CASEREFTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, CASEREFTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
#End Region
    End Class
    ''' <summary>
    ''' Detail table named DECISION with the same eight columns as CASEREFTable; DECIRow.DECISION
    ''' and DECISION_DESC use its single row.
    ''' </summary>
    Public Class DECISIONTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("DECISION")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Child constructor called from DECITable.CreateChildTables with the DECI table as parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As DECITable)
        MyBase.New("DECISION", parentTable)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New DECISIONTable())
      End Function

      Protected Sub AddColumns()
        With Me.Columns
          .Add(Me.PKEYColumn)
          .Add(Me.REFPKEYColumn)
          .Add(Me.IDXColumn)
          .Add(Me.VALUEColumn)
          .Add(Me.VALUEFICColumn)
          .Add(Me.VALUEQMODEColumn)
          .Add(Me.VALUEINFOCONDPARAMColumn)
          .Add(Me.VALUEDBColumn)
        End With
      End Sub

#Region "Row Access Methods"

      ''' <summary>
      ''' Keys new rows with their RowIdentifier until DECIRow sets a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New DECISIONRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(DECISIONRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Detail
        End Get
      End Property

      ''' <summary>
      ''' Typed row over DECISIONTable.
      ''' </summary>
      Public Class DECISIONRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As DECISIONTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, DECISIONTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, DECISIONTable).PKEYColumn, value)
          End Set
        End Property

        Public Property [REFPKEY] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, DECISIONTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, DECISIONTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property [IDX] As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, DECISIONTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, DECISIONTable).IDXColumn, value)
          End Set
        End Property

        Public Property [VALUE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, DECISIONTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, DECISIONTable).VALUEColumn, value)
          End Set
        End Property

        Public Property [VALUEFIC] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, DECISIONTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, DECISIONTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property [VALUEQMODE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, DECISIONTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, DECISIONTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property [VALUEINFOCONDPARAM] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, DECISIONTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, DECISIONTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB backs DECIRow.DECISION; VALUE at the property above backs DECISION_DESC.
        ''' </summary>
        Public Property [VALUEDB] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, DECISIONTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, DECISIONTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
#End Region
    End Class
    ''' <summary>
    ''' Detail table named PTMGID: the eight CASEREF-style columns plus four string columns VALUE1
    ''' to VALUE4, each tagged with a ColFunction extended property.
    ''' </summary>
    Public Class PTMGIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE1 to VALUE4 are the columns DECIRow.PTMGID clears whenever it stores a different
      ''' value.
      ''' </summary>
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)
      Public ReadOnly VALUE3Column As ModelColumn(Of String)
      Public ReadOnly VALUE4Column As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor used by Clone; the ColFunction tags still get set because
      ''' AddColumns writes them.
      ''' </summary>
      Protected Sub New()
        MyBase.New("PTMGID")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
        Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Child constructor reached from DECITable.CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As DECITable)
        MyBase.New("PTMGID", parentTable)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
        Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New PTMGIDTable())
      End Function

      ''' <summary>
      ''' Adds the twelve columns in declaration order and tags VALUE1 to VALUE4 as they are added.
      ''' </summary>
      Protected Sub AddColumns()
        With Me.Columns
          .Add(Me.PKEYColumn)
          .Add(Me.REFPKEYColumn)
          .Add(Me.IDXColumn)
          .Add(Me.VALUEColumn)
          .Add(Me.VALUEFICColumn)
          .Add(Me.VALUEQMODEColumn)
          .Add(Me.VALUEINFOCONDPARAMColumn)
          .Add(Me.VALUEDBColumn)
          .Add(Me.VALUE1Column)
          ' Each tag goes into the column's ExtendedProperties under the key ColFunction right
          ' after the column is added; AddColumns is the only place that sets them, and both
          ' constructors call it.
          Me.VALUE1Column.ExtendedProperties("ColFunction") = "CASE"
          .Add(Me.VALUE2Column)
          Me.VALUE2Column.ExtendedProperties("ColFunction") = "TITL"
          .Add(Me.VALUE3Column)
          Me.VALUE3Column.ExtendedProperties("ColFunction") = "STATEID"
          .Add(Me.VALUE4Column)
          Me.VALUE4Column.ExtendedProperties("ColFunction") = "STATEDESC"
        End With
      End Sub

#Region "Row Access Methods"

      ''' <summary>
      ''' Keys new rows with their RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New PTMGIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(PTMGIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Detail
        End Get
      End Property

      ''' <summary>
      ''' Typed row over PTMGIDTable, including the four tagged columns.
      ''' </summary>
      Public Class PTMGIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As PTMGIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTMGIDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTMGIDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property [REFPKEY] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTMGIDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTMGIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property [IDX] As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, PTMGIDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, PTMGIDTable).IDXColumn, value)
          End Set
        End Property

        Public Property [VALUE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTMGIDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTMGIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property [VALUEFIC] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTMGIDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTMGIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property [VALUEQMODE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTMGIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTMGIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property [VALUEINFOCONDPARAM] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTMGIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTMGIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property [VALUEDB] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTMGIDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTMGIDTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 is one of the four columns that DECIRow.PTMGID resets to Nothing on a change.
        ''' </summary>
        Public Property [VALUE1] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTMGIDTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTMGIDTable).VALUE1Column, value)
          End Set
        End Property

        Public Property [VALUE2] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTMGIDTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTMGIDTable).VALUE2Column, value)
          End Set
        End Property

        Public Property [VALUE3] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTMGIDTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTMGIDTable).VALUE3Column, value)
          End Set
        End Property

        Public Property [VALUE4] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTMGIDTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTMGIDTable).VALUE4Column, value)
          End Set
        End Property

      End Class
#End Region
    End Class
    ''' <summary>
    ''' Detail table named USERDATZUIDBER with two parallel groups of string columns, ID and VALUE,
    ''' each with FIC, QMODE, INFOCONDPARAM and DB variants; DECIRow.Author uses only the VALUE
    ''' group.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' The ID group has five columns mirroring the VALUE group; nothing in DECIRow reads or
      ''' writes them.
      ''' </summary>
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
      ''' Parameterless constructor used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Child constructor called from DECITable.CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As DECITable)
        MyBase.New("USERDATZUIDBER", parentTable)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATZUIDBERTable())
      End Function

      ''' <summary>
      ''' Adds the thirteen columns: key, link and IDX, then the ID group, then the VALUE group.
      ''' </summary>
      Protected Sub AddColumns()
        With Me.Columns
          .Add(Me.PKEYColumn)
          .Add(Me.REFPKEYColumn)
          .Add(Me.IDXColumn)
          .Add(Me.IDColumn)
          .Add(Me.IDFICColumn)
          .Add(Me.IDQMODEColumn)
          .Add(Me.IDINFOCONDPARAMColumn)
          .Add(Me.IDDBColumn)
          .Add(Me.VALUEColumn)
          .Add(Me.VALUEFICColumn)
          .Add(Me.VALUEQMODEColumn)
          .Add(Me.VALUEINFOCONDPARAMColumn)
          .Add(Me.VALUEDBColumn)
        End With
      End Sub

#Region "Row Access Methods"

      ''' <summary>
      ''' Keys new rows with their RowIdentifier until DECIRow sets a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Detail
        End Get
      End Property

      ''' <summary>
      ''' Typed row over USERDATZUIDBERTable.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property [REFPKEY] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property [IDX] As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The ID properties give direct access to the ID group, which the Author property leaves
        ''' alone.
        ''' </summary>
        Public Property [ID] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property [IDFIC] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property [IDQMODE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property [IDINFOCONDPARAM] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property [IDDB] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property [VALUE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property [VALUEFIC] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property [VALUEQMODE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property [VALUEINFOCONDPARAM] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB backs DECIRow.Author.
        ''' </summary>
        Public Property [VALUEDB] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
#End Region
    End Class
    ''' <summary>
    ''' Detail table named USERDATAENIDBER with the same thirteen columns as USERDATZUIDBERTable;
    ''' DECIRow.LastModifiedBy uses its VALUE group.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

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
      ''' Parameterless constructor used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Child constructor called from DECITable.CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As DECITable)
        MyBase.New("USERDATAENIDBER", parentTable)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATAENIDBERTable())
      End Function

      ''' <summary>
      ''' Same column order as USERDATZUIDBERTable.AddColumns.
      ''' </summary>
      Protected Sub AddColumns()
        With Me.Columns
          .Add(Me.PKEYColumn)
          .Add(Me.REFPKEYColumn)
          .Add(Me.IDXColumn)
          .Add(Me.IDColumn)
          .Add(Me.IDFICColumn)
          .Add(Me.IDQMODEColumn)
          .Add(Me.IDINFOCONDPARAMColumn)
          .Add(Me.IDDBColumn)
          .Add(Me.VALUEColumn)
          .Add(Me.VALUEFICColumn)
          .Add(Me.VALUEQMODEColumn)
          .Add(Me.VALUEINFOCONDPARAMColumn)
          .Add(Me.VALUEDBColumn)
        End With
      End Sub

#Region "Row Access Methods"

      ''' <summary>
      ''' Keys new rows with their RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Detail
        End Get
      End Property

      ''' <summary>
      ''' Typed row over USERDATAENIDBERTable.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property [REFPKEY] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property [IDX] As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property [ID] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property [IDFIC] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property [IDQMODE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property [IDINFOCONDPARAM] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property [IDDB] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property [VALUE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property [VALUEFIC] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property [VALUEQMODE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property [VALUEINFOCONDPARAM] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB backs DECIRow.LastModifiedBy; VALUE backs LastModifiedBy_DESC.
        ''' </summary>
        Public Property [VALUEDB] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
#End Region
    End Class
    ''' <summary>
    ''' Detail table named PTVLID with the same twelve columns as PTMGIDTable; only the ColFunction
    ''' tags on VALUE1 to VALUE4 differ.
    ''' </summary>
    Public Class PTVLIDTable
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

      ''' <summary>
      ''' Parameterless constructor used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("PTVLID")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
        Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Child constructor called from DECITable.CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As DECITable)
        MyBase.New("PTVLID", parentTable)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
        Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New PTVLIDTable())
      End Function

      ''' <summary>
      ''' Adds the columns in declaration order and tags VALUE1 to VALUE4 as they are added.
      ''' </summary>
      Protected Sub AddColumns()
        With Me.Columns
          .Add(Me.PKEYColumn)
          .Add(Me.REFPKEYColumn)
          .Add(Me.IDXColumn)
          .Add(Me.VALUEColumn)
          .Add(Me.VALUEFICColumn)
          .Add(Me.VALUEQMODEColumn)
          .Add(Me.VALUEINFOCONDPARAMColumn)
          .Add(Me.VALUEDBColumn)
          .Add(Me.VALUE1Column)
          ' The tags here are CASE, DONE, TOTAL and DETAIL, written under the same ColFunction key
          ' as in PTMGIDTable.
          Me.VALUE1Column.ExtendedProperties("ColFunction") = "CASE"
          .Add(Me.VALUE2Column)
          Me.VALUE2Column.ExtendedProperties("ColFunction") = "DONE"
          .Add(Me.VALUE3Column)
          Me.VALUE3Column.ExtendedProperties("ColFunction") = "TOTAL"
          .Add(Me.VALUE4Column)
          Me.VALUE4Column.ExtendedProperties("ColFunction") = "DETAIL"
        End With
      End Sub

#Region "Row Access Methods"

      ''' <summary>
      ''' Keys new rows with their RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New PTVLIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(PTVLIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Detail
        End Get
      End Property

      ''' <summary>
      ''' Typed row over PTVLIDTable.
      ''' </summary>
      Public Class PTVLIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As PTVLIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTVLIDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTVLIDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property [REFPKEY] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTVLIDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTVLIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property [IDX] As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, PTVLIDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, PTVLIDTable).IDXColumn, value)
          End Set
        End Property

        Public Property [VALUE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTVLIDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTVLIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property [VALUEFIC] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTVLIDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTVLIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property [VALUEQMODE] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTVLIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTVLIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property [VALUEINFOCONDPARAM] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTVLIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTVLIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property [VALUEDB] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTVLIDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTVLIDTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 to VALUE4 are reset to Nothing by DECIRow.PTVLID whenever a different value is
        ''' stored.
        ''' </summary>
        Public Property [VALUE1] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTVLIDTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTVLIDTable).VALUE1Column, value)
          End Set
        End Property

        Public Property [VALUE2] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTVLIDTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTVLIDTable).VALUE2Column, value)
          End Set
        End Property

        Public Property [VALUE3] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTVLIDTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTVLIDTable).VALUE3Column, value)
          End Set
        End Property

        Public Property [VALUE4] As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, PTVLIDTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, PTVLIDTable).VALUE4Column, value)
          End Set
        End Property

      End Class
#End Region
    End Class

#End Region

#Region " Row View Properties "
    Partial Public Class DECIRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Each DECIRowView property casts _container to DECIView and goes through the column field
      ''' that CreateColumns set; DisplayName drops the DECI_ prefix for the four DECI columns.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEZEICHNUNG")>
      Public Property DECI_BEZEICHNUNG As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).DECI_BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).DECI_BEZEICHNUNGColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Passes a Date to MyBase.Set through the Date-typed view column.
      ''' </summary>
      <System.ComponentModel.DisplayName("DECISIONDATE")>
      Public Property DECI_DECISIONDATE As Date
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).DECI_DECISIONDATEColumn)
        End Get
        Set(ByVal value As Date)
          MyBase.Set(DirectCast(Me._container, DECIView).DECI_DECISIONDATEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PATTERN")>
      Public Property DECI_PATTERN As Short
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).DECI_PATTERNColumn)
        End Get
        Set(ByVal value As Short)
          MyBase.Set(DirectCast(Me._container, DECIView).DECI_PATTERNColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Reads and writes the DECI key through the view; the children's REFPKEY values are not
      ''' touched by this setter.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")>
      Public Property DECI_PKEY As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).DECI_PKEYColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).DECI_PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display names follow DECIRow's pairing: the VALUE column shows as CASEREF_DESC and the
      ''' VALUEDB column as CASEREF.
      ''' </summary>
      <System.ComponentModel.DisplayName("CASEREF_DESC")>
      Public Property CASEREF_VALUE As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).CASEREF_VALUEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).CASEREF_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Writing here sets only the VALUEDB view column; it does not pass through DECIRow.CASEREF,
      ''' so VALUE is not set along with it.
      ''' </summary>
      <System.ComponentModel.DisplayName("CASEREF")>
      Public Property CASEREF_VALUEDB As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).CASEREF_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).CASEREF_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CASEREF_VALUEFIC")>
      Public Property CASEREF_VALUEFIC As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).CASEREF_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).CASEREF_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CASEREF_VALUEINFOCONDPARAM")>
      Public Property CASEREF_VALUEINFOCONDPARAM As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).CASEREF_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).CASEREF_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CASEREF_VALUEQMODE")>
      Public Property CASEREF_VALUEQMODE As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).CASEREF_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).CASEREF_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' DECISION_VALUE shows as DECISION_DESC, the name of the DECIRow property that reads the
      ''' same child column.
      ''' </summary>
      <System.ComponentModel.DisplayName("DECISION_DESC")>
      Public Property DECISION_VALUE As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).DECISION_VALUEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).DECISION_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Sets only VALUEDB of the DECISION child, without the VALUE copy the DECIRow setter makes.
      ''' </summary>
      <System.ComponentModel.DisplayName("DECISION")>
      Public Property DECISION_VALUEDB As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).DECISION_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).DECISION_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DECISION_VALUEFIC")>
      Public Property DECISION_VALUEFIC As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).DECISION_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).DECISION_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DECISION_VALUEINFOCONDPARAM")>
      Public Property DECISION_VALUEINFOCONDPARAM As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).DECISION_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).DECISION_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DECISION_VALUEQMODE")>
      Public Property DECISION_VALUEQMODE As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).DECISION_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).DECISION_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' PTMGID_VALUE shows as PTMGID_DESC, matching DECIRow.PTMGID_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("PTMGID_DESC")>
      Public Property PTMGID_VALUE As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTMGID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTMGID_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE1 to VALUE4 keep their column names as display names.
      ''' </summary>
      <System.ComponentModel.DisplayName("PTMGID_VALUE1")>
      Public Property PTMGID_VALUE1 As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTMGID_VALUE1Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTMGID_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PTMGID_VALUE2")>
      Public Property PTMGID_VALUE2 As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTMGID_VALUE2Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTMGID_VALUE2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PTMGID_VALUE3")>
      Public Property PTMGID_VALUE3 As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTMGID_VALUE3Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTMGID_VALUE3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PTMGID_VALUE4")>
      Public Property PTMGID_VALUE4 As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTMGID_VALUE4Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTMGID_VALUE4Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Writing PTMGID through this property sets only VALUEDB; unlike DECIRow.PTMGID, it neither
      ''' copies to VALUE nor clears VALUE1 to VALUE4.
      ''' </summary>
      <System.ComponentModel.DisplayName("PTMGID")>
      Public Property PTMGID_VALUEDB As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTMGID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTMGID_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PTMGID_VALUEFIC")>
      Public Property PTMGID_VALUEFIC As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTMGID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTMGID_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PTMGID_VALUEINFOCONDPARAM")>
      Public Property PTMGID_VALUEINFOCONDPARAM As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTMGID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTMGID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PTMGID_VALUEQMODE")>
      Public Property PTMGID_VALUEQMODE As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTMGID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTMGID_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' PTVLID_VALUE shows as PTVLID_DESC, matching DECIRow.PTVLID_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("PTVLID_DESC")>
      Public Property PTVLID_VALUE As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTVLID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTVLID_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PTVLID_VALUE1")>
      Public Property PTVLID_VALUE1 As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTVLID_VALUE1Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTVLID_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PTVLID_VALUE2")>
      Public Property PTVLID_VALUE2 As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTVLID_VALUE2Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTVLID_VALUE2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PTVLID_VALUE3")>
      Public Property PTVLID_VALUE3 As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTVLID_VALUE3Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTVLID_VALUE3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PTVLID_VALUE4")>
      Public Property PTVLID_VALUE4 As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTVLID_VALUE4Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTVLID_VALUE4Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Like PTMGID_VALUEDB, this setter does not clear VALUE1 to VALUE4 or copy to VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("PTVLID")>
      Public Property PTVLID_VALUEDB As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTVLID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTVLID_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PTVLID_VALUEFIC")>
      Public Property PTVLID_VALUEFIC As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTVLID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTVLID_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PTVLID_VALUEINFOCONDPARAM")>
      Public Property PTVLID_VALUEINFOCONDPARAM As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTVLID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTVLID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Last property of the view row; it maps to the final column CreateColumns adds.
      ''' </summary>
      <System.ComponentModel.DisplayName("PTVLID_VALUEQMODE")>
      Public Property PTVLID_VALUEQMODE As String
        Get
          Return MyBase.Get(DirectCast(Me._container, DECIView).PTVLID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(Me._container, DECIView).PTVLID_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class
#End Region

  End Class

End Namespace
