Imports System.ComponentModel

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.PW.AKTEFHGIIS


  ''' <summary>
  ''' A flat view over one BV_SENIOAZBER record. It projects five columns from each of the eight
  ''' child tables, 8 × 5 = 40 columns in all, so every entry can be read as plain fields of one
  ''' row.
  ''' </summary>
  Public Class BV_SENIOAZBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' The fields come in groups of five per entry, one group per child table. All stay Nothing
    ''' until CreateColumns has run.
    ''' </summary>
    Protected _SENIOAZBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The other four fields of this group are bound in CreateColumns to the columns of the same
    ''' names in the SENIOAZBER child table. That table also backs SENIOAZ and SENIOAZ_DESC on
    ''' BV_SENIOAZBERRow.
    ''' </summary>
    Protected _SENIOAZBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SENIOAZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SENIOAZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SENIOAZBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' The second group is bound to the SENIODTBER child table. CreateColumns adds these as the
    ''' sixth to tenth columns, in the same VALUE to VALUEDB order as the first group.
    ''' </summary>
    Protected _SENIODTBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _SENIODTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SENIODTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SENIODTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SENIODTBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' The third group is bound to the SENIOLDBER child table. CreateColumns adds these as the 11th
    ''' to 15th columns.
    ''' </summary>
    Protected _SENIOLDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _SENIOLDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SENIOLDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SENIOLDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SENIOLDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' The fourth group is bound to the SENIOTEILBER child table. CreateColumns adds these as the
    ''' 16th to 20th columns.
    ''' </summary>
    Protected _SENIOTEILBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _SENIOTEILBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SENIOTEILBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SENIOTEILBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SENIOTEILBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' The fifth group is bound to the SENIOAUSWOBER child table. CreateColumns adds these as the
    ''' 21st to 25th columns.
    ''' </summary>
    Protected _SENIOAUSWOBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _SENIOAUSWOBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SENIOAUSWOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SENIOAUSWOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SENIOAUSWOBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' The sixth group is bound to the SENIOANMDTBER child table. CreateColumns adds these as the
    ''' 26th to 30th columns.
    ''' </summary>
    Protected _SENIOANMDTBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _SENIOANMDTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SENIOANMDTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SENIOANMDTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SENIOANMDTBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' The seventh group is bound to the SENIOANMAZBER child table. CreateColumns adds these as the
    ''' 31st to 35th columns.
    ''' </summary>
    Protected _SENIOANMAZBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _SENIOANMAZBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SENIOANMAZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SENIOANMAZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SENIOANMAZBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' The eighth and last group is bound to the SENIOPRIDTBER child table. Group k spans the
    ''' columns 5k − 4 to 5k that CreateColumns adds, so k = 8 gives 36 to 40.
    ''' </summary>
    Protected _SENIOPRIDTBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _SENIOPRIDTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SENIOPRIDTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SENIOPRIDTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SENIOPRIDTBER_VALUEDBColumn As ModelColumn(Of String, String)


    ''' <summary>
    ''' Every constructor passes the same view name, "P5AKTE_BV_SENIOAZBER". They differ only in
    ''' what the view is rooted on: a table, or a parent row with its relation.
    ''' </summary>
    Public Sub New(mt As BV_SENIOAZBERTable)
      ' BV_SENIOAZBERTable.CreateView uses this overload when it has no parent row. It passes
      ' itself as mt and hands on no relation.
      MyBase.New("P5AKTE_BV_SENIOAZBER", mt)
    End Sub

    Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
      ' CreateView picks this overload when the parent is a P5AKTERowView. The relation it
      ' received is passed on unchanged.
      MyBase.New("P5AKTE_BV_SENIOAZBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
      ' Same as the overload above, but the parent is the plain table row P5AKTERow instead of its
      ' row view.
      MyBase.New("P5AKTE_BV_SENIOAZBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BV_SENIOAZBERRowView, relation As ModelRelation)
      ' A BV_SENIOAZBER row view can itself be the parent, so these views can nest under rows of
      ' their own kind.
      MyBase.New("P5AKTE_BV_SENIOAZBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BV_SENIOAZBERTable.BV_SENIOAZBERRow, relation As ModelRelation)
      ' The parent is given as the table row rather than the row view. CreateView tests for this
      ' type last of the four.
      MyBase.New("P5AKTE_BV_SENIOAZBER", parentRow, relation)
    End Sub


    ''' <summary>
    ''' All eight table lookups run before the first column is built. A child table of the wrong
    ''' type therefore makes a DirectCast throw before any column is added to the view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The child tables are fetched by name from _tables. Each name must equal the name the child
      ' table passes to its base constructor. DirectCast throws if an entry has another type.
      Dim parentTable01 As SENIOAZBERTable = DirectCast(_tables.Value("SENIOAZBER"), SENIOAZBERTable)

      ' This is the second lookup. "SENIODTBER" is the name SENIODTBERTable passes to its base
      ' constructor, and the cast expects exactly that table class.
      Dim parentTable02 As SENIODTBERTable = DirectCast(_tables.Value("SENIODTBER"), SENIODTBERTable)

      Dim parentTable03 As SENIOLDBERTable = DirectCast(_tables.Value("SENIOLDBER"), SENIOLDBERTable)

      Dim parentTable04 As SENIOTEILBERTable = DirectCast(_tables.Value("SENIOTEILBER"), SENIOTEILBERTable)

      ' This is the fifth lookup, for the table whose columns become the fifth group of view
      ' columns.
      Dim parentTable05 As SENIOAUSWOBERTable = DirectCast(_tables.Value("SENIOAUSWOBER"), SENIOAUSWOBERTable)

      Dim parentTable06 As SENIOANMDTBERTable = DirectCast(_tables.Value("SENIOANMDTBER"), SENIOANMDTBERTable)

      Dim parentTable07 As SENIOANMAZBERTable = DirectCast(_tables.Value("SENIOANMAZBER"), SENIOANMAZBERTable)

      ' This is the last lookup. The numbering parentTable01 to parentTable08 follows the order in
      ' CreateChildTables and in the table's relation calls, and each column group below reads
      ' only from the table with its own number.
      Dim parentTable08 As SENIOPRIDTBERTable = DirectCast(_tables.Value("SENIOPRIDTBER"), SENIOPRIDTBERTable)

      ' Each view column is named "<child table>_<child column>" and is bound to that child
      ' table's column. The row view properties read and write through these names.
      _SENIOAZBER_VALUEColumn = New ModelColumn(Of String, String)("SENIOAZBER_VALUE", parentTable01.VALUEColumn, Nothing, Nothing)
      ' Columns are added in a fixed order: five per entry (VALUE, VALUEFIC, VALUEQMODE,
      ' VALUEINFOCONDPARAM, VALUEDB), entries in the order of parentTable01 to parentTable08.
      ' Changing it changes the view's column order.
      Me.Columns.Add(_SENIOAZBER_VALUEColumn)
      ' The text before the underscore repeats the child table name. Row views reach this column
      ' through the SENIOAZBER_VALUEFICColumn property, not through this string.
      _SENIOAZBER_VALUEFICColumn = New ModelColumn(Of String, String)("SENIOAZBER_VALUEFIC", parentTable01.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOAZBER_VALUEFICColumn)
      _SENIOAZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SENIOAZBER_VALUEQMODE", parentTable01.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOAZBER_VALUEQMODEColumn)
      _SENIOAZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SENIOAZBER_VALUEINFOCONDPARAM", parentTable01.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOAZBER_VALUEINFOCONDPARAMColumn)
      ' VALUEDB is the code column, the one BV_SENIOAZBERRow exposes as SENIOAZ. Here it closes
      ' the first group of five.
      _SENIOAZBER_VALUEDBColumn = New ModelColumn(Of String, String)("SENIOAZBER_VALUEDB", parentTable01.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOAZBER_VALUEDBColumn)
      ' The second group starts here and reads only from parentTable02. Every child table class
      ' has the same five column fields, so a wrong table number would still compile and run but
      ' bind the view column to the wrong child table.
      _SENIODTBER_VALUEColumn = New ModelColumn(Of String, String)("SENIODTBER_VALUE", parentTable02.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIODTBER_VALUEColumn)
      _SENIODTBER_VALUEFICColumn = New ModelColumn(Of String, String)("SENIODTBER_VALUEFIC", parentTable02.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIODTBER_VALUEFICColumn)
      _SENIODTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SENIODTBER_VALUEQMODE", parentTable02.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIODTBER_VALUEQMODEColumn)
      _SENIODTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SENIODTBER_VALUEINFOCONDPARAM", parentTable02.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIODTBER_VALUEINFOCONDPARAMColumn)
      _SENIODTBER_VALUEDBColumn = New ModelColumn(Of String, String)("SENIODTBER_VALUEDB", parentTable02.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIODTBER_VALUEDBColumn)
      ' The third group; all five columns read from parentTable03.
      _SENIOLDBER_VALUEColumn = New ModelColumn(Of String, String)("SENIOLDBER_VALUE", parentTable03.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOLDBER_VALUEColumn)
      _SENIOLDBER_VALUEFICColumn = New ModelColumn(Of String, String)("SENIOLDBER_VALUEFIC", parentTable03.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOLDBER_VALUEFICColumn)
      _SENIOLDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SENIOLDBER_VALUEQMODE", parentTable03.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOLDBER_VALUEQMODEColumn)
      _SENIOLDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SENIOLDBER_VALUEINFOCONDPARAM", parentTable03.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOLDBER_VALUEINFOCONDPARAMColumn)
      _SENIOLDBER_VALUEDBColumn = New ModelColumn(Of String, String)("SENIOLDBER_VALUEDB", parentTable03.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOLDBER_VALUEDBColumn)
      ' The fourth group; all five columns read from parentTable04.
      _SENIOTEILBER_VALUEColumn = New ModelColumn(Of String, String)("SENIOTEILBER_VALUE", parentTable04.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOTEILBER_VALUEColumn)
      _SENIOTEILBER_VALUEFICColumn = New ModelColumn(Of String, String)("SENIOTEILBER_VALUEFIC", parentTable04.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOTEILBER_VALUEFICColumn)
      _SENIOTEILBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SENIOTEILBER_VALUEQMODE", parentTable04.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOTEILBER_VALUEQMODEColumn)
      _SENIOTEILBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SENIOTEILBER_VALUEINFOCONDPARAM", parentTable04.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOTEILBER_VALUEINFOCONDPARAMColumn)
      _SENIOTEILBER_VALUEDBColumn = New ModelColumn(Of String, String)("SENIOTEILBER_VALUEDB", parentTable04.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOTEILBER_VALUEDBColumn)
      ' The fifth group; all five columns read from parentTable05.
      _SENIOAUSWOBER_VALUEColumn = New ModelColumn(Of String, String)("SENIOAUSWOBER_VALUE", parentTable05.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOAUSWOBER_VALUEColumn)
      _SENIOAUSWOBER_VALUEFICColumn = New ModelColumn(Of String, String)("SENIOAUSWOBER_VALUEFIC", parentTable05.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOAUSWOBER_VALUEFICColumn)
      _SENIOAUSWOBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SENIOAUSWOBER_VALUEQMODE", parentTable05.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOAUSWOBER_VALUEQMODEColumn)
      _SENIOAUSWOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SENIOAUSWOBER_VALUEINFOCONDPARAM", parentTable05.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOAUSWOBER_VALUEINFOCONDPARAMColumn)
      _SENIOAUSWOBER_VALUEDBColumn = New ModelColumn(Of String, String)("SENIOAUSWOBER_VALUEDB", parentTable05.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOAUSWOBER_VALUEDBColumn)
      ' The sixth group; all five columns read from parentTable06.
      _SENIOANMDTBER_VALUEColumn = New ModelColumn(Of String, String)("SENIOANMDTBER_VALUE", parentTable06.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOANMDTBER_VALUEColumn)
      _SENIOANMDTBER_VALUEFICColumn = New ModelColumn(Of String, String)("SENIOANMDTBER_VALUEFIC", parentTable06.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOANMDTBER_VALUEFICColumn)
      _SENIOANMDTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SENIOANMDTBER_VALUEQMODE", parentTable06.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOANMDTBER_VALUEQMODEColumn)
      _SENIOANMDTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SENIOANMDTBER_VALUEINFOCONDPARAM", parentTable06.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOANMDTBER_VALUEINFOCONDPARAMColumn)
      _SENIOANMDTBER_VALUEDBColumn = New ModelColumn(Of String, String)("SENIOANMDTBER_VALUEDB", parentTable06.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOANMDTBER_VALUEDBColumn)
      ' The seventh group; all five columns read from parentTable07.
      _SENIOANMAZBER_VALUEColumn = New ModelColumn(Of String, String)("SENIOANMAZBER_VALUE", parentTable07.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOANMAZBER_VALUEColumn)
      _SENIOANMAZBER_VALUEFICColumn = New ModelColumn(Of String, String)("SENIOANMAZBER_VALUEFIC", parentTable07.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOANMAZBER_VALUEFICColumn)
      _SENIOANMAZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SENIOANMAZBER_VALUEQMODE", parentTable07.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOANMAZBER_VALUEQMODEColumn)
      _SENIOANMAZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SENIOANMAZBER_VALUEINFOCONDPARAM", parentTable07.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOANMAZBER_VALUEINFOCONDPARAMColumn)
      _SENIOANMAZBER_VALUEDBColumn = New ModelColumn(Of String, String)("SENIOANMAZBER_VALUEDB", parentTable07.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOANMAZBER_VALUEDBColumn)
      ' The eighth group; all five columns read from parentTable08.
      _SENIOPRIDTBER_VALUEColumn = New ModelColumn(Of String, String)("SENIOPRIDTBER_VALUE", parentTable08.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOPRIDTBER_VALUEColumn)
      _SENIOPRIDTBER_VALUEFICColumn = New ModelColumn(Of String, String)("SENIOPRIDTBER_VALUEFIC", parentTable08.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOPRIDTBER_VALUEFICColumn)
      _SENIOPRIDTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SENIOPRIDTBER_VALUEQMODE", parentTable08.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOPRIDTBER_VALUEQMODEColumn)
      _SENIOPRIDTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SENIOPRIDTBER_VALUEINFOCONDPARAM", parentTable08.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_SENIOPRIDTBER_VALUEINFOCONDPARAMColumn)
      _SENIOPRIDTBER_VALUEDBColumn = New ModelColumn(Of String, String)("SENIOPRIDTBER_VALUEDB", parentTable08.VALUEDBColumn, Nothing, Nothing)
      ' This is the last add. Each of the forty fields assigned above comes from New, so once this
      ' method finishes none of them is Nothing.
      Me.Columns.Add(_SENIOPRIDTBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Returns the field set in CreateColumns. Before that method runs, this property and all the
    ''' other column properties return Nothing.
    ''' </summary>
    Public ReadOnly Property SENIOAZBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        ' The getter returns the field as it stands. It never calls CreateColumns itself.
        Return _SENIOAZBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOAZBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOAZBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property SENIOAZBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOAZBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOAZBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOAZBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property SENIOAZBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOAZBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property SENIODTBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        ' The row view's SENIODTBER_VALUE property reads this on every get and every set.
        Return _SENIODTBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property SENIODTBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIODTBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property SENIODTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIODTBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property SENIODTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIODTBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property SENIODTBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIODTBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property SENIOLDBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOLDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOLDBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOLDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property SENIOLDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOLDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOLDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOLDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property SENIOLDBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        ' Like the other column properties, this one has no setter, so callers cannot replace the
        ' column through it.
        Return _SENIOLDBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property SENIOTEILBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOTEILBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOTEILBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOTEILBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property SENIOTEILBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOTEILBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOTEILBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOTEILBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property SENIOTEILBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOTEILBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property SENIOAUSWOBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOAUSWOBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOAUSWOBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOAUSWOBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property SENIOAUSWOBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOAUSWOBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOAUSWOBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOAUSWOBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property SENIOAUSWOBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOAUSWOBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property SENIOANMDTBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOANMDTBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOANMDTBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOANMDTBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property SENIOANMDTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOANMDTBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOANMDTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOANMDTBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property SENIOANMDTBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        ' This returns the view column bound to the SENIOANMDTBER code column, the value
        ' BV_SENIOAZBERRow exposes as SENIOANMDT.
        Return _SENIOANMDTBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property SENIOANMAZBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOANMAZBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOANMAZBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOANMAZBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property SENIOANMAZBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOANMAZBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOANMAZBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOANMAZBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property SENIOANMAZBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOANMAZBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property SENIOPRIDTBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOPRIDTBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOPRIDTBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOPRIDTBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property SENIOPRIDTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOPRIDTBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property SENIOPRIDTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _SENIOPRIDTBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property SENIOPRIDTBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        ' This is the last of the forty column properties. The row view's SENIOPRIDTBER_VALUEDB
        ' reads it for both get and set.
        Return _SENIOPRIDTBER_VALUEDBColumn
      End Get
    End Property


    ''' <summary>
    ''' Row views wrap only BV_SENIOAZBERRow. The DirectCast throws for an inner row of any other
    ''' type.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      ' Me is passed so that the new row view's _container is this view. Every row view property
      ' casts _container back to BV_SENIOAZBERView to find its column.
      Return New BV_SENIOAZBERRowView(Me, DirectCast(innerRow, BV_SENIOAZBERTable.BV_SENIOAZBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' The view reports its row view type, while the table's RowType reports BV_SENIOAZBERRow.
        ' The view's NewRow wraps the latter in the former.
        Return GetType(BV_SENIOAZBERRowView)
      End Get
    End Property


    ''' <summary>
    ''' The reference table of a record. Each row holds IDX, its own PKEY and REFPKEY, and owns
    ''' eight child tables with one coded entry each, all linked through PKEY.
    ''' </summary>
    Public Class BV_SENIOAZBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' IDX defaults to 0. PKEY and REFPKEY default to Nothing, though InitRow fills PKEY on every
      ''' new row.
      ''' </summary>
      Public Readonly IDXColumn As ModelColumn(Of Integer)
      Public Readonly PKEYColumn As ModelColumn(Of String)
      Public Readonly REFPKEYColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Used only by Clone. It creates the three key columns but no child tables and no relations.
      ''' </summary>
      Protected Sub New()
        ' No parent table is passed here, unlike the public constructor, which passes the P5AKTE
        ' table.
        MyBase.New("BV_SENIOAZBER")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        ' PKEY is flagged as the primary key. InitRow writes to PrimaryKeyColumn, which is
        ' expected to resolve to this column.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        ' AddColumns reads the three fields, so it must run after they are assigned.
        AddColumns()
        ' In both constructors InitClass comes after AddColumns, so it runs with the key columns
        ' already in Columns.
        InitClass()
      End Sub

      ''' <summary>
      ''' Order matters in this constructor. Columns come first so PKEY exists, then child tables,
      ''' then relations: CreateRelation resolves each child's REFPKEY column by table name, so the
      ''' child tables must already exist.
      ''' </summary>
      Public Sub New(parentTable As P5AKTEView.P5AKTETable)
        ' The same "BV_SENIOAZBER" string is the prefix of all eight relation names below.
        MyBase.New("BV_SENIOAZBER", parentTable)

        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        AddColumns()
        ' The child tables are built after AddColumns, so this table already has its PKEY column
        ' when each child is attached to it.
        CreateChildTables()
        ' Links this table's PKEY to REFPKEY in each of the eight child tables. The relation name
        ' is "BV_SENIOAZBER_" plus the child table name. The child name must match the name each
        ' child passes to its base constructor.
        CreateRelation("BV_SENIOAZBER_SENIOAZBER", Columns.Column("PKEY"), Column("SENIOAZBER", "REFPKEY"), True)
        ' Columns.Column("PKEY") finds the parent column by the name given above. Renaming that
        ' string would break all eight relations at once.
        CreateRelation("BV_SENIOAZBER_SENIODTBER", Columns.Column("PKEY"), Column("SENIODTBER", "REFPKEY"), True)
        CreateRelation("BV_SENIOAZBER_SENIOLDBER", Columns.Column("PKEY"), Column("SENIOLDBER", "REFPKEY"), True)
        CreateRelation("BV_SENIOAZBER_SENIOTEILBER", Columns.Column("PKEY"), Column("SENIOTEILBER", "REFPKEY"), True)
        CreateRelation("BV_SENIOAZBER_SENIOAUSWOBER", Columns.Column("PKEY"), Column("SENIOAUSWOBER", "REFPKEY"), True)
        CreateRelation("BV_SENIOAZBER_SENIOANMDTBER", Columns.Column("PKEY"), Column("SENIOANMDTBER", "REFPKEY"), True)
        CreateRelation("BV_SENIOAZBER_SENIOANMAZBER", Columns.Column("PKEY"), Column("SENIOANMAZBER", "REFPKEY"), True)
        ' This is the last relation. The eight calls use the same child order as CreateChildTables
        ' and as the view's column groups.
        CreateRelation("BV_SENIOAZBER_SENIOPRIDTBER", Columns.Column("PKEY"), Column("SENIOPRIDTBER", "REFPKEY"), True)
        ' InitClass runs only once the columns, child tables and relations all exist.
        InitClass()
      End Sub

      ''' <summary>
      ''' The copy is built through the protected constructor. It gets the three key columns plus
      ''' copied expressions and extended properties. No rows, child tables or relations are carried
      ''' over.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Clone can call the protected constructor because it runs inside the class. The copy
        ' therefore has no parent table either.
        Dim result As ObroFen.Data.ModelTable = New BV_SENIOAZBERTable()
        ' Expressions are copied first and extended properties second, each into the new table's
        ' own collection through CopyTo.
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' Column order here is IDX, PKEY, REFPKEY. The child tables use PKEY, REFPKEY, IDX instead.
      ''' </summary>
      Protected Sub AddColumns()

        ' Both constructors call this one method, so a full build and a clone end up with the same
        ' columns in the same order.
        Me.Columns.Add(IDXColumn)

        Me.Columns.Add(PKEYColumn)

        Me.Columns.Add(REFPKEYColumn)
      End Sub

      ''' <summary>
      ''' The instances are not kept in a field. Each constructor receives Me, and later lookups by
      ''' name (CreateRelation, GetSafeChildTableProperties, the view's _tables) depend on that
      ''' link. Renaming a child table means changing those string lookups too.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' CreateChildTables is Overridable. An override must still create tables under these eight
        ' names, because the CreateRelation calls in the constructor look them up by name right
        ' after this method returns.
        Dim childTable As ObroFen.Data.ModelTable

        ' This is the first child. The same order recurs in the relations and in the view's column
        ' groups.
        childTable = New SENIOAZBERTable(Me)

        childTable = New SENIODTBERTable(Me)

        childTable = New SENIOLDBERTable(Me)

        childTable = New SENIOTEILBERTable(Me)

        childTable = New SENIOAUSWOBERTable(Me)

        childTable = New SENIOANMDTBERTable(Me)

        childTable = New SENIOANMAZBERTable(Me)

        ' This is the last child. Once it exists, all eight tables that the relations look up are
        ' in place.
        childTable = New SENIOPRIDTBERTable(Me)
      End Sub

      ''' <summary>
      ''' Picks the view constructor from the runtime type of parentRow. With no parent row the view
      ''' is rooted on this table. Any other parent type falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          ' A Nothing parent gives a view over this whole table. parentRelation is not passed on
          ' in this branch, whatever it holds.
          Return New BV_SENIOAZBERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          ' The DirectCast repeats the TypeOf test just above, so it cannot throw. The relation
          ' goes to the view unchanged.
          Return New BV_SENIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Return New BV_SENIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is BV_SENIOAZBERRowView Then
          ' A row view of this same kind can be the parent, so a BV_SENIOAZBERView can sit under a
          ' BV_SENIOAZBER row view.
          Return New BV_SENIOAZBERView(DirectCast(parentRow, BV_SENIOAZBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_SENIOAZBERTable.BV_SENIOAZBERRow Then
          Return New BV_SENIOAZBERView(DirectCast(parentRow, BV_SENIOAZBERTable.BV_SENIOAZBERRow), parentRelation)
        End If
        ' This is reached only when parentRow is set but matches none of the four types. The base
        ' implementation then decides what to return.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Seeds the primary key with the row's RowIdentifier. Callers that need a different key,
        ' like the child accessors, overwrite it after NewRow.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        ' The same row instance comes back, so NewRow can return InitRow's result directly.
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Me becomes the row's container, which every typed property later casts back. InitRow
        ' fills PKEY, but the row is not added to the table here; the caller must do that.
        Return InitRow(New BV_SENIOAZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          ' NewRow and RowType agree on BV_SENIOAZBERRow, and the view's NewRow casts its inner
          ' row to the same type.
          Return GetType(BV_SENIOAZBERRow)
        End Get
      End Property

      ''' <summary>
      ''' This table is marked as a reference table, while its eight children report
      ''' BaseTableThinData.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.BaseTableReferences
        End Get
      End Property


      ''' <summary>
      ''' A typed row. Besides its own three columns it gives each entry a child row accessor, a
      ''' code property and a description property.
      ''' </summary>
      Public Class BV_SENIOAZBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BV_SENIOAZBERTable)
          ' The table passed here becomes the container that every property below reads its column
          ' from.
          MyBase.New(table)
        End Sub

        Public Property IDX() As Integer
          Get
            ' The row must belong to a BV_SENIOAZBERTable. DirectCast throws if _container is of
            ' another type.
            Return Me.Get(Of Integer)(DirectCast(_container, BV_SENIOAZBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            ' IDX is an Integer column, so a new row reads 0, its default, until this setter runs.
            Me.Set(Of Integer)(DirectCast(_container, BV_SENIOAZBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERTable).PKEYColumn)
          End Get
          Set(value As String)
            ' This setter changes only this row. REFPKEY in the eight child tables stays as it
            ' was.
            Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            ' REFPKEY starts as Nothing. Within this class nothing assigns it except this setter.
            Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERTable).REFPKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Reading this property can add a row. It looks up the child by REFPKEY = this row's PKEY
        ''' and returns the first match. If there is no match, it creates, links and adds a new
        ''' child row. Even read-only callers such as SENIOAZ or SENIOAZ_DESC therefore insert a row
        ''' on first access.
        ''' </summary>
        Public ReadOnly Property SENIOAZBER_Row() As SENIOAZBERTable.SENIOAZBERRow
          Get
            ' Only the Count and the first item of this collection are used.
            Dim childRows As ModelRowCollection
            ' The name passed is the one SENIOAZBERTable gives its base constructor. The
            ' DirectCast throws if the table found has another type.
            Dim childContainer As SENIOAZBERTable = DirectCast(GetSafeChildTableProperties("SENIOAZBER"), SENIOAZBERTable)
            ' Looks up rows through the child table's index on REFPKEY. The key array holds one
            ' value to match that single-column index.
            childRows = childContainer.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childContainer.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' With several children on the same REFPKEY, only the first row the index returns is
            ' used. The others are never read or written through this row.
            If childRows.Count <> 0 Then
              ' The cast expects a row created by SENIOAZBERTable.NewRow.
              Return DirectCast(childRows(0), SENIOAZBERTable.SENIOAZBERRow)
            End If
            ' NewRow runs InitRow, which sets PKEY to RowIdentifier. The next line replaces that
            ' key with a GUID, so child keys never take the RowIdentifier value.
            Dim result As SENIOAZBERTable.SENIOAZBERRow = DirectCast(childContainer.NewRow(), SENIOAZBERTable.SENIOAZBERRow)
            ' The "N" format gives 32 hex digits with no hyphens or braces. This is the child's
            ' own key and is unrelated to the parent key.
            result.PKEY = Guid.NewGuid().ToString("N")
            ' The link is the parent's PKEY at this moment. If the parent's PKEY changes later,
            ' the old child stays on the old value, and the next access finds nothing and adds a
            ' second child.
            result.REFPKEY = Me.PKEY
            ' REFPKEY is set before AddRow, so the row enters the table already linked to this
            ' parent.
            childContainer.AddRow(result)
            ' The new row is returned directly, so a setter such as SENIOAZ can write into it
            ' within the same With block.
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Exposes the entry's code, which is held in VALUEDB. The description lives in VALUE and
        ''' is read through SENIOAZ_DESC.
        ''' </summary>
        Public Property SENIOAZ() As String
          Get
            ' Example: on a parent with no child yet, the first read adds a child and returns
            ' Nothing, the VALUEDB default.
            Return SENIOAZBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates SENIOAZBER_Row once. The comparison and both writes act on one child
            ' row, and the lookup runs once instead of three times.
            With SENIOAZBER_Row
              ' The write is skipped when Compare.String treats the values as equal. Setting the
              ' same code again therefore keeps whatever description VALUE already holds. The
              ' child row is still created by SENIOAZBER_Row even when nothing is written.
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' Example: with VALUEDB "A" and VALUE "Alpha", setting "B" leaves VALUEDB "B" and
                ' VALUE "B", so the text "Alpha" is replaced.
                .VALUEDB = value
                ' VALUE is overwritten with the code itself. Until something else fills in the
                ' description, SENIOAZ_DESC returns the code.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reads the description column VALUE, not the code. Like every accessor on this entry, it
        ''' creates the child row if none exists yet.
        ''' </summary>
        Public ReadOnly Property SENIOAZ_DESC() As String
          Get
            Return SENIOAZBER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Same get-or-create pattern as SENIOAZBER_Row. Reading it adds a linked SENIODTBER row
        ''' when none exists for this PKEY.
        ''' </summary>
        Public ReadOnly Property SENIODTBER_Row() As SENIODTBERTable.SENIODTBERRow
          Get
            Dim childRows As ModelRowCollection
            ' "SENIODTBER" must match the name SENIODTBERTable passes to its base constructor for
            ' this lookup to reach that table. A table of another type makes the DirectCast throw.
            Dim childContainer As SENIODTBERTable = DirectCast(GetSafeChildTableProperties("SENIODTBER"), SENIODTBERTable)
            ' The key is this row's PKEY at the moment of the call, so the result follows whatever
            ' PKEY holds now.
            childRows = childContainer.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childContainer.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              ' When there are several matches only the first is used, as in SENIOAZBER_Row.
              Return DirectCast(childRows(0), SENIODTBERTable.SENIODTBERRow)
            End If
            ' NewRow builds and seeds the row but does not add it. The row joins the table only at
            ' AddRow below.
            Dim result As SENIODTBERTable.SENIODTBERRow = DirectCast(childContainer.NewRow(), SENIODTBERTable.SENIODTBERRow)
            ' Each new SENIODTBER child gets its own 32-digit key, unrelated to the parent's key.
            result.PKEY = Guid.NewGuid().ToString("N")
            ' This assignment is what lets the index lookup above match the row against this
            ' parent's PKEY later.
            result.REFPKEY = Me.PKEY
            childContainer.AddRow(result)
            Return result
          End Get
        End Property

        ''' <summary>
        ''' The code in VALUEDB. The setter also copies the code into VALUE, and writes only when
        ''' Compare.String sees a difference.
        ''' </summary>
        Public Property SENIODT() As String
          Get
            ' This reads the code. On first access it adds the child row, whose VALUEDB is
            ' Nothing.
            Return SENIODTBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates SENIODTBER_Row once, so the check and both writes use one row.
            With SENIODTBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' Example: if VALUEDB already holds "X" and Compare.String treats the new "X" as
                ' equal, nothing is written. Any value it treats as different goes into both
                ' VALUEDB and VALUE.
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property SENIODT_DESC() As String
          Get
            ' Right after a setter call on SENIODT this equals the code. It stays that way until
            ' VALUE is written directly.
            Return SENIODTBER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Same get-or-create pattern as SENIOAZBER_Row. Reading it adds a linked SENIOLDBER row
        ''' when none exists for this PKEY.
        ''' </summary>
        Public ReadOnly Property SENIOLDBER_Row() As SENIOLDBERTable.SENIOLDBERRow
          Get
            Dim childRows As ModelRowCollection
            ' The lookup name "SENIOLDBER" ties this accessor to the table built third in
            ' CreateChildTables.
            Dim childContainer As SENIOLDBERTable = DirectCast(GetSafeChildTableProperties("SENIOLDBER"), SENIOLDBERTable)
            ' This uses the same single-column index on REFPKEY, searched with this row's current
            ' PKEY.
            childRows = childContainer.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childContainer.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              ' The first match is returned without checking whether others exist.
              Return DirectCast(childRows(0), SENIOLDBERTable.SENIOLDBERRow)
            End If
            ' The child table's InitRow seeds PKEY here with RowIdentifier, and the next line
            ' replaces it.
            Dim result As SENIOLDBERTable.SENIOLDBERRow = DirectCast(childContainer.NewRow(), SENIOLDBERTable.SENIOLDBERRow)
            result.PKEY = Guid.NewGuid().ToString("N")
            ' This copies the parent key as it is now. Later changes to this row's PKEY are not
            ' followed.
            result.REFPKEY = Me.PKEY
            ' AddRow is the step that puts the row into the child table; until then the row is
            ' only built.
            childContainer.AddRow(result)
            Return result
          End Get
        End Property

        ''' <summary>
        ''' The code in VALUEDB. The setter also copies the code into VALUE, and writes only when
        ''' Compare.String sees a difference.
        ''' </summary>
        Public Property SENIOLD() As String
          Get
            ' On a new parent, reading this getter creates the child row as a side effect.
            Return SENIOLDBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' The With target is evaluated once and serves the comparison and both writes.
            With SENIOLDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' The code and the description get the same value, so SENIOLD_DESC then returns
                ' the code.
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property SENIOLD_DESC() As String
          Get
            ' This reads VALUE, which the SENIOLD setter last set to the code unless something has
            ' written VALUE since.
            Return SENIOLDBER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Same get-or-create pattern as SENIOAZBER_Row. Reading it adds a linked SENIOTEILBER row
        ''' when none exists for this PKEY.
        ''' </summary>
        Public ReadOnly Property SENIOTEILBER_Row() As SENIOTEILBERTable.SENIOTEILBERRow
          Get
            Dim childRows As ModelRowCollection
            ' "SENIOTEILBER" is the name SENIOTEILBERTable passes to its base constructor, and the
            ' cast expects that class.
            Dim childContainer As SENIOTEILBERTable = DirectCast(GetSafeChildTableProperties("SENIOTEILBER"), SENIOTEILBERTable)
            ' The key array holds exactly one value because the index covers only REFPKEY.
            childRows = childContainer.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childContainer.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              ' An existing child is returned without any of its columns being touched.
              Return DirectCast(childRows(0), SENIOTEILBERTable.SENIOTEILBERRow)
            End If
            ' This is a fresh row from the child table, seeded by its InitRow but not yet added.
            Dim result As SENIOTEILBERTable.SENIOTEILBERRow = DirectCast(childContainer.NewRow(), SENIOTEILBERTable.SENIOTEILBERRow)
            ' The seeded key is replaced by a new GUID in the "N" format.
            result.PKEY = Guid.NewGuid().ToString("N")
            ' REFPKEY gets the parent's current PKEY, which is the value the lookup above searches
            ' for.
            result.REFPKEY = Me.PKEY
            childContainer.AddRow(result)
            Return result
          End Get
        End Property

        ''' <summary>
        ''' The code in VALUEDB. The setter also copies the code into VALUE, and writes only when
        ''' Compare.String sees a difference.
        ''' </summary>
        Public Property SENIOTEIL() As String
          Get
            ' This is the code of the fourth entry. The first read on a parent adds the child row.
            Return SENIOTEILBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' One child lookup serves the comparison and both writes below.
            With SENIOTEILBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' This is reached only when Compare.String reports a difference, and VALUE gets
                ' the same value on the next line.
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property SENIOTEIL_DESC() As String
          Get
            ' This is the description of the fourth entry. It equals the code right after
            ' SENIOTEIL is set.
            Return SENIOTEILBER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Same get-or-create pattern as SENIOAZBER_Row. Reading it adds a linked SENIOAUSWOBER row
        ''' when none exists for this PKEY.
        ''' </summary>
        Public ReadOnly Property SENIOAUSWOBER_Row() As SENIOAUSWOBERTable.SENIOAUSWOBERRow
          Get
            Dim childRows As ModelRowCollection
            ' "SENIOAUSWOBER" must be the name that SENIOAUSWOBERTable gives its base constructor.
            Dim childContainer As SENIOAUSWOBERTable = DirectCast(GetSafeChildTableProperties("SENIOAUSWOBER"), SENIOAUSWOBERTable)
            ' Example: with PKEY "K1" this asks the index for rows whose REFPKEY is "K1". A child
            ' linked to any other key is not returned.
            childRows = childContainer.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childContainer.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              ' The first of the matching rows is returned.
              Return DirectCast(childRows(0), SENIOAUSWOBERTable.SENIOAUSWOBERRow)
            End If
            ' The new row comes from the child table's NewRow, so its PKEY starts as
            ' RowIdentifier.
            Dim result As SENIOAUSWOBERTable.SENIOAUSWOBERRow = DirectCast(childContainer.NewRow(), SENIOAUSWOBERTable.SENIOAUSWOBERRow)
            ' This is the child's own key. Nothing in this accessor compares it with the parent's
            ' key.
            result.PKEY = Guid.NewGuid().ToString("N")
            ' Example: parent PKEY "K1" gives a child with REFPKEY "K1", the value the lookup
            ' above searches with.
            result.REFPKEY = Me.PKEY
            ' The row is added only after both keys are set.
            childContainer.AddRow(result)
            Return result
          End Get
        End Property

        ''' <summary>
        ''' The code in VALUEDB. The setter also copies the code into VALUE, and writes only when
        ''' Compare.String sees a difference.
        ''' </summary>
        Public Property SENIOAUSWO() As String
          Get
            ' This is the code of the fifth entry, read from VALUEDB of the linked child.
            Return SENIOAUSWOBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates SENIOAUSWOBER_Row once for the whole block.
            With SENIOAUSWOBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' VALUEDB and VALUE are written together, so the two columns hold the same text
                ' afterwards.
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property SENIOAUSWO_DESC() As String
          Get
            ' This is the description of the fifth entry, taken from VALUE of the same child row
            ' the code comes from.
            Return SENIOAUSWOBER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Same get-or-create pattern as SENIOAZBER_Row. Reading it adds a linked SENIOANMDTBER row
        ''' when none exists for this PKEY.
        ''' </summary>
        Public ReadOnly Property SENIOANMDTBER_Row() As SENIOANMDTBERTable.SENIOANMDTBERRow
          Get
            Dim childRows As ModelRowCollection
            ' The cast to SENIOANMDTBERTable fails with an exception if the name resolves to a
            ' table of another class.
            Dim childContainer As SENIOANMDTBERTable = DirectCast(GetSafeChildTableProperties("SENIOANMDTBER"), SENIOANMDTBERTable)
            ' The index is built over REFPKEY alone and is queried with the parent's PKEY.
            childRows = childContainer.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childContainer.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              ' Any further matches for the same PKEY are ignored.
              Return DirectCast(childRows(0), SENIOANMDTBERTable.SENIOANMDTBERRow)
            End If
            Dim result As SENIOANMDTBERTable.SENIOANMDTBERRow = DirectCast(childContainer.NewRow(), SENIOANMDTBERTable.SENIOANMDTBERRow)
            ' Each accessor call that reaches this point creates a new 32-digit key, so two
            ' created children never share a PKEY value from here.
            result.PKEY = Guid.NewGuid().ToString("N")
            ' This copies the parent's key so that the row is found on the next lookup for this
            ' PKEY.
            result.REFPKEY = Me.PKEY
            ' The row enters the table only here.
            childContainer.AddRow(result)
            Return result
          End Get
        End Property

        ''' <summary>
        ''' The code in VALUEDB. The setter also copies the code into VALUE, and writes only when
        ''' Compare.String sees a difference.
        ''' </summary>
        Public Property SENIOANMDT() As String
          Get
            ' This is the code of the sixth entry. First access on a parent adds its child row.
            Return SENIOANMDTBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' The With block looks the child row up once.
            With SENIOANMDTBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' This writes the code, and the next line copies it into VALUE.
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property SENIOANMDT_DESC() As String
          Get
            ' This returns VALUE of the sixth entry, the code itself unless VALUE was written
            ' separately after SENIOANMDT was set.
            Return SENIOANMDTBER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Same get-or-create pattern as SENIOAZBER_Row. Reading it adds a linked SENIOANMAZBER row
        ''' when none exists for this PKEY.
        ''' </summary>
        Public ReadOnly Property SENIOANMAZBER_Row() As SENIOANMAZBERTable.SENIOANMAZBERRow
          Get
            Dim childRows As ModelRowCollection
            ' This lookup by "SENIOANMAZBER" depends on the child's constructor name, not on the
            ' order the tables were built in.
            Dim childContainer As SENIOANMAZBERTable = DirectCast(GetSafeChildTableProperties("SENIOANMAZBER"), SENIOANMAZBERTable)
            ' The single key value matches the one-column index on REFPKEY.
            childRows = childContainer.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childContainer.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              ' An existing child is returned as is.
              Return DirectCast(childRows(0), SENIOANMAZBERTable.SENIOANMAZBERRow)
            End If
            ' This is a new, seeded row of the seventh child table, not yet added.
            Dim result As SENIOANMAZBERTable.SENIOANMAZBERRow = DirectCast(childContainer.NewRow(), SENIOANMAZBERTable.SENIOANMAZBERRow)
            result.PKEY = Guid.NewGuid().ToString("N")
            ' The child is linked to this parent by copying PKEY into REFPKEY.
            result.REFPKEY = Me.PKEY
            childContainer.AddRow(result)
            Return result
          End Get
        End Property

        ''' <summary>
        ''' The code in VALUEDB. The setter also copies the code into VALUE, and writes only when
        ''' Compare.String sees a difference.
        ''' </summary>
        Public Property SENIOANMAZ() As String
          Get
            ' This is the code of the seventh entry.
            Return SENIOANMAZBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' The child row is looked up once for the check and both writes.
            With SENIOANMAZBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' This runs only when Compare.String sees a difference; VALUE follows with the
                ' same text.
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property SENIOANMAZ_DESC() As String
          Get
            ' This is the description of the seventh entry; right after SENIOANMAZ is set it
            ' equals the code.
            Return SENIOANMAZBER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Same get-or-create pattern as SENIOAZBER_Row. Reading it adds a linked SENIOPRIDTBER row
        ''' when none exists for this PKEY.
        ''' </summary>
        Public ReadOnly Property SENIOPRIDTBER_Row() As SENIOPRIDTBERTable.SENIOPRIDTBERRow
          Get
            Dim childRows As ModelRowCollection
            ' "SENIOPRIDTBER" is the last of the eight names and must match SENIOPRIDTBERTable's
            ' base constructor call.
            Dim childContainer As SENIOPRIDTBERTable = DirectCast(GetSafeChildTableProperties("SENIOPRIDTBER"), SENIOPRIDTBERTable)
            ' The lookup key is the parent's PKEY at the time of this call.
            childRows = childContainer.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childContainer.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              ' Only the first matching row is ever returned by this accessor.
              Return DirectCast(childRows(0), SENIOPRIDTBERTable.SENIOPRIDTBERRow)
            End If
            ' NewRow seeds PKEY with RowIdentifier but leaves the row outside the table.
            Dim result As SENIOPRIDTBERTable.SENIOPRIDTBERRow = DirectCast(childContainer.NewRow(), SENIOPRIDTBERTable.SENIOPRIDTBERRow)
            ' The child's key becomes a new GUID without hyphens or braces.
            result.PKEY = Guid.NewGuid().ToString("N")
            ' The link to this parent is made through REFPKEY.
            result.REFPKEY = Me.PKEY
            ' The linked row is added to the child table.
            childContainer.AddRow(result)
            ' The caller receives the row just added, so the SENIOPRIDT setter can write into it
            ' at once.
            Return result
          End Get
        End Property

        ''' <summary>
        ''' The code in VALUEDB. The setter also copies the code into VALUE, and writes only when
        ''' Compare.String sees a difference.
        ''' </summary>
        Public Property SENIOPRIDT() As String
          Get
            ' This is the code of the eighth entry. Reading it on a new parent adds the child row.
            Return SENIOPRIDTBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' The With expression is evaluated once.
            With SENIOPRIDTBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' This is written only on a difference, and VALUE gets the same value next.
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property SENIOPRIDT_DESC() As String
          Get
            ' This is the description of the eighth entry. Like the other seven _DESC properties,
            ' it has no setter on this row.
            Return SENIOPRIDTBER_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table for one coded entry. Rows link to the owning BV_SENIOAZBER row through REFPKEY,
    ''' and the row accessor expects at most one row per parent key. VALUEDB holds the code and
    ''' VALUE the description.
    ''' </summary>
    Public Class SENIOAZBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the child row's own key. InitRow seeds it with RowIdentifier, and the parent
      ''' accessor then overwrites it with a GUID string.
      ''' </summary>
      Public Readonly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' REFPKEY holds the owning BV_SENIOAZBER row's PKEY. Both the parent's relation and its
      ''' index lookup work on this column.
      ''' </summary>
      Public Readonly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX defaults to 0. The view projects none of the key columns, only the five value columns.
      ''' </summary>
      Public Readonly IDXColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' VALUE holds the description, and the parent's SENIOAZ setter overwrites it with the code.
      ''' </summary>
      Public Readonly VALUEColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are not touched by the parent's SENIOAZ
      ''' setter. They are written through their own row properties or through the view columns.
      ''' </summary>
      Public Readonly VALUEFICColumn As ModelColumn(Of String)
      Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUEDB holds the code that the parent reads as SENIOAZ and compares against in its
      ''' setter.
      ''' </summary>
      Public Readonly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Used only by Clone. It builds the same columns as the public constructor but has no parent
      ''' table.
      ''' </summary>
      Protected Sub New()
        ' The name is the same as in the public constructor, so a clone keeps the name that the
        ' lookups rely on.
        MyBase.New("SENIOAZBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' AddColumns reads the fields assigned above, so it has to come after them.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The name "SENIOAZBER" passed here is the key the parent's CreateRelation, the row accessor
      ''' and the view's CreateColumns use to find this table.
      ''' </summary>
      Public Sub New(parentTable As BV_SENIOAZBERTable)
        MyBase.New("SENIOAZBER", parentTable)

        ' PKEY is flagged as primary key; it is the column InitRow is expected to fill through
        ' PrimaryKeyColumn.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        ' InitClass runs once all eight columns are in Columns.
        InitClass()
      End Sub

      ''' <summary>
      ''' The copy has this table's columns, expressions and extended properties. Rows and the
      ''' parent link are not carried over.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The protected constructor passes no parent table, so the copy is not attached to a
        ' BV_SENIOAZBER table.
        Dim result As ObroFen.Data.ModelTable = New SENIOAZBERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      Protected Sub AddColumns()

        ' The column order is PKEY, REFPKEY, IDX, then the five value columns in the order the
        ' view projects them.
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
      ''' New rows start with PKEY = RowIdentifier. The parent row accessor overwrites it with a
      ''' GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        ' The same row is returned, and NewRow hands it straight back.
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' This builds a SENIOAZBERRow, the type the parent's SENIOAZBER_Row casts to, and seeds
        ' its key. It does not add the row to the table.
        Return InitRow(New SENIOAZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          ' This agrees with the type NewRow creates.
          Return GetType(SENIOAZBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.BaseTableThinData
        End Get
      End Property


      ''' <summary>
      ''' A typed row over the eight columns. Each property casts _container to SENIOAZBERTable, so
      ''' the row must belong to that table.
      ''' </summary>
      Public Class SENIOAZBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' NewRow passes Me here, so the rows it creates belong to this table.
        ''' </summary>
        Public Sub New(table As SENIOAZBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAZBERTable).PKEYColumn)
          End Get
          Set(value As String)
            ' The parent link does not use this column, so changing it leaves the row attached to
            ' the same parent.
            Me.Set(Of String)(DirectCast(_container, SENIOAZBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAZBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            ' The parent accessor searches by this value, so writing another key takes the row out
            ' of its current parent's lookup.
            Me.Set(Of String)(DirectCast(_container, SENIOAZBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, SENIOAZBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            ' IDX is an Integer, so a row whose IDX was never set reads 0.
            Me.Set(Of Integer)(DirectCast(_container, SENIOAZBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAZBERTable).VALUEColumn)
          End Get
          Set(value As String)
            ' The parent's SENIOAZ setter writes here the same value it writes to VALUEDB.
            Me.Set(Of String)(DirectCast(_container, SENIOAZBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAZBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            ' The parent's code setter does not touch this column.
            Me.Set(Of String)(DirectCast(_container, SENIOAZBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAZBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOAZBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAZBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOAZBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAZBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            ' The parent's SENIOAZ setter reads this first and writes only when Compare.String
            ' sees a difference.
            Me.Set(Of String)(DirectCast(_container, SENIOAZBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Same shape and rules as SENIOAZBERTable. The name "SENIODTBER" must match the parent's
    ''' relation and view lookups.
    ''' </summary>
    Public Class SENIODTBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These are the same eight columns as in SENIOAZBERTable. PKEY is the primary key and holds
      ''' a GUID once rows come from the parent accessor.
      ''' </summary>
      Public Readonly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' SENIODTBER_Row and the "BV_SENIOAZBER_SENIODTBER" relation both match this column against
      ''' the parent's PKEY.
      ''' </summary>
      Public Readonly REFPKEYColumn As ModelColumn(Of String)
      Public Readonly IDXColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' This is the description column, overwritten by the parent's SENIODT setter.
      ''' </summary>
      Public Readonly VALUEColumn As ModelColumn(Of String)
      Public Readonly VALUEFICColumn As ModelColumn(Of String)
      Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' This is the code column, exposed on the parent row as SENIODT.
      ''' </summary>
      Public Readonly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Clone uses this constructor: it builds the same columns but has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("SENIODTBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_SENIOAZBERTable)
        ' "SENIODTBER" here must stay equal to the strings in the parent's relation, in its
        ' accessor and in the view's CreateColumns.
        MyBase.New("SENIODTBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' AddColumns runs only after all eight fields are set.
        AddColumns()
        ' As in each table here, InitClass is the last step.
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy carries expressions and extended properties but no rows and no parent link.
        Dim result As ObroFen.Data.ModelTable = New SENIODTBERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      Protected Sub AddColumns()

        ' The order matches every other child table: the keys and IDX first, then the five value
        ' columns.
        Me.Columns.Add(PKEYColumn)

        Me.Columns.Add(REFPKEYColumn)

        Me.Columns.Add(IDXColumn)

        Me.Columns.Add(VALUEColumn)

        Me.Columns.Add(VALUEFICColumn)

        Me.Columns.Add(VALUEQMODEColumn)

        Me.Columns.Add(VALUEINFOCONDPARAMColumn)

        Me.Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' PKEY is seeded with RowIdentifier, and SENIODTBER_Row replaces it with a GUID.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The row is created and seeded but not added.
        Return InitRow(New SENIODTBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(SENIODTBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          ' This table is reported as thin data, as are the other seven child tables.
          Return enumTableKind.BaseTableThinData
        End Get
      End Property


      ''' <summary>
      ''' A typed row over the eight columns. Each property casts _container to SENIODTBERTable, so
      ''' the row must belong to that table.
      ''' </summary>
      Public Class SENIODTBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As SENIODTBERTable)
          ' NewRow passes Me, so the container cast succeeds for the rows it makes.
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIODTBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIODTBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIODTBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            ' SENIODTBER_Row finds rows by this value, so changing it moves the row away from its
            ' current parent's lookup.
            Me.Set(Of String)(DirectCast(_container, SENIODTBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, SENIODTBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, SENIODTBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIODTBERTable).VALUEColumn)
          End Get
          Set(value As String)
            ' The parent's SENIODT setter also writes this column.
            Me.Set(Of String)(DirectCast(_container, SENIODTBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIODTBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIODTBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIODTBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIODTBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIODTBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIODTBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIODTBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            ' The parent's SENIODT setter compares this value before writing anything.
            Me.Set(Of String)(DirectCast(_container, SENIODTBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Same shape and rules as SENIOAZBERTable. The name "SENIOLDBER" must match the parent's
    ''' relation and view lookups.
    ''' </summary>
    Public Class SENIOLDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The columns match the other child tables; the primary key is seeded by InitRow and
      ''' replaced by a GUID in SENIOLDBER_Row.
      ''' </summary>
      Public Readonly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The parent's SENIOLDBER_Row searches this column with its own PKEY.
      ''' </summary>
      Public Readonly REFPKEYColumn As ModelColumn(Of String)
      Public Readonly IDXColumn As ModelColumn(Of Integer)
      Public Readonly VALUEColumn As ModelColumn(Of String)
      Public Readonly VALUEFICColumn As ModelColumn(Of String)
      Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The code column, which the parent's SENIOLD setter compares before it writes.
      ''' </summary>
      Public Readonly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Used only by Clone; there is no parent table argument.
      ''' </summary>
      Protected Sub New()
        MyBase.New("SENIOLDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_SENIOAZBERTable)
        ' The name "SENIOLDBER" is how the parent's relation, its accessor and the view locate
        ' this table.
        MyBase.New("SENIOLDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' The columns are added only after every field is assigned.
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy is built without a parent, with expressions and extended properties copied
        ' over.
        Dim result As ObroFen.Data.ModelTable = New SENIOLDBERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      Protected Sub AddColumns()

        ' The key columns come first, then IDX and the value columns.
        Me.Columns.Add(PKEYColumn)

        Me.Columns.Add(REFPKEYColumn)

        Me.Columns.Add(IDXColumn)

        Me.Columns.Add(VALUEColumn)

        Me.Columns.Add(VALUEFICColumn)

        Me.Columns.Add(VALUEQMODEColumn)

        Me.Columns.Add(VALUEINFOCONDPARAMColumn)

        Me.Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The seeded key lasts only until the parent accessor sets a GUID.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The row is built with Me as container but is not yet in the table.
        Return InitRow(New SENIOLDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          ' This matches the row class NewRow builds.
          Return GetType(SENIOLDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.BaseTableThinData
        End Get
      End Property


      ''' <summary>
      ''' A typed row; its properties cast _container to SENIOLDBERTable.
      ''' </summary>
      Public Class SENIOLDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As SENIOLDBERTable)
          ' Rows from NewRow get this table as container.
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOLDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOLDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOLDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            ' This is the link to the parent row's PKEY.
            Me.Set(Of String)(DirectCast(_container, SENIOLDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, SENIOLDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, SENIOLDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOLDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            ' The parent's SENIOLD setter fills this with the code.
            Me.Set(Of String)(DirectCast(_container, SENIOLDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOLDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOLDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOLDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOLDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOLDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOLDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOLDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            ' This is the code that SENIOLD returns on the parent row.
            Me.Set(Of String)(DirectCast(_container, SENIOLDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Same shape and rules as SENIOAZBERTable. The name "SENIOTEILBER" must match the parent's
    ''' relation and view lookups.
    ''' </summary>
    Public Class SENIOTEILBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The same column layout as the other child tables; PKEY is the primary key.
      ''' </summary>
      Public Readonly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' SENIOTEILBER_Row and its relation look rows up by this column.
      ''' </summary>
      Public Readonly REFPKEYColumn As ModelColumn(Of String)
      Public Readonly IDXColumn As ModelColumn(Of Integer)
      Public Readonly VALUEColumn As ModelColumn(Of String)
      Public Readonly VALUEFICColumn As ModelColumn(Of String)
      Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The code column that the parent exposes as SENIOTEIL.
      ''' </summary>
      Public Readonly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' This constructor serves Clone and attaches no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("SENIOTEILBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_SENIOAZBERTable)
        ' The parent's lookups use this exact name, so it must not change on its own.
        MyBase.New("SENIOTEILBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' AddColumns follows the eight assignments.
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Clone copies expressions and extended properties only.
        Dim result As ObroFen.Data.ModelTable = New SENIOTEILBERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      Protected Sub AddColumns()

        ' PKEY, REFPKEY and IDX are added first, then the value columns.
        Me.Columns.Add(PKEYColumn)

        Me.Columns.Add(REFPKEYColumn)

        Me.Columns.Add(IDXColumn)

        Me.Columns.Add(VALUEColumn)

        Me.Columns.Add(VALUEFICColumn)

        Me.Columns.Add(VALUEQMODEColumn)

        Me.Columns.Add(VALUEINFOCONDPARAMColumn)

        Me.Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' SENIOTEILBER_Row later overwrites this seeded key with a GUID.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' NewRow returns a seeded row that is still outside the table.
        Return InitRow(New SENIOTEILBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(SENIOTEILBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.BaseTableThinData
        End Get
      End Property


      ''' <summary>
      ''' A typed row; each property casts _container to SENIOTEILBERTable.
      ''' </summary>
      Public Class SENIOTEILBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As SENIOTEILBERTable)
          ' The table given here becomes the row's container.
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOTEILBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOTEILBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOTEILBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            ' The parent's index lookup matches this value.
            Me.Set(Of String)(DirectCast(_container, SENIOTEILBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, SENIOTEILBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, SENIOTEILBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOTEILBERTable).VALUEColumn)
          End Get
          Set(value As String)
            ' The parent's SENIOTEIL setter writes the code here as well as into VALUEDB.
            Me.Set(Of String)(DirectCast(_container, SENIOTEILBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOTEILBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOTEILBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOTEILBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOTEILBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOTEILBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOTEILBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOTEILBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            ' The parent's SENIOTEIL getter reads this value.
            Me.Set(Of String)(DirectCast(_container, SENIOTEILBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Same shape and rules as SENIOAZBERTable. The name "SENIOAUSWOBER" must match the parent's
    ''' relation and view lookups.
    ''' </summary>
    Public Class SENIOAUSWOBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The same eight columns as the other child tables, with PKEY as primary key.
      ''' </summary>
      Public Readonly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The parent's PKEY is copied here when SENIOAUSWOBER_Row creates a row.
      ''' </summary>
      Public Readonly REFPKEYColumn As ModelColumn(Of String)
      Public Readonly IDXColumn As ModelColumn(Of Integer)
      Public Readonly VALUEColumn As ModelColumn(Of String)
      Public Readonly VALUEFICColumn As ModelColumn(Of String)
      Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The code column that the parent exposes as SENIOAUSWO.
      ''' </summary>
      Public Readonly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Used by Clone; it builds the columns without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("SENIOAUSWOBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_SENIOAZBERTable)
        ' The base name must equal the "SENIOAUSWOBER" strings used by the parent and the view.
        MyBase.New("SENIOAUSWOBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' The fields are all set before AddColumns reads them.
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Only expressions and extended properties go into the copy.
        Dim result As ObroFen.Data.ModelTable = New SENIOAUSWOBERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      Protected Sub AddColumns()

        ' Keys and IDX first, then the five value columns, the same as in every child table.
        Me.Columns.Add(PKEYColumn)

        Me.Columns.Add(REFPKEYColumn)

        Me.Columns.Add(IDXColumn)

        Me.Columns.Add(VALUEColumn)

        Me.Columns.Add(VALUEFICColumn)

        Me.Columns.Add(VALUEQMODEColumn)

        Me.Columns.Add(VALUEINFOCONDPARAMColumn)

        Me.Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The key seeded here is replaced when the parent accessor creates the row.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' This builds and seeds a row without adding it.
        Return InitRow(New SENIOAUSWOBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(SENIOAUSWOBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.BaseTableThinData
        End Get
      End Property


      ''' <summary>
      ''' A typed row; its container must be a SENIOAUSWOBERTable.
      ''' </summary>
      Public Class SENIOAUSWOBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As SENIOAUSWOBERTable)
          ' NewRow supplies Me as the table.
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAUSWOBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOAUSWOBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAUSWOBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            ' This links the row to its parent; the parent's lookup searches this value.
            Me.Set(Of String)(DirectCast(_container, SENIOAUSWOBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, SENIOAUSWOBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, SENIOAUSWOBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAUSWOBERTable).VALUEColumn)
          End Get
          Set(value As String)
            ' The parent's SENIOAUSWO setter copies the code into this column.
            Me.Set(Of String)(DirectCast(_container, SENIOAUSWOBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAUSWOBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOAUSWOBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAUSWOBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOAUSWOBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAUSWOBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOAUSWOBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOAUSWOBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            ' The parent's SENIOAUSWO setter compares against this before writing.
            Me.Set(Of String)(DirectCast(_container, SENIOAUSWOBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Same shape and rules as SENIOAZBERTable. The name "SENIOANMDTBER" must match the parent's
    ''' relation and view lookups.
    ''' </summary>
    Public Class SENIOANMDTBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The same column layout as the other child tables.
      ''' </summary>
      Public Readonly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The parent's PKEY value links rows to their owner through this column.
      ''' </summary>
      Public Readonly REFPKEYColumn As ModelColumn(Of String)
      Public Readonly IDXColumn As ModelColumn(Of Integer)
      Public Readonly VALUEColumn As ModelColumn(Of String)
      Public Readonly VALUEFICColumn As ModelColumn(Of String)
      Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The code column that the parent exposes as SENIOANMDT.
      ''' </summary>
      Public Readonly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' The constructor for Clone, with no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("SENIOANMDTBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_SENIOAZBERTable)
        ' The parent's relation, its accessor and the view all look this table up under
        ' "SENIOANMDTBER".
        MyBase.New("SENIOANMDTBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' AddColumns runs after the eight fields are set.
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy gets expressions and extended properties, with no rows.
        Dim result As ObroFen.Data.ModelTable = New SENIOANMDTBERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      Protected Sub AddColumns()

        ' The key columns lead, then IDX and the value columns.
        Me.Columns.Add(PKEYColumn)

        Me.Columns.Add(REFPKEYColumn)

        Me.Columns.Add(IDXColumn)

        Me.Columns.Add(VALUEColumn)

        Me.Columns.Add(VALUEFICColumn)

        Me.Columns.Add(VALUEQMODEColumn)

        Me.Columns.Add(VALUEINFOCONDPARAMColumn)

        Me.Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The primary key starts as RowIdentifier, and the parent accessor replaces it.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The returned row is seeded but not yet added.
        Return InitRow(New SENIOANMDTBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(SENIOANMDTBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.BaseTableThinData
        End Get
      End Property


      ''' <summary>
      ''' A typed row; each property casts _container to SENIOANMDTBERTable.
      ''' </summary>
      Public Class SENIOANMDTBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As SENIOANMDTBERTable)
          ' The table passed here becomes the container.
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMDTBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOANMDTBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMDTBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            ' The parent's SENIOANMDTBER_Row matches rows by this value.
            Me.Set(Of String)(DirectCast(_container, SENIOANMDTBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, SENIOANMDTBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, SENIOANMDTBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMDTBERTable).VALUEColumn)
          End Get
          Set(value As String)
            ' The parent's SENIOANMDT setter writes the code here.
            Me.Set(Of String)(DirectCast(_container, SENIOANMDTBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMDTBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOANMDTBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMDTBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOANMDTBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMDTBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOANMDTBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMDTBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            ' This is the value SENIOANMDT returns on the parent row.
            Me.Set(Of String)(DirectCast(_container, SENIOANMDTBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Same shape and rules as SENIOAZBERTable. The name "SENIOANMAZBER" must match the parent's
    ''' relation and view lookups.
    ''' </summary>
    Public Class SENIOANMAZBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The same eight columns as the other child tables; PKEY is the primary key.
      ''' </summary>
      Public Readonly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' This is set from the parent's PKEY when SENIOANMAZBER_Row adds a row.
      ''' </summary>
      Public Readonly REFPKEYColumn As ModelColumn(Of String)
      Public Readonly IDXColumn As ModelColumn(Of Integer)
      Public Readonly VALUEColumn As ModelColumn(Of String)
      Public Readonly VALUEFICColumn As ModelColumn(Of String)
      Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The code column that the parent exposes as SENIOANMAZ.
      ''' </summary>
      Public Readonly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Used only by Clone; no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("SENIOANMAZBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_SENIOAZBERTable)
        ' "SENIOANMAZBER" is the key under which the parent and the view find this table.
        MyBase.New("SENIOANMAZBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' The columns are added after all fields are assigned.
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Expressions and extended properties are copied; rows are not.
        Dim result As ObroFen.Data.ModelTable = New SENIOANMAZBERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      Protected Sub AddColumns()

        ' The same column order as every child table.
        Me.Columns.Add(PKEYColumn)

        Me.Columns.Add(REFPKEYColumn)

        Me.Columns.Add(IDXColumn)

        Me.Columns.Add(VALUEColumn)

        Me.Columns.Add(VALUEFICColumn)

        Me.Columns.Add(VALUEQMODEColumn)

        Me.Columns.Add(VALUEINFOCONDPARAMColumn)

        Me.Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' This seeded key is overwritten with a GUID by the parent accessor.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' This creates a seeded row and does not add it.
        Return InitRow(New SENIOANMAZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(SENIOANMAZBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.BaseTableThinData
        End Get
      End Property


      ''' <summary>
      ''' A typed row; its container must be a SENIOANMAZBERTable.
      ''' </summary>
      Public Class SENIOANMAZBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As SENIOANMAZBERTable)
          ' NewRow passes Me, so the cast in each property matches.
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMAZBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOANMAZBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMAZBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            ' The parent's index lookup compares its PKEY against this value.
            Me.Set(Of String)(DirectCast(_container, SENIOANMAZBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, SENIOANMAZBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, SENIOANMAZBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMAZBERTable).VALUEColumn)
          End Get
          Set(value As String)
            ' The parent's SENIOANMAZ setter sets this to the code.
            Me.Set(Of String)(DirectCast(_container, SENIOANMAZBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMAZBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOANMAZBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMAZBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOANMAZBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMAZBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOANMAZBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOANMAZBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            ' The parent's SENIOANMAZ setter checks this before writing.
            Me.Set(Of String)(DirectCast(_container, SENIOANMAZBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Same shape and rules as SENIOAZBERTable. The name "SENIOPRIDTBER" must match the parent's
    ''' relation and view lookups.
    ''' </summary>
    Public Class SENIOPRIDTBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The same layout as the other seven child tables, with PKEY as primary key.
      ''' </summary>
      Public Readonly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The parent's PKEY is copied here when SENIOPRIDTBER_Row adds a row.
      ''' </summary>
      Public Readonly REFPKEYColumn As ModelColumn(Of String)
      Public Readonly IDXColumn As ModelColumn(Of Integer)
      Public Readonly VALUEColumn As ModelColumn(Of String)
      Public Readonly VALUEFICColumn As ModelColumn(Of String)
      Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The code column that the parent exposes as SENIOPRIDT.
      ''' </summary>
      Public Readonly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' This constructor serves Clone and has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("SENIOPRIDTBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_SENIOAZBERTable)
        ' The name must match "SENIOPRIDTBER" in the parent's relation, its accessor and the view.
        MyBase.New("SENIOPRIDTBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' AddColumns runs once every field is set.
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Clone copies expressions and extended properties, not rows.
        Dim result As ObroFen.Data.ModelTable = New SENIOPRIDTBERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      Protected Sub AddColumns()

        ' Keys and IDX first, then the value columns.
        Me.Columns.Add(PKEYColumn)

        Me.Columns.Add(REFPKEYColumn)

        Me.Columns.Add(IDXColumn)

        Me.Columns.Add(VALUEColumn)

        Me.Columns.Add(VALUEFICColumn)

        Me.Columns.Add(VALUEQMODEColumn)

        Me.Columns.Add(VALUEINFOCONDPARAMColumn)

        Me.Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The seeded key is replaced by a GUID in the parent accessor.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The row is built and seeded but stays outside the table until AddRow.
        Return InitRow(New SENIOPRIDTBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(SENIOPRIDTBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.BaseTableThinData
        End Get
      End Property


      ''' <summary>
      ''' A typed row; its properties cast _container to SENIOPRIDTBERTable.
      ''' </summary>
      Public Class SENIOPRIDTBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As SENIOPRIDTBERTable)
          ' The table given here becomes the row's container.
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOPRIDTBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOPRIDTBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOPRIDTBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            ' This value ties the row to its parent's PKEY.
            Me.Set(Of String)(DirectCast(_container, SENIOPRIDTBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, SENIOPRIDTBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, SENIOPRIDTBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOPRIDTBERTable).VALUEColumn)
          End Get
          Set(value As String)
            ' The parent's SENIOPRIDT setter writes the code here too.
            Me.Set(Of String)(DirectCast(_container, SENIOPRIDTBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOPRIDTBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOPRIDTBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOPRIDTBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOPRIDTBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOPRIDTBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, SENIOPRIDTBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, SENIOPRIDTBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            ' This is the code returned by SENIOPRIDT on the parent row.
            Me.Set(Of String)(DirectCast(_container, SENIOPRIDTBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class BV_SENIOAZBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' The display names do not follow the property names. The VALUE column (the description) is
      ''' shown as "&lt;table&gt;_DESC", and VALUEDB (the code) is shown as the bare table name.
      ''' </summary>
      <DisplayName("SENIOAZBER_DESC")>
      Public Property SENIOAZBER_VALUE() As String
        Get
          ' The row view must belong to a BV_SENIOAZBERView. The column comes from that view's
          ' CreateColumns.
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEColumn)
        End Get
        Set(value As String)
          ' Writes go through the view column. Unlike the SENIOAZ setter on BV_SENIOAZBERRow,
          ' nothing here compares first or copies the value into VALUEDB.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The three middle columns keep their column names as display names; only VALUE and VALUEDB
      ''' are renamed.
      ''' </summary>
      <DisplayName("SENIOAZBER_VALUEFIC")>
      Public Property SENIOAZBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("SENIOAZBER_VALUEQMODE")>
      Public Property SENIOAZBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("SENIOAZBER_VALUEINFOCONDPARAM")>
      Public Property SENIOAZBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The code column carries the bare entry name as its display name, matching the pattern of
      ''' the other seven entries.
      ''' </summary>
      <DisplayName("SENIOAZBER")>
      Public Property SENIOAZBER_VALUEDB() As String
        Get
          ' This reads the code through the view column, with no get-or-create step as on the
          ' table row.
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEDBColumn)
        End Get
        Set(value As String)
          ' This setter writes only the VALUEDB view column, while the SENIOAZ setter on the table
          ' row writes VALUE as well.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The description of the second entry, displayed as "SENIODTBER_DESC".
      ''' </summary>
      <DisplayName("SENIODTBER_DESC")>
      Public Property SENIODTBER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEColumn)
        End Get
        Set(value As String)
          ' Only this view column is written; the code column is left alone.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("SENIODTBER_VALUEFIC")>
      Public Property SENIODTBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("SENIODTBER_VALUEQMODE")>
      Public Property SENIODTBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("SENIODTBER_VALUEINFOCONDPARAM")>
      Public Property SENIODTBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The code of the second entry, shown under the bare table name.
      ''' </summary>
      <DisplayName("SENIODTBER")>
      Public Property SENIODTBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Setting the code here does not copy it into SENIODTBER_VALUE.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The description of the third entry, shown as "SENIOLDBER_DESC".
      ''' </summary>
      <DisplayName("SENIOLDBER_DESC")>
      Public Property SENIOLDBER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEColumn)
        End Get
        Set(value As String)
          ' A plain write through the view column, with no comparison against the current value.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("SENIOLDBER_VALUEFIC")>
      Public Property SENIOLDBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("SENIOLDBER_VALUEQMODE")>
      Public Property SENIOLDBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("SENIOLDBER_VALUEINFOCONDPARAM")>
      Public Property SENIOLDBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The code of the third entry, displayed under the bare table name.
      ''' </summary>
      <DisplayName("SENIOLDBER")>
      Public Property SENIOLDBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Writes only the code column of the third entry.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The description of the fourth entry, shown as "SENIOTEILBER_DESC".
      ''' </summary>
      <DisplayName("SENIOTEILBER_DESC")>
      Public Property SENIOTEILBER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEColumn)
        End Get
        Set(value As String)
          ' Writes the description directly; SENIOTEIL on the table row would overwrite it with
          ' the code.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("SENIOTEILBER_VALUEFIC")>
      Public Property SENIOTEILBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("SENIOTEILBER_VALUEQMODE")>
      Public Property SENIOTEILBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("SENIOTEILBER_VALUEINFOCONDPARAM")>
      Public Property SENIOTEILBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The code of the fourth entry, displayed under the bare table name.
      ''' </summary>
      <DisplayName("SENIOTEILBER")>
      Public Property SENIOTEILBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEDBColumn)
        End Get
        Set(value As String)
          ' The description of this entry is not updated here.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The description of the fifth entry, shown as "SENIOAUSWOBER_DESC".
      ''' </summary>
      <DisplayName("SENIOAUSWOBER_DESC")>
      Public Property SENIOAUSWOBER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEColumn)
        End Get
        Set(value As String)
          ' A direct write through the view column, without the table row's equality check.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("SENIOAUSWOBER_VALUEFIC")>
      Public Property SENIOAUSWOBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("SENIOAUSWOBER_VALUEQMODE")>
      Public Property SENIOAUSWOBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("SENIOAUSWOBER_VALUEINFOCONDPARAM")>
      Public Property SENIOAUSWOBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The code of the fifth entry, displayed under the bare table name.
      ''' </summary>
      <DisplayName("SENIOAUSWOBER")>
      Public Property SENIOAUSWOBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Writes only VALUEDB for the fifth entry.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The description of the sixth entry, shown as "SENIOANMDTBER_DESC".
      ''' </summary>
      <DisplayName("SENIOANMDTBER_DESC")>
      Public Property SENIOANMDTBER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEColumn)
        End Get
        Set(value As String)
          ' Writes only this view column.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("SENIOANMDTBER_VALUEFIC")>
      Public Property SENIOANMDTBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("SENIOANMDTBER_VALUEQMODE")>
      Public Property SENIOANMDTBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("SENIOANMDTBER_VALUEINFOCONDPARAM")>
      Public Property SENIOANMDTBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The code of the sixth entry, displayed under the bare table name.
      ''' </summary>
      <DisplayName("SENIOANMDTBER")>
      Public Property SENIOANMDTBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Unlike SENIOANMDT on the table row, this leaves the description column unchanged.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The description of the seventh entry, shown as "SENIOANMAZBER_DESC".
      ''' </summary>
      <DisplayName("SENIOANMAZBER_DESC")>
      Public Property SENIOANMAZBER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEColumn)
        End Get
        Set(value As String)
          ' A plain write through the view column.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("SENIOANMAZBER_VALUEFIC")>
      Public Property SENIOANMAZBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("SENIOANMAZBER_VALUEQMODE")>
      Public Property SENIOANMAZBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("SENIOANMAZBER_VALUEINFOCONDPARAM")>
      Public Property SENIOANMAZBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The code of the seventh entry, displayed under the bare table name.
      ''' </summary>
      <DisplayName("SENIOANMAZBER")>
      Public Property SENIOANMAZBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Writes only the code of the seventh entry.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The description of the eighth entry, shown as "SENIOPRIDTBER_DESC".
      ''' </summary>
      <DisplayName("SENIOPRIDTBER_DESC")>
      Public Property SENIOPRIDTBER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEColumn)
        End Get
        Set(value As String)
          ' Writes only this view column, with no comparison.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("SENIOPRIDTBER_VALUEFIC")>
      Public Property SENIOPRIDTBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("SENIOPRIDTBER_VALUEQMODE")>
      Public Property SENIOPRIDTBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("SENIOPRIDTBER_VALUEINFOCONDPARAM")>
      Public Property SENIOPRIDTBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The code of the eighth entry, the last of the forty row view properties.
      ''' </summary>
      <DisplayName("SENIOPRIDTBER")>
      Public Property SENIOPRIDTBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEDBColumn)
        End Get
        Set(value As String)
          ' This sets only VALUEDB. The SENIOPRIDT setter on the table row would also write VALUE.
          Me.Set(Of String)(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
