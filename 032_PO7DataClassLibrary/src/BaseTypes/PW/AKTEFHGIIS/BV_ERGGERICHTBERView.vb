Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.SqlTypes

Imports ObroFen.Data
Imports ObroFen.Data.Base
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions

Imports PO7DataClassLibrary.BaseTypes.PW.AKTDIS

Namespace BaseTypes.PW.AKTEFHGIIS

   ' -------------------------------------------------------------------------------------------------
   ' - BV_ERGGERICHTBER
   ' -------------------------------------------------------------------------------------------------
   Partial Public Class BV_ERGGERICHTBERView
      Inherits ObroFen.Data.Specialized.ModelView

      ''' <summary>
      ''' Each field is set by CreateColumns. Until then it is Nothing, and so is the matching
      ''' read-only property.
      ''' </summary>
      Protected _ERGGERICHTBER_VALUEColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' Each child group declares its fields in one fixed order: VALUE, VALUEFIC, VALUEQMODE,
      ''' VALUEINFOCONDPARAM, VALUEDB. CreateColumns adds them in that order, and each child table's
      ''' AddColumns lists its VALUE columns in that order too. A new column should keep the same
      ''' place in all three lists, or the view and its source tables will list the same columns in
      ''' different orders.
      ''' </summary>
      Protected _ERGGERICHTBER_VALUEFICColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' This field, like VALUEFIC and VALUEINFOCONDPARAM, has no counterpart on
      ''' BV_ERGGERICHTBERRow. At group level, the row view is the only typed path to it.
      ''' </summary>
      Protected _ERGGERICHTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGGERICHTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' This field maps VALUEDB of ERGGERICHTBER, the same column that ERGGERICHT on the table row
      ''' reads and compares against. The row view shows it under the bare display name
      ''' ERGGERICHTBER.
      ''' </summary>
      Protected _ERGGERICHTBER_VALUEDBColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' Each field here is declared with no initializer. In VB an initializer such as = Nothing
      ''' runs right after MyBase.New. If CreateColumns were reached from the base constructor, that
      ''' initializer would overwrite the column CreateColumns had just stored.
      ''' </summary>
      Protected _ERGVERFARTBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGVERFARTBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGVERFARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGVERFARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGVERFARTBER_VALUEDBColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' ERGDATEINRBER maps to ModelColumn(Of String, String) like every other group, so no date
      ''' type appears anywhere in this view.
      ''' </summary>
      Protected _ERGDATEINRBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGDATEINRBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGDATEINRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGDATEINRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGDATEINRBER_VALUEDBColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' ERGTXTBER is the fourth group in column order. Counting from zero among the columns
      ''' CreateColumns adds, it takes positions 15 to 19.
      ''' </summary>
      Protected _ERGTXTBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGTXTBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGTXTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGTXTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGTXTBER_VALUEDBColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' ERGZNRBER is the only group with ten fields. Its ID group comes first, matching
      ''' ERGZNRBERTable, which adds the ID columns before the VALUE columns.
      ''' </summary>
      Protected _ERGZNRBER_IDColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_IDFICColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_IDQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_IDDBColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' This is the VALUE group of ERGZNRBER. Counting from zero among the columns CreateColumns
      ''' adds, it sits at 25 to 29, after the ID group at 20 to 24.
      ''' </summary>
      Protected _ERGZNRBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_VALUEDBColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' From ERGAKTZEIBER on, every group again has five fields, so positions rise in steps of
      ''' five. This group takes 30 to 34, ERGDATVERKBER 35 to 39, and ERGDATZUGBER 40 to 44.
      ''' </summary>
      Protected _ERGAKTZEIBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGAKTZEIBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGAKTZEIBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGAKTZEIBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGAKTZEIBER_VALUEDBColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' ERGDATVERKBER holds strings at the view level as well; no conversion happens between the
      ''' child column and this view column.
      ''' </summary>
      Protected _ERGDATVERKBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGDATVERKBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGDATVERKBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGDATVERKBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGDATVERKBER_VALUEDBColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' ERGDATZUGBER is the last group, in the same place it holds in CreateChildTables and in the
      ''' relation list.
      ''' </summary>
      Protected _ERGDATZUGBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGDATZUGBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGDATZUGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGDATZUGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' This is the forty-fifth and last field, position 44 from zero. Each field here has exactly
      ''' one read-only property further down.
      ''' </summary>
      Protected _ERGDATZUGBER_VALUEDBColumn As ModelColumn(Of String, String)

      ''' <summary>
      ''' All constructors pass the same view name, P5AKTE_BV_ERGGERICHTBER. They differ only in
      ''' what limits the rows: the whole table, or the rows tied to the given parent row through
      ''' relation.
      ''' </summary>
      Public Sub New(mt As BV_ERGGERICHTBERTable)
         ' This constructor hands the group table itself to the base, with no parent row and no
         ' relation. CreateView uses it when parentRow is Nothing.
         MyBase.New("P5AKTE_BV_ERGGERICHTBER", mt)
      End Sub

      ''' <summary>
      ''' The view starts from a P5AKTE row view and is narrowed through relation. This overload and
      ''' the next differ only in whether the parent comes wrapped in a row view or as a bare table
      ''' row. CreateView picks between them with TypeOf checks.
      ''' </summary>
      Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
         MyBase.New("P5AKTE_BV_ERGGERICHTBER", parentRow, relation)
      End Sub

      ''' <summary>
      ''' This is the same as the previous constructor, but takes a bare P5AKTE table row. Separate
      ''' overloads let each parent type be matched at compile time, while the base receives the row
      ''' and relation unchanged.
      ''' </summary>
      Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
         MyBase.New("P5AKTE_BV_ERGGERICHTBER", parentRow, relation)
      End Sub

      ''' <summary>
      ''' A group row view can itself act as the parent. None of the relations created in this file
      ''' lead from one group row to another, so relation always comes from the caller.
      ''' </summary>
      Public Sub New(parentRow As BV_ERGGERICHTBERRowView, relation As ModelRelation)
         MyBase.New("P5AKTE_BV_ERGGERICHTBER", parentRow, relation)
      End Sub

      ''' <summary>
      ''' This is the counterpart of the previous constructor for a bare group row. CreateView
      ''' reaches it only after its row view check has failed.
      ''' </summary>
      Public Sub New(parentRow As BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow, relation As ModelRelation)
         MyBase.New("P5AKTE_BV_ERGGERICHTBER", parentRow, relation)
      End Sub

      ''' <summary>
      ''' Builds one flat row over the eight child tables. Each child column appears once, named
      ''' child table name, underscore, column name; e.g. VALUEDB of ERGGERICHTBER becomes
      ''' ERGGERICHTBER_VALUEDB.
      ''' </summary>
      Protected Overrides Sub CreateColumns()
         ' The tables are taken from _tables by the same names the group table gives its child
         ' tables. DirectCast throws InvalidCastException when an entry has another table type.
         Dim gerichtTable As ERGGERICHTBERTable = DirectCast(_tables.Value("ERGGERICHTBER"), ERGGERICHTBERTable)
         ' Each lookup key must equal the name the child table passes to MyBase.New, here
         ' ERGVERFARTBER. Each table is looked up and cast once. Every view column of that table
         ' below is then built from the child table's own column fields, such as VALUEColumn.
         Dim verfArtTable As ERGVERFARTBERTable = DirectCast(_tables.Value("ERGVERFARTBER"), ERGVERFARTBERTable)
         Dim datEinrTable As ERGDATEINRBERTable = DirectCast(_tables.Value("ERGDATEINRBER"), ERGDATEINRBERTable)
         Dim txtTable As ERGTXTBERTable = DirectCast(_tables.Value("ERGTXTBER"), ERGTXTBERTable)
         Dim znrTable As ERGZNRBERTable = DirectCast(_tables.Value("ERGZNRBER"), ERGZNRBERTable)
         Dim aktZeiTable As ERGAKTZEIBERTable = DirectCast(_tables.Value("ERGAKTZEIBER"), ERGAKTZEIBERTable)
         Dim datVerkTable As ERGDATVERKBERTable = DirectCast(_tables.Value("ERGDATVERKBER"), ERGDATVERKBERTable)
         ' All eight casts run before the first Add. A wrong table type therefore stops the method
         ' with InvalidCastException before any column is added. An entry that comes back as
         ' Nothing passes DirectCast, and fails only when its first column is read, after the
         ' earlier groups have been added.
         Dim datZugTable As ERGDATZUGBERTable = DirectCast(_tables.Value("ERGDATZUGBER"), ERGDATZUGBERTable)

         ' Columns are added in the order of CreateChildTables: five per child table and ten for
         ' ERGZNRBER, 7 × 5 + 10 = 45 view columns in all.
         _ERGGERICHTBER_VALUEColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUE", gerichtTable.VALUEColumn, Nothing, Nothing)
         ' Each pair of lines builds a view column from a view name and a source column of a child
         ' table, stores it in its field, then adds it. The last two constructor arguments are
         ' Nothing for all 45 columns.
         MyBase.Columns.Add(_ERGGERICHTBER_VALUEColumn)
         ' VALUEFIC is mapped exactly like VALUE and VALUEDB. Nothing in this file copies between
         ' VALUEFIC and the other columns of its group.
         _ERGGERICHTBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUEFIC", gerichtTable.VALUEFICColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGGERICHTBER_VALUEFICColumn)
         _ERGGERICHTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUEQMODE", gerichtTable.VALUEQMODEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGGERICHTBER_VALUEQMODEColumn)
         _ERGGERICHTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUEINFOCONDPARAM", gerichtTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGGERICHTBER_VALUEINFOCONDPARAMColumn)
         ' This closes the first group. The view name ERGGERICHTBER_VALUEDB is reached by the row
         ' view property of the same name, whose DisplayName is the bare ERGGERICHTBER.
         _ERGGERICHTBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUEDB", gerichtTable.VALUEDBColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGGERICHTBER_VALUEDBColumn)

         ' The second group is built from verfArtTable. A column from the wrong local under an
         ' ERGVERFARTBER name would still compile, so on each line the local must be checked by
         ' eye against the name in quotes.
         _ERGVERFARTBER_VALUEColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUE", verfArtTable.VALUEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGVERFARTBER_VALUEColumn)
         _ERGVERFARTBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUEFIC", verfArtTable.VALUEFICColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGVERFARTBER_VALUEFICColumn)
         _ERGVERFARTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUEQMODE", verfArtTable.VALUEQMODEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGVERFARTBER_VALUEQMODEColumn)
         _ERGVERFARTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUEINFOCONDPARAM", verfArtTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGVERFARTBER_VALUEINFOCONDPARAMColumn)
         _ERGVERFARTBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUEDB", verfArtTable.VALUEDBColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGVERFARTBER_VALUEDBColumn)

         ' The third group comes from datEinrTable. At this point ten columns have been added, so
         ' this one is position 10 from zero.
         _ERGDATEINRBER_VALUEColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUE", datEinrTable.VALUEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATEINRBER_VALUEColumn)
         _ERGDATEINRBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUEFIC", datEinrTable.VALUEFICColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATEINRBER_VALUEFICColumn)
         _ERGDATEINRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUEQMODE", datEinrTable.VALUEQMODEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATEINRBER_VALUEQMODEColumn)
         _ERGDATEINRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUEINFOCONDPARAM", datEinrTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATEINRBER_VALUEINFOCONDPARAMColumn)
         _ERGDATEINRBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUEDB", datEinrTable.VALUEDBColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATEINRBER_VALUEDBColumn)

         ' The fourth group, from txtTable, takes positions 15 to 19. After its last Add, the
         ' count is 20.
         _ERGTXTBER_VALUEColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUE", txtTable.VALUEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGTXTBER_VALUEColumn)
         _ERGTXTBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUEFIC", txtTable.VALUEFICColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGTXTBER_VALUEFICColumn)
         _ERGTXTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUEQMODE", txtTable.VALUEQMODEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGTXTBER_VALUEQMODEColumn)
         _ERGTXTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUEINFOCONDPARAM", txtTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGTXTBER_VALUEINFOCONDPARAMColumn)
         _ERGTXTBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUEDB", txtTable.VALUEDBColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGTXTBER_VALUEDBColumn)

         ' ERGZNRBER is the only child table with an ID group besides the VALUE group, so it adds
         ' the five ID columns ahead of its five VALUE columns.
         _ERGZNRBER_IDColumn = New ModelColumn(Of String, String)("ERGZNRBER_ID", znrTable.IDColumn, Nothing, Nothing)
         ' The ID group is taken from znrTable.IDColumn through IDDBColumn. These five columns
         ' exist only on ERGZNRBERTable, so no other local could supply them.
         MyBase.Columns.Add(_ERGZNRBER_IDColumn)
         _ERGZNRBER_IDFICColumn = New ModelColumn(Of String, String)("ERGZNRBER_IDFIC", znrTable.IDFICColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGZNRBER_IDFICColumn)
         _ERGZNRBER_IDQMODEColumn = New ModelColumn(Of String, String)("ERGZNRBER_IDQMODE", znrTable.IDQMODEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGZNRBER_IDQMODEColumn)
         _ERGZNRBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGZNRBER_IDINFOCONDPARAM", znrTable.IDINFOCONDPARAMColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGZNRBER_IDINFOCONDPARAMColumn)
         _ERGZNRBER_IDDBColumn = New ModelColumn(Of String, String)("ERGZNRBER_IDDB", znrTable.IDDBColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGZNRBER_IDDBColumn)
         ' With 25 columns added so far, this is the 26th. The VALUE group of ERGZNRBER ends at
         ' 30, after the next four pairs.
         _ERGZNRBER_VALUEColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUE", znrTable.VALUEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGZNRBER_VALUEColumn)
         _ERGZNRBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUEFIC", znrTable.VALUEFICColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGZNRBER_VALUEFICColumn)
         _ERGZNRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUEQMODE", znrTable.VALUEQMODEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGZNRBER_VALUEQMODEColumn)
         _ERGZNRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUEINFOCONDPARAM", znrTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGZNRBER_VALUEINFOCONDPARAMColumn)
         _ERGZNRBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUEDB", znrTable.VALUEDBColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGZNRBER_VALUEDBColumn)

         ' Groups are five columns again from here on. After ERGAKTZEIBER the count is 35.
         _ERGAKTZEIBER_VALUEColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUE", aktZeiTable.VALUEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGAKTZEIBER_VALUEColumn)
         _ERGAKTZEIBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUEFIC", aktZeiTable.VALUEFICColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGAKTZEIBER_VALUEFICColumn)
         _ERGAKTZEIBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUEQMODE", aktZeiTable.VALUEQMODEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGAKTZEIBER_VALUEQMODEColumn)
         _ERGAKTZEIBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUEINFOCONDPARAM", aktZeiTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGAKTZEIBER_VALUEINFOCONDPARAMColumn)
         _ERGAKTZEIBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUEDB", aktZeiTable.VALUEDBColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGAKTZEIBER_VALUEDBColumn)

         ' ERGDATVERKBER adds columns 36 to 40, counting from one.
         _ERGDATVERKBER_VALUEColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUE", datVerkTable.VALUEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATVERKBER_VALUEColumn)
         _ERGDATVERKBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUEFIC", datVerkTable.VALUEFICColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATVERKBER_VALUEFICColumn)
         _ERGDATVERKBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUEQMODE", datVerkTable.VALUEQMODEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATVERKBER_VALUEQMODEColumn)
         _ERGDATVERKBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUEINFOCONDPARAM", datVerkTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATVERKBER_VALUEINFOCONDPARAMColumn)
         _ERGDATVERKBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUEDB", datVerkTable.VALUEDBColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATVERKBER_VALUEDBColumn)

         ' ERGDATZUGBER is last both here and in CreateChildTables. Its five columns bring the
         ' total to 45.
         _ERGDATZUGBER_VALUEColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUE", datZugTable.VALUEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATZUGBER_VALUEColumn)
         _ERGDATZUGBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUEFIC", datZugTable.VALUEFICColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATZUGBER_VALUEFICColumn)
         _ERGDATZUGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUEQMODE", datZugTable.VALUEQMODEColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATZUGBER_VALUEQMODEColumn)
         _ERGDATZUGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUEINFOCONDPARAM", datZugTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         MyBase.Columns.Add(_ERGDATZUGBER_VALUEINFOCONDPARAMColumn)
         _ERGDATZUGBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUEDB", datZugTable.VALUEDBColumn, Nothing, Nothing)
         ' A column added to a child table reaches this view only after it gets a field, a line
         ' pair here and a read-only property. The row view then needs its own property that reads
         ' that property.
         MyBase.Columns.Add(_ERGDATZUGBER_VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Returns Nothing if read before CreateColumns has run.
      ''' </summary>
      Public ReadOnly Property ERGGERICHTBER_VALUEColumn As ModelColumn(Of String, String)
         Get
            ' Each accessor returns its field unchanged. BV_ERGGERICHTBERRowView reads every value
            ' through these properties, so a rename here must also be made in the row view.
            Return _ERGGERICHTBER_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property ERGGERICHTBER_VALUEFICColumn As ModelColumn(Of String, String)
         Get
            Return _ERGGERICHTBER_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property ERGGERICHTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGGERICHTBER_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property ERGGERICHTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _ERGGERICHTBER_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      ''' <summary>
      ''' This returns the column behind the row view's ERGGERICHTBER_VALUEDB, which is shown under
      ''' the bare display name ERGGERICHTBER.
      ''' </summary>
      Public ReadOnly Property ERGGERICHTBER_VALUEDBColumn As ModelColumn(Of String, String)
         Get
            Return _ERGGERICHTBER_VALUEDBColumn
         End Get
      End Property

      ''' <summary>
      ''' The order of these properties has no effect on the view. Column order comes only from the
      ''' Add calls in CreateColumns.
      ''' </summary>
      Public ReadOnly Property ERGVERFARTBER_VALUEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGVERFARTBER_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property ERGVERFARTBER_VALUEFICColumn As ModelColumn(Of String, String)
         Get
            Return _ERGVERFARTBER_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property ERGVERFARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGVERFARTBER_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property ERGVERFARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _ERGVERFARTBER_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property ERGVERFARTBER_VALUEDBColumn As ModelColumn(Of String, String)
         Get
            Return _ERGVERFARTBER_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATEINRBER_VALUEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATEINRBER_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATEINRBER_VALUEFICColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATEINRBER_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATEINRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATEINRBER_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATEINRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATEINRBER_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATEINRBER_VALUEDBColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATEINRBER_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property ERGTXTBER_VALUEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGTXTBER_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property ERGTXTBER_VALUEFICColumn As ModelColumn(Of String, String)
         Get
            Return _ERGTXTBER_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property ERGTXTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGTXTBER_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property ERGTXTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _ERGTXTBER_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property ERGTXTBER_VALUEDBColumn As ModelColumn(Of String, String)
         Get
            Return _ERGTXTBER_VALUEDBColumn
         End Get
      End Property

      ''' <summary>
      ''' This is the first of five ID accessors, which exist for ERGZNRBER alone. A name built as
      ''' child table name plus _IDColumn has a matching property only for that table.
      ''' </summary>
      Public ReadOnly Property ERGZNRBER_IDColumn As ModelColumn(Of String, String)
         Get
            Return _ERGZNRBER_IDColumn
         End Get
      End Property

      Public ReadOnly Property ERGZNRBER_IDFICColumn As ModelColumn(Of String, String)
         Get
            Return _ERGZNRBER_IDFICColumn
         End Get
      End Property

      Public ReadOnly Property ERGZNRBER_IDQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGZNRBER_IDQMODEColumn
         End Get
      End Property

      Public ReadOnly Property ERGZNRBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _ERGZNRBER_IDINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property ERGZNRBER_IDDBColumn As ModelColumn(Of String, String)
         Get
            Return _ERGZNRBER_IDDBColumn
         End Get
      End Property

      ''' <summary>
      ''' This is VALUE of ERGZNRBER, read by the row view's ERGZNRBER_VALUE and shown there as
      ''' ERGZNRBER_DESC.
      ''' </summary>
      Public ReadOnly Property ERGZNRBER_VALUEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGZNRBER_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property ERGZNRBER_VALUEFICColumn As ModelColumn(Of String, String)
         Get
            Return _ERGZNRBER_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property ERGZNRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGZNRBER_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property ERGZNRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _ERGZNRBER_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      ''' <summary>
      ''' This is VALUEDB of ERGZNRBER. The row view gives it the bare display name ERGZNRBER, while
      ''' IDDB keeps the name ERGZNRBER_IDDB.
      ''' </summary>
      Public ReadOnly Property ERGZNRBER_VALUEDBColumn As ModelColumn(Of String, String)
         Get
            Return _ERGZNRBER_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property ERGAKTZEIBER_VALUEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGAKTZEIBER_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property ERGAKTZEIBER_VALUEFICColumn As ModelColumn(Of String, String)
         Get
            Return _ERGAKTZEIBER_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property ERGAKTZEIBER_VALUEQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGAKTZEIBER_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property ERGAKTZEIBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _ERGAKTZEIBER_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property ERGAKTZEIBER_VALUEDBColumn As ModelColumn(Of String, String)
         Get
            Return _ERGAKTZEIBER_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATVERKBER_VALUEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATVERKBER_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATVERKBER_VALUEFICColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATVERKBER_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATVERKBER_VALUEQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATVERKBER_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATVERKBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATVERKBER_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATVERKBER_VALUEDBColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATVERKBER_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATZUGBER_VALUEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATZUGBER_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATZUGBER_VALUEFICColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATZUGBER_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATZUGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATZUGBER_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property ERGDATZUGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATZUGBER_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      ''' <summary>
      ''' This is the last accessor. The properties and the fields match one for one, 45 of each.
      ''' </summary>
      Public ReadOnly Property ERGDATZUGBER_VALUEDBColumn As ModelColumn(Of String, String)
         Get
            Return _ERGDATZUGBER_VALUEDBColumn
         End Get
      End Property

      ''' <summary>
      ''' innerRow must be a BV_ERGGERICHTBERRow; any other row type throws InvalidCastException, so
      ''' this view only wraps rows of its own group table.
      ''' </summary>
      Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
         ' The new row view gets Me as its container. That is why every BV_ERGGERICHTBERRowView
         ' property can cast _container to BV_ERGGERICHTBERView and reach the columns built by
         ' CreateColumns.
         Return New BV_ERGGERICHTBERRowView(Me, DirectCast(innerRow, BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow))
      End Function

      ''' <summary>
      ''' Must stay in step with NewRow, which creates BV_ERGGERICHTBERRowView instances.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
         Get
            Return GetType(BV_ERGGERICHTBERRowView)
         End Get
      End Property

      ' -------------------------------------------------------------------------------------------------
      ' - BV_ERGGERICHTBERTable
      ' -------------------------------------------------------------------------------------------------
      Public Class BV_ERGGERICHTBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' IDX starts at 0 for new rows. PKEY is the primary key, and it is the value every child
         ''' row stores in its REFPKEY.
         ''' </summary>
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
         ''' <summary>
         ''' IsPKey marks PKEY as the key column. Each relation in the public constructor starts
         ''' from this column, looked up by the name PKEY instead of through this field.
         ''' </summary>
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         ''' <summary>
         ''' The relations in this file use only PKEY of the group row; REFPKEY here is not part of
         ''' them.
         ''' </summary>
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

         ''' <summary>
         ''' Used by Clone. This constructor adds the three key columns only. It creates none of the
         ''' eight child tables and none of the relations.
         ''' </summary>
         Protected Sub New()
            ' Only the table name is passed, with no parent table. CreateChildTables is not called
            ' here, so a table built this way has no field tables and no relations of its own.
            MyBase.New("BV_ERGGERICHTBER")
            ' AddColumns can run right after MyBase.New because VB runs the field initializers,
            ' which create IDXColumn, PKEYColumn and REFPKEYColumn, as soon as the base
            ' constructor returns.
            AddColumns()
            ' InitClass comes from the base class. Both constructors call it last, once the
            ' columns exist.
            InitClass()
         End Sub

         ''' <summary>
         ''' Order matters here. AddColumns must run first because the relations use the PKEY
         ''' column. CreateChildTables must run before the relations because MyBase.Column with a
         ''' table name such as ERGGERICHTBER finds each child table by that name. InitClass runs
         ''' last, once columns, children and relations all exist.
         ''' </summary>
         Public Sub New(parentTable As P5AKTEView.P5AKTETable)
            ' parentTable makes this table a child of P5AKTE. The relation to P5AKTE is not
            ' created here; this constructor only creates the eight relations down to the field
            ' tables.
            MyBase.New("BV_ERGGERICHTBER", parentTable)
            ' CreateRelation below finds PKEY by name in MyBase.Columns, and that lookup can
            ' succeed only after this call.
            AddColumns()
            ' If a subclass overrides CreateChildTables, its override runs inside this
            ' constructor, before the subclass's own field initializers. It therefore cannot rely
            ' on its own instance fields being set.
            CreateChildTables()
            ' Each relation joins PKEY of the group row to REFPKEY of one child table, and its
            ' name is BV_ERGGERICHTBER_ followed by the child table name. A new child table needs
            ' four things: a line here, an entry in CreateChildTables, a _Row property on the row
            ' class, and its columns in the view.
            MyBase.CreateRelation("BV_ERGGERICHTBER_ERGGERICHTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ERGGERICHTBER", "REFPKEY"), True)
            ' This relation is built like the one above, with ERGVERFARTBER as the child. Like all
            ' eight relations, it passes True as the last argument.
            MyBase.CreateRelation("BV_ERGGERICHTBER_ERGVERFARTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ERGVERFARTBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_ERGGERICHTBER_ERGDATEINRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ERGDATEINRBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_ERGGERICHTBER_ERGTXTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ERGTXTBER", "REFPKEY"), True)
            ' The relation to ERGZNRBER joins only PKEY to REFPKEY. The ID columns of that table
            ' take part in no relation.
            MyBase.CreateRelation("BV_ERGGERICHTBER_ERGZNRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ERGZNRBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_ERGGERICHTBER_ERGAKTZEIBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ERGAKTZEIBER", "REFPKEY"), True)
            MyBase.CreateRelation("BV_ERGGERICHTBER_ERGDATVERKBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ERGDATVERKBER", "REFPKEY"), True)
            ' This is the last of the eight relations. Relation names, child table names and
            ' CreateChildTables entries all appear in the same order.
            MyBase.CreateRelation("BV_ERGGERICHTBER_ERGDATZUGBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ERGDATZUGBER", "REFPKEY"), True)
            InitClass()
         End Sub

         ''' <summary>
         ''' The copy has the layout built by the protected constructor: key columns, but no child
         ''' tables, no relations and no rows. Only Expressions and ExtendedProperties are carried
         ''' over from this table.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New BV_ERGGERICHTBERTable()
            MyBase.Expressions.CopyTo(result.Expressions)
            MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
            ' The result is typed as the base ModelTable. Callers that need the typed column
            ' fields must cast it back to BV_ERGGERICHTBERTable, which succeeds because the object
            ' was created as one.
            Return result
         End Function

         ''' <summary>
         ''' The order of the Add calls sets the column order. The group table puts IDX first, while
         ''' every field table adds PKEY and REFPKEY before IDX.
         ''' </summary>
         Protected Sub AddColumns()
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
         End Sub

         ''' <summary>
         ''' Each child table receives Me as its parent. The locals are not read again. The
         ''' relations in the constructor reach these tables only by name, and so do the view and
         ''' the _Row properties, so the names passed by the child constructors must match those
         ''' used there.
         ''' </summary>
         Protected Overridable Sub CreateChildTables()
            ' The child tables are created in the same order as the relations and as the view's
            ' column groups. ERGZNRBER is fifth in all three.
            Dim erggerichtberTable As New ERGGERICHTBERTable(Me)
            Dim ergverfartberTable As New ERGVERFARTBERTable(Me)
            Dim ergdateinrberTable As New ERGDATEINRBERTable(Me)
            Dim ergtxtberTable As New ERGTXTBERTable(Me)
            Dim ergznrberTable As New ERGZNRBERTable(Me)
            Dim ergaktzeiberTable As New ERGAKTZEIBERTable(Me)
            Dim ergdatverkberTable As New ERGDATVERKBERTable(Me)
            ' Each field table constructor requires a BV_ERGGERICHTBERTable, so none of them can
            ' be created directly under a P5AKTE table.
            Dim ergdatzugberTable As New ERGDATZUGBERTable(Me)
         End Sub

         ''' <summary>
         ''' Picks the view constructor from the runtime type of parentRow. Nothing yields a view
         ''' over the whole table. A P5AKTE row or row view, or a BV_ERGGERICHTBER row or row view,
         ''' yields a view restricted through parentRelation.
         ''' </summary>
         Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim view As ObroFen.Data.ModelView

            ' Nothing is checked first. TypeOf on Nothing is False for every type, so without this
            ' branch a Nothing parentRow would fall through to the base class.
            If parentRow Is Nothing Then
               view = New BV_ERGGERICHTBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
               ' The row view is tested before the bare row. The DirectCast cannot fail, because
               ' TypeOf has just confirmed the type.
               view = New BV_ERGGERICHTBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
               view = New BV_ERGGERICHTBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BV_ERGGERICHTBERRowView Then
               ' A group row view as parent leads to the row view constructor of this view. The
               ' rows shown are decided by parentRelation, not by this method.
               view = New BV_ERGGERICHTBERView(DirectCast(parentRow, BV_ERGGERICHTBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_ERGGERICHTBERRow Then
               ' BV_ERGGERICHTBERRow can be named without its outer class because this method sits
               ' inside BV_ERGGERICHTBERTable, where the nested type is in scope.
               view = New BV_ERGGERICHTBERView(DirectCast(parentRow, BV_ERGGERICHTBERRow), parentRelation)
            Else
               ' Reached for any other row type. The result is whatever the base class builds and
               ' need not be a BV_ERGGERICHTBERView.
               view = MyBase.CreateView(parentRelation, parentRow)
            End If

            ' The declared type is the base ModelView. Callers must cast to reach the typed column
            ' properties, and the cast can fail for a view from the fallback branch.
            Return view
         End Function

         ''' <summary>
         ''' Every new group row takes its primary key from RowIdentifier. Child rows created later
         ''' copy this PKEY into their REFPKEY, so the key must be in place before any _Row property
         ''' is read.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The key column is found through MyBase.PrimaryKeyColumn, not through the PKEYColumn
            ' field, and receives RowIdentifier. NewRow calls this before returning the row.
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            ' The row comes back initialized but is not added here. In this file, AddRow is called
            ' only by the _Row getters, and only for field table rows.
            Return InitRow(New BV_ERGGERICHTBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               ' This must name the class NewRow builds, just as the view's RowType matches the
               ' view's NewRow.
               Return GetType(BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
            End Get
         End Property

         ''' <summary>
         ''' Group marks this table as the owner of the eight field tables below, which all return
         ''' Field.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.Group
            End Get
         End Property

         ''' <summary>
         ''' Each group row owns at most one row in each of the eight child tables, linked by
         ''' REFPKEY = PKEY and created on first access.
         ''' </summary>
         Public Class BV_ERGGERICHTBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Every property below reaches its column by casting _container to
            ''' BV_ERGGERICHTBERTable. Rows should therefore be built with that table, as NewRow
            ''' does.
            ''' </summary>
            Public Sub New(table As BV_ERGGERICHTBERTable)
               MyBase.New(table)
            End Sub

            ''' <summary>
            ''' IDX takes the column default 0. Nothing in this file writes it for group rows.
            ''' </summary>
            Public Property IDX As Integer
               Get
                  ' _container is cast to BV_ERGGERICHTBERTable. A row held by any other container
                  ' throws InvalidCastException in every property of this class.
                  Return Me.Get(Of Integer)(DirectCast(_container, BV_ERGGERICHTBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  Me.Set(Of Integer)(DirectCast(_container, BV_ERGGERICHTBERTable).IDXColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Changing PKEY after child rows exist detaches them. The _Row properties look up
            ''' REFPKEY = PKEY and would then create new empty child rows, while the old ones keep
            ''' the former key.
            ''' </summary>
            Public Property PKEY As String
               Get
                  ' Each of the eight _Row getters reads PKEY for its lookup, so every read of an
                  ' ERG property reads PKEY once more.
                  Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  ' None of the _Row getters caches a child row. A new PKEY therefore takes effect
                  ' on the very next lookup of each of them.
                  Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  ' InitRow fills only the primary key, so REFPKEY on a new group row is whatever
                  ' the column default gives until something sets it.
                  Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERTable).REFPKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Returns the one ERGGERICHTBER child row of this group row and creates it when it
            ''' does not exist yet. Reading this property adds a row to the child table when none is
            ''' found. So does reading ERGGERICHT or ERGGERICHT_DESC, which both go through it. A
            ''' plain read can therefore change the data set.
            ''' </summary>
            Public ReadOnly Property ERGGERICHTBER_Row As ERGGERICHTBERTable.ERGGERICHTBERRow
               Get
                  ' row is assigned on both branches below, either from the index result or from
                  ' NewRow, before it is returned.
                  Dim row As ERGGERICHTBERTable.ERGGERICHTBERRow
                  ' The child table is fetched by the same name that its constructor and the
                  ' relation BV_ERGGERICHTBER_ERGGERICHTBER use. Renaming the table means changing
                  ' all of these, plus the view's CreateColumns.
                  Dim childTable As ERGGERICHTBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ERGGERICHTBER"), ERGGERICHTBERTable)
                  ' Finds the child rows whose REFPKEY equals this row's PKEY, using an index on
                  ' REFPKEY. The model expects at most one match. If several rows carry the same
                  ' REFPKEY, only the first one the index returns is read and written; the others
                  ' are left untouched.
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                  ' An empty result is the normal case for a group row that has never held this
                  ' value, and it leads to creating the child row below.
                  If rows.Count <> 0 Then
                     ' Worked case: the group row has PKEY k and one child row has REFPKEY k. Rows
                     ' returns one entry, Count is 1, and that row is cast and returned with no
                     ' write at all.
                     row = DirectCast(rows(0), ERGGERICHTBERTable.ERGGERICHTBERRow)
                  Else
                     ' NewRow runs InitRow, which fills the primary key column from RowIdentifier.
                     ' PKEY is then set to a fresh GUID on the next line.
                     row = DirectCast(childTable.NewRow(), ERGGERICHTBERTable.ERGGERICHTBERRow)
                     ' Format "N" gives 32 lowercase hex digits with no hyphens or braces, e.g.
                     ' 3f2504e04f8941d39a0c0305e82c3301. No check against existing keys is made.
                     row.PKEY = System.Guid.NewGuid().ToString("N")
                     ' REFPKEY is the column the lookup above searches on, so it must equal the
                     ' group row's PKEY when the child is created. If PKEY changes later, this row
                     ' is no longer found, and the next read creates another one.
                     row.REFPKEY = PKEY
                     ' The row is added before it is returned, so callers always get a row that
                     ' already belongs to the child table and must not add it again.
                     childTable.AddRow(row)
                  End If

                  ' On a second read with the same PKEY, the index lookup above finds the row just
                  ' added and takes the Count branch. Repeated reads therefore leave one child row
                  ' for this group row.
                  Return row
               End Get
            End Property

            ''' <summary>
            ''' The stored value lives in VALUEDB of the child row. The getter creates the child row
            ''' when it is missing, just as ERGGERICHTBER_Row does.
            ''' </summary>
            Public Property ERGGERICHT As String
               Get
                  ' Each read of ERGGERICHT runs the full lookup through ERGGERICHTBER_Row again;
                  ' the group row holds no reference to its child.
                  Return ERGGERICHTBER_Row.VALUEDB
               End Get
               Set(value As String)
                  ' With evaluates ERGGERICHTBER_Row once, so the comparison and both writes go to
                  ' the same child row, and the index lookup runs only once per assignment.
                  With ERGGERICHTBER_Row
                     ' When Compare.String reports the current VALUEDB and the new value as equal,
                     ' neither column is written, and an assignment of the same value leaves the
                     ' row as it was. The child row is still created by the With line if it did
                     ' not exist.
                     If Not Compare.String.Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        ' VALUE, the displayed text, gets the same string as VALUEDB. After this
                        ' setter, ERGGERICHT and ERGGERICHT_DESC return equal values until VALUE
                        ' is written through another path, such as the child row itself or the
                        ' view.
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Returns the displayed text from VALUE and never reads VALUEDB. It can differ from
            ''' ERGGERICHT when VALUE was written directly.
            ''' </summary>
            Public ReadOnly Property ERGGERICHT_DESC As String
               Get
                  ' The read goes through ERGGERICHTBER_Row, so a first read here creates the
                  ' child row and returns its VALUE as the column default left it.
                  Return ERGGERICHTBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Follows the same rule as ERGGERICHTBER_Row, for the ERGVERFARTBER child table. A
            ''' missing child row is created with a GUID PKEY and REFPKEY set to this row's PKEY,
            ''' and it is added before it is returned. A read alone can add that row.
            ''' </summary>
            Public ReadOnly Property ERGVERFARTBER_Row As ERGVERFARTBERTable.ERGVERFARTBERRow
               Get
                  Dim row As ERGVERFARTBERTable.ERGVERFARTBERRow
                  ' If a copied getter keeps the old table name in this string, it still compiles
                  ' but throws InvalidCastException at this cast, because the lookup returns the
                  ' ERGGERICHTBER table.
                  Dim childTable As ERGVERFARTBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ERGVERFARTBER"), ERGVERFARTBERTable)
                  ' The key is the group row's PKEY, wrapped in a one-element Object array to
                  ' match the one-column index on REFPKEY.
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                  If rows.Count <> 0 Then
                     ' rows(0) is the first entry of the index result. The DirectCast relies on
                     ' ERGVERFARTBERTable holding ERGVERFARTBERRow objects, which its NewRow
                     ' builds.
                     row = DirectCast(rows(0), ERGVERFARTBERTable.ERGVERFARTBERRow)
                  Else
                     row = DirectCast(childTable.NewRow(), ERGVERFARTBERTable.ERGVERFARTBERRow)
                     ' The GUID replaces the key InitRow set from RowIdentifier, so a child row
                     ' created here ends up with a GUID string as its primary key.
                     row.PKEY = System.Guid.NewGuid().ToString("N")
                     row.REFPKEY = PKEY
                     ' AddRow runs only after both keys are set, so the row enters the table
                     ' already carrying the REFPKEY the lookup searches on.
                     childTable.AddRow(row)
                  End If

                  Return row
               End Get
            End Property

            ''' <summary>
            ''' The getter returns VALUEDB. The setter writes VALUEDB and VALUE together and skips
            ''' both when Compare.String finds VALUEDB unchanged; the child row is created even
            ''' then.
            ''' </summary>
            Public Property ERGVERFART As String
               Get
                  ' VALUEDB is returned exactly as stored, with no conversion.
                  Return ERGVERFARTBER_Row.VALUEDB
               End Get
               Set(value As String)
                  ' With holds one child row for the whole setter. Writing ERGVERFARTBER_Row at
                  ' each use would repeat the index lookup up to three times.
                  With ERGVERFARTBER_Row
                     If Not Compare.String.Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Returns VALUE, which matches ERGVERFART only while nothing else has written VALUE.
            ''' </summary>
            Public ReadOnly Property ERGVERFART_DESC As String
               Get
                  Return ERGVERFARTBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Create-on-read for the ERGDATEINRBER child table. Only the first row with REFPKEY
            ''' equal to PKEY is used; a new one gets a 32-digit GUID PKEY.
            ''' </summary>
            Public ReadOnly Property ERGDATEINRBER_Row As ERGDATEINRBERTable.ERGDATEINRBERRow
               Get
                  Dim row As ERGDATEINRBERTable.ERGDATEINRBERRow
                  Dim childTable As ERGDATEINRBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ERGDATEINRBER"), ERGDATEINRBERTable)
                  ' The same REFPKEY index is requested on every read. The index is handed out by
                  ' IndexContainer, and this getter keeps no reference to it between calls.
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                  If rows.Count <> 0 Then
                     row = DirectCast(rows(0), ERGDATEINRBERTable.ERGDATEINRBERRow)
                  Else
                     ' NewRow is declared to return ModelRowBase. The cast to ERGDATEINRBERRow
                     ' matches the type that NewRow of ERGDATEINRBERTable constructs.
                     row = DirectCast(childTable.NewRow(), ERGDATEINRBERTable.ERGDATEINRBERRow)
                     row.PKEY = System.Guid.NewGuid().ToString("N")
                     row.REFPKEY = PKEY
                     childTable.AddRow(row)
                  End If

                  Return row
               End Get
            End Property

            ''' <summary>
            ''' The value is held as a string in VALUEDB. This class does no date parsing or
            ''' checking; VALUE gets the same string on assignment.
            ''' </summary>
            Public Property ERGDATEINR As String
               Get
                  ' The string comes from VALUEDB as stored. Callers that need another type must
                  ' convert it themselves.
                  Return ERGDATEINRBER_Row.VALUEDB
               End Get
               Set(value As String)
                  With ERGDATEINRBER_Row
                     If Not Compare.String.Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        ' Worked case: VALUEDB is "a" and VALUE was set directly to "x". Assigning
                        ' "b" writes both, so VALUE becomes "b". Assigning "a" instead, when
                        ' Compare.String.Invoke reports the two equal, writes nothing and VALUE
                        ' stays "x".
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Displayed text from VALUE; it can drift from ERGDATEINR when VALUE is written
            ''' elsewhere.
            ''' </summary>
            Public ReadOnly Property ERGDATEINR_DESC As String
               Get
                  Return ERGDATEINRBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Create-on-read for the ERGTXTBER child table. Reading ERGTXT or ERGTXT_DESC on a row
            ''' without text adds an empty child row.
            ''' </summary>
            Public ReadOnly Property ERGTXTBER_Row As ERGTXTBERTable.ERGTXTBERRow
               Get
                  Dim row As ERGTXTBERTable.ERGTXTBERRow
                  Dim childTable As ERGTXTBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ERGTXTBER"), ERGTXTBERTable)
                  ' PKEY is read once per call for this key array. If PKEY changes between two
                  ' reads, the two reads can return different child rows.
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                  If rows.Count <> 0 Then
                     row = DirectCast(rows(0), ERGTXTBERTable.ERGTXTBERRow)
                  Else
                     row = DirectCast(childTable.NewRow(), ERGTXTBERTable.ERGTXTBERRow)
                     row.PKEY = System.Guid.NewGuid().ToString("N")
                     row.REFPKEY = PKEY
                     ' Because the row is added here, a caller that only reads ERGTXT still leaves
                     ' a new ERGTXTBER row in its child table.
                     childTable.AddRow(row)
                  End If

                  Return row
               End Get
            End Property

            ''' <summary>
            ''' VALUEDB holds the stored text. An assignment copies the same string into VALUE
            ''' unless Compare.String reports it equal to the current VALUEDB.
            ''' </summary>
            Public Property ERGTXT As String
               Get
                  ' The text comes back from VALUEDB unchanged. This class applies no length limit
                  ' or trimming.
                  Return ERGTXTBER_Row.VALUEDB
               End Get
               Set(value As String)
                  With ERGTXTBER_Row
                     If Not Compare.String.Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        ' VALUE is written after VALUEDB, so both hold the new string only once
                        ' this line has run.
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Returns VALUE, which is not kept in step with VALUEDB when either is written
            ''' directly.
            ''' </summary>
            Public ReadOnly Property ERGTXT_DESC As String
               Get
                  Return ERGTXTBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Create-on-read for the ERGZNRBER child table. Besides the VALUE group, this child
            ''' row carries ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB. Those are reached only
            ''' through this property or the view, never through ERGZNR.
            ''' </summary>
            Public ReadOnly Property ERGZNRBER_Row As ERGZNRBERTable.ERGZNRBERRow
               Get
                  Dim row As ERGZNRBERTable.ERGZNRBERRow
                  Dim childTable As ERGZNRBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ERGZNRBER"), ERGZNRBERTable)
                  ' The lookup uses REFPKEY only. ID and IDDB of ERGZNRBER play no part in finding
                  ' the child row.
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                  If rows.Count <> 0 Then
                     row = DirectCast(rows(0), ERGZNRBERTable.ERGZNRBERRow)
                  Else
                     row = DirectCast(childTable.NewRow(), ERGZNRBERTable.ERGZNRBERRow)
                     row.PKEY = System.Guid.NewGuid().ToString("N")
                     ' REFPKEY ties the new ERGZNRBER row to this group row. Its ID group keeps
                     ' the column defaults, since this getter sets only PKEY and REFPKEY.
                     row.REFPKEY = PKEY
                     childTable.AddRow(row)
                  End If

                  Return row
               End Get
            End Property

            ''' <summary>
            ''' Reads and writes only VALUEDB and VALUE. ID and IDDB on the same child row are not
            ''' touched, so the ID pair and the VALUE pair can hold different content.
            ''' </summary>
            Public Property ERGZNR As String
               Get
                  Return ERGZNRBER_Row.VALUEDB
               End Get
               Set(value As String)
                  With ERGZNRBER_Row
                     ' The check compares VALUEDB alone, so a row whose IDDB differs is still left
                     ' untouched when VALUEDB already matches.
                     If Not Compare.String.Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Displayed text from VALUE of ERGZNRBER; the ID columns play no part here.
            ''' </summary>
            Public ReadOnly Property ERGZNR_DESC As String
               Get
                  Return ERGZNRBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Create-on-read for the ERGAKTZEIBER child table, with a GUID PKEY and REFPKEY set to
            ''' this row's PKEY.
            ''' </summary>
            Public ReadOnly Property ERGAKTZEIBER_Row As ERGAKTZEIBERTable.ERGAKTZEIBERRow
               Get
                  Dim row As ERGAKTZEIBERTable.ERGAKTZEIBERRow
                  Dim childTable As ERGAKTZEIBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ERGAKTZEIBER"), ERGAKTZEIBERTable)
                  ' Like the other getters, this searches the child table by REFPKEY. A second
                  ' child row with the same REFPKEY is never returned while an earlier one comes
                  ' first in the index.
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                  If rows.Count <> 0 Then
                     row = DirectCast(rows(0), ERGAKTZEIBERTable.ERGAKTZEIBERRow)
                  Else
                     row = DirectCast(childTable.NewRow(), ERGAKTZEIBERTable.ERGAKTZEIBERRow)
                     row.PKEY = System.Guid.NewGuid().ToString("N")
                     row.REFPKEY = PKEY
                     ' After this AddRow, ERGAKTZEI and ERGAKTZEI_DESC both read this new row
                     ' until PKEY of the group row changes.
                     childTable.AddRow(row)
                  End If

                  Return row
               End Get
            End Property

            ''' <summary>
            ''' The getter returns VALUEDB. The setter keeps VALUE equal to VALUEDB and writes
            ''' nothing when Compare.String finds the value unchanged.
            ''' </summary>
            Public Property ERGAKTZEI As String
               Get
                  ' Reads VALUEDB of ERGAKTZEIBER. A first read on a group row with no such child
                  ' creates one and returns the default of VALUEDB.
                  Return ERGAKTZEIBER_Row.VALUEDB
               End Get
               Set(value As String)
                  With ERGAKTZEIBER_Row
                     If Not Compare.String.Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        ' Both columns get the same string here. Writes made elsewhere can set
                        ' them apart again.
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Returns VALUE, which can differ from ERGAKTZEI after a direct write to either
            ''' column.
            ''' </summary>
            Public ReadOnly Property ERGAKTZEI_DESC As String
               Get
                  Return ERGAKTZEIBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Create-on-read for the ERGDATVERKBER child table. The first match by REFPKEY wins;
            ''' otherwise a new row is added.
            ''' </summary>
            Public ReadOnly Property ERGDATVERKBER_Row As ERGDATVERKBERTable.ERGDATVERKBERRow
               Get
                  Dim row As ERGDATVERKBERTable.ERGDATVERKBERRow
                  Dim childTable As ERGDATVERKBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ERGDATVERKBER"), ERGDATVERKBERTable)
                  ' The getter searches only this group row's ERGDATVERKBER child. Rows of other
                  ' group rows are excluded because their REFPKEY holds a different PKEY.
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                  If rows.Count <> 0 Then
                     row = DirectCast(rows(0), ERGDATVERKBERTable.ERGDATVERKBERRow)
                  Else
                     row = DirectCast(childTable.NewRow(), ERGDATVERKBERTable.ERGDATVERKBERRow)
                     row.PKEY = System.Guid.NewGuid().ToString("N")
                     row.REFPKEY = PKEY
                     ' The row is added with IDX at its column default of 0, since this getter
                     ' never sets IDX.
                     childTable.AddRow(row)
                  End If

                  Return row
               End Get
            End Property

            ''' <summary>
            ''' The value is held as a string in VALUEDB and copied unchanged into VALUE; no date
            ''' conversion happens here.
            ''' </summary>
            Public Property ERGDATVERK As String
               Get
                  ' VALUEDB is returned as a plain string. This class does no date conversion.
                  Return ERGDATVERKBER_Row.VALUEDB
               End Get
               Set(value As String)
                  With ERGDATVERKBER_Row
                     If Not Compare.String.Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        ' VALUE is set to the same string as VALUEDB, so ERGDATVERK_DESC returns
                        ' the new value right after this setter.
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Displayed text from VALUE; it equals ERGDATVERK only while the setter above is the
            ''' only writer.
            ''' </summary>
            Public ReadOnly Property ERGDATVERK_DESC As String
               Get
                  Return ERGDATVERKBER_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Create-on-read for the ERGDATZUGBER child table; a read on a row without this value
            ''' adds an empty child row.
            ''' </summary>
            Public ReadOnly Property ERGDATZUGBER_Row As ERGDATZUGBERTable.ERGDATZUGBERRow
               Get
                  Dim row As ERGDATZUGBERTable.ERGDATZUGBERRow
                  Dim childTable As ERGDATZUGBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ERGDATZUGBER"), ERGDATZUGBERTable)
                  ' The last of the eight lookups, built the same way: one column, REFPKEY,
                  ' searched with this row's PKEY.
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                  If rows.Count <> 0 Then
                     row = DirectCast(rows(0), ERGDATZUGBERTable.ERGDATZUGBERRow)
                  Else
                     row = DirectCast(childTable.NewRow(), ERGDATZUGBERTable.ERGDATZUGBERRow)
                     row.PKEY = System.Guid.NewGuid().ToString("N")
                     row.REFPKEY = PKEY
                     ' This is the last create-on-read path. After one read of each of the eight
                     ' _Row properties, a group row has a child row in every field table.
                     childTable.AddRow(row)
                  End If

                  Return row
               End Get
            End Property

            ''' <summary>
            ''' Stores the string in VALUEDB and VALUE alike, skipping both writes when
            ''' Compare.String finds VALUEDB unchanged.
            ''' </summary>
            Public Property ERGDATZUG As String
               Get
                  ' The getter reads VALUEDB of ERGDATZUGBER through the same create-on-read path
                  ' as the other seven values.
                  Return ERGDATZUGBER_Row.VALUEDB
               End Get
               Set(value As String)
                  With ERGDATZUGBER_Row
                     If Not Compare.String.Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        ' When Compare.String.Invoke reports a difference, VALUEDB is written
                        ' first and then VALUE, both with the incoming string.
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Returns VALUE, which may differ from ERGDATZUG after a direct write.
            ''' </summary>
            Public ReadOnly Property ERGDATZUG_DESC As String
               Get
                  Return ERGDATZUGBER_Row.VALUE
               End Get
            End Property
         End Class
      End Class

      ' -------------------------------------------------------------------------------------------------
      ' - ERGGERICHTBERTable
      ' -------------------------------------------------------------------------------------------------
      Public Class ERGGERICHTBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' PKEY is the primary key. REFPKEY holds the PKEY of the owning BV_ERGGERICHTBER row and
         ''' is the column the _Row lookups index on.
         ''' </summary>
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
         ''' <summary>
         ''' IDX starts at 0. The _Row properties never set it, so child rows they create keep 0.
         ''' </summary>
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
         ''' <summary>
         ''' VALUE is the displayed text and VALUEDB the stored value. The three columns between
         ''' them are carried as plain strings, with no rule applied in this class.
         ''' </summary>
         Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         ''' <summary>
         ''' ERGGERICHT on the group row reads this column, and its setter compares against it.
         ''' </summary>
         Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

         ''' <summary>
         ''' Used by Clone; a table built this way has no parent table.
         ''' </summary>
         Protected Sub New()
            MyBase.New("ERGGERICHTBER")
            AddColumns()
            ' The clone constructor also runs AddColumns before InitClass, so a clone has the same
            ' eight columns as the original.
            InitClass()
         End Sub

         ''' <summary>
         ''' The name passed here is the one the group table's relations, the row's _Row property
         ''' and the view use to find this table.
         ''' </summary>
         Public Sub New(parentTable As BV_ERGGERICHTBERTable)
            MyBase.New("ERGGERICHTBER", parentTable)
            AddColumns()
            ' InitClass follows AddColumns here too, so it runs once all eight columns are
            ' present.
            InitClass()
         End Sub

         ''' <summary>
         ''' Copies Expressions and ExtendedProperties only. The result has the columns, but no rows
         ''' and no parent.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ERGGERICHTBERTable()
            MyBase.Expressions.CopyTo(result.Expressions)
            MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
            ' The result is typed as ModelTable, and it can be cast back to ERGGERICHTBERTable,
            ' since that is the type it was created as.
            Return result
         End Function

         ''' <summary>
         ''' Key columns come first, then the five VALUE columns, in the same order as the view maps
         ''' them.
         ''' </summary>
         Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
         End Sub

         ''' <summary>
         ''' The primary key is first set from RowIdentifier. Rows created by the group row's
         ''' ERGGERICHTBER_Row then receive a GUID PKEY instead.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            ' Rows from NewRow are not yet in the table. ERGGERICHTBER_Row on the group row sets
            ' PKEY and REFPKEY and then calls AddRow.
            Return InitRow(New ERGGERICHTBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               ' This must match both the class NewRow creates and the type that ERGGERICHTBER_Row
               ' casts rows(0) to.
               Return GetType(ERGGERICHTBERTable.ERGGERICHTBERRow)
            End Get
         End Property

         ''' <summary>
         ''' Field marks a table that holds one value of the group; the owning group table returns
         ''' Group.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.Field
            End Get
         End Property

         ''' <summary>
         ''' This row gives plain typed access to the eight columns and keeps no rules of its own.
         ''' Keeping VALUE and VALUEDB together is done by the ERGGERICHT setter on the group row.
         ''' </summary>
         Public Class ERGGERICHTBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As ERGGERICHTBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  ' _container is cast to ERGGERICHTBERTable, so the row must belong to that table
                  ' or InvalidCastException is thrown.
                  Return Me.Get(Of String)(DirectCast(_container, ERGGERICHTBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  ' Changing PKEY of a child row does not break its link. The group row finds
                  ' children by REFPKEY, so this row is still found afterwards.
                  Me.Set(Of String)(DirectCast(_container, ERGGERICHTBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  ' REFPKEY holds the owning group row's PKEY. Changing it moves this row into
                  ' another group row's lookup, or into none.
                  Return Me.Get(Of String)(DirectCast(_container, ERGGERICHTBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGGERICHTBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX As Integer
               Get
                  ' IDX stays 0 for rows created by ERGGERICHTBER_Row, because that getter never
                  ' sets it.
                  Return Me.Get(Of Integer)(DirectCast(_container, ERGGERICHTBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  Me.Set(Of Integer)(DirectCast(_container, ERGGERICHTBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  ' VALUE is the text returned by ERGGERICHT_DESC.
                  Return Me.Get(Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB As String
               Get
                  ' VALUEDB is the column read by ERGGERICHT on the group row.
                  Return Me.Get(Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  ' A write here skips the comparison and the copy into VALUE that the ERGGERICHT
                  ' setter performs.
                  Me.Set(Of String)(DirectCast(_container, ERGGERICHTBERTable).VALUEDBColumn, value)
               End Set
            End Property
         End Class
      End Class

      ' -------------------------------------------------------------------------------------------------
      ' - ERGVERFARTBERTable
      ' -------------------------------------------------------------------------------------------------
      Public Class ERGVERFARTBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' The same eight columns as ERGGERICHTBERTable, declared in the same order, which
         ''' AddColumns follows.
         ''' </summary>
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

         ''' <summary>
         ''' This constructor takes no parent table, and Clone is its only caller in this file.
         ''' </summary>
         Protected Sub New()
            MyBase.New("ERGVERFARTBER")
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Created by CreateChildTables of BV_ERGGERICHTBERTable. The name must match the relation
         ''' BV_ERGGERICHTBER_ERGVERFARTBER and the view's lookup.
         ''' </summary>
         Public Sub New(parentTable As BV_ERGGERICHTBERTable)
            MyBase.New("ERGVERFARTBER", parentTable)
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Like the other field tables, the clone carries columns, Expressions and
         ''' ExtendedProperties but no rows and no parent.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ERGVERFARTBERTable()
            MyBase.Expressions.CopyTo(result.Expressions)
            MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
            ' The clone is returned as ModelTable and holds no rows, because CopyTo is called only
            ' for Expressions and ExtendedProperties.
            Return result
         End Function

         ''' <summary>
         ''' The column order is the same as in ERGGERICHTBERTable: keys, IDX, then the VALUE group.
         ''' </summary>
         Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
         End Sub

         ''' <summary>
         ''' The key comes from RowIdentifier. Rows created through ERGVERFARTBER_Row receive a GUID
         ''' PKEY immediately afterwards.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            ' The row is built and initialized but not added. ERGVERFARTBER_Row calls AddRow once
            ' the keys are set.
            Return InitRow(New ERGVERFARTBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               Return GetType(ERGVERFARTBERTable.ERGVERFARTBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.Field
            End Get
         End Property

         ''' <summary>
         ''' Every property casts _container to ERGVERFARTBERTable. A row built with any other table
         ''' throws InvalidCastException on its first property access.
         ''' </summary>
         Public Class ERGVERFARTBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As ERGVERFARTBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGVERFARTBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGVERFARTBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGVERFARTBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  ' The value written here decides which group row's ERGVERFARTBER_Row lookup
                  ' finds this row.
                  Me.Set(Of String)(DirectCast(_container, ERGVERFARTBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX As Integer
               Get
                  Return Me.Get(Of Integer)(DirectCast(_container, ERGVERFARTBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  Me.Set(Of Integer)(DirectCast(_container, ERGVERFARTBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  ' A direct write to VALUEDB leaves VALUE as it was, so ERGVERFART and
                  ' ERGVERFART_DESC can then return different strings.
                  Me.Set(Of String)(DirectCast(_container, ERGVERFARTBERTable).VALUEDBColumn, value)
               End Set
            End Property
         End Class
      End Class

      ' -------------------------------------------------------------------------------------------------
      ' - ERGDATEINRBERTable
      ' -------------------------------------------------------------------------------------------------
      Public Class ERGDATEINRBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' This declares the same eight columns as the other field tables. Only the table name
         ''' given to MyBase.New tells them apart.
         ''' </summary>
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

         ''' <summary>
         ''' This constructor is used by Clone and passes no parent table.
         ''' </summary>
         Protected Sub New()
            MyBase.New("ERGDATEINRBER")
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Created by CreateChildTables. The name ERGDATEINRBER must match the relation
         ''' BV_ERGGERICHTBER_ERGDATEINRBER and the view's lookup.
         ''' </summary>
         Public Sub New(parentTable As BV_ERGGERICHTBERTable)
            MyBase.New("ERGDATEINRBER", parentTable)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ERGDATEINRBERTable()
            MyBase.Expressions.CopyTo(result.Expressions)
            MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
            ' The clone has the columns but no parent, no rows and no relation.
            Return result
         End Function

         Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
         End Sub

         ''' <summary>
         ''' The key comes from RowIdentifier. ERGDATEINRBER_Row overwrites it with a GUID for the
         ''' rows it creates.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ERGDATEINRBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               ' This matches the ERGDATEINRBERRow that NewRow builds and that ERGDATEINRBER_Row
               ' casts to.
               Return GetType(ERGDATEINRBERTable.ERGDATEINRBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.Field
            End Get
         End Property

         ''' <summary>
         ''' This row class adds no behaviour. The typed properties only cast _container and call
         ''' Get or Set on one column.
         ''' </summary>
         Public Class ERGDATEINRBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As ERGDATEINRBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATEINRBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATEINRBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATEINRBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  ' The value written here decides which group row's ERGDATEINRBER_Row lookup
                  ' finds this row.
                  Me.Set(Of String)(DirectCast(_container, ERGDATEINRBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX As Integer
               Get
                  Return Me.Get(Of Integer)(DirectCast(_container, ERGDATEINRBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  Me.Set(Of Integer)(DirectCast(_container, ERGDATEINRBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  ' The value is stored as a string. This class applies no date rule.
                  Me.Set(Of String)(DirectCast(_container, ERGDATEINRBERTable).VALUEDBColumn, value)
               End Set
            End Property
         End Class
      End Class

      ' -------------------------------------------------------------------------------------------------
      ' - ERGTXTBERTable
      ' -------------------------------------------------------------------------------------------------
      Public Class ERGTXTBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' The column set is identical to the other field tables. ERGTXTBER text is kept in VALUE
         ''' and VALUEDB like any other value.
         ''' </summary>
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

         ''' <summary>
         ''' This constructor is used by Clone and takes no parent table.
         ''' </summary>
         Protected Sub New()
            MyBase.New("ERGTXTBER")
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Created by CreateChildTables. The name ERGTXTBER must match the relation
         ''' BV_ERGGERICHTBER_ERGTXTBER and the view's lookup.
         ''' </summary>
         Public Sub New(parentTable As BV_ERGGERICHTBERTable)
            MyBase.New("ERGTXTBER", parentTable)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ERGTXTBERTable()
            MyBase.Expressions.CopyTo(result.Expressions)
            MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
            ' The clone copies Expressions and ExtendedProperties only.
            Return result
         End Function

         Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
         End Sub

         ''' <summary>
         ''' The key comes from RowIdentifier until ERGTXTBER_Row assigns a GUID.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            ' The row is built and initialized but not added here.
            Return InitRow(New ERGTXTBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               Return GetType(ERGTXTBERTable.ERGTXTBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.Field
            End Get
         End Property

         ''' <summary>
         ''' This row class only reads and writes columns; none of its setters writes more than one
         ''' column.
         ''' </summary>
         Public Class ERGTXTBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As ERGTXTBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGTXTBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGTXTBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGTXTBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  ' The value written here decides which group row's ERGTXTBER_Row lookup finds
                  ' this row.
                  Me.Set(Of String)(DirectCast(_container, ERGTXTBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX As Integer
               Get
                  Return Me.Get(Of Integer)(DirectCast(_container, ERGTXTBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  Me.Set(Of Integer)(DirectCast(_container, ERGTXTBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGTXTBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGTXTBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGTXTBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGTXTBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGTXTBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGTXTBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGTXTBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGTXTBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGTXTBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  ' A write here bypasses the ERGTXT setter, so VALUE keeps its previous text.
                  Me.Set(Of String)(DirectCast(_container, ERGTXTBERTable).VALUEDBColumn, value)
               End Set
            End Property
         End Class
      End Class

      ' -------------------------------------------------------------------------------------------------
      ' - ERGZNRBERTable
      ' -------------------------------------------------------------------------------------------------
      Public Class ERGZNRBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' Of the eight field tables, only this one has more than eight columns: thirteen in all.
         ''' </summary>
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
         ''' <summary>
         ''' The ID group mirrors the VALUE group, column for column, with IDDB as its stored value.
         ''' No setter in this file keeps ID and IDDB in step.
         ''' </summary>
         Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
         Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
         Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
         Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
         Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
         Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

         ''' <summary>
         ''' This constructor is used by Clone. A cloned ERGZNRBER table also gets all thirteen
         ''' columns through AddColumns.
         ''' </summary>
         Protected Sub New()
            MyBase.New("ERGZNRBER")
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Created by CreateChildTables. The name ERGZNRBER must match the relation
         ''' BV_ERGGERICHTBER_ERGZNRBER and the view's lookup.
         ''' </summary>
         Public Sub New(parentTable As BV_ERGGERICHTBERTable)
            ' Created fifth by CreateChildTables, the same place it holds among the relations and
            ' the view's column groups.
            MyBase.New("ERGZNRBER", parentTable)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ERGZNRBERTable()
            MyBase.Expressions.CopyTo(result.Expressions)
            MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
         End Function

         ''' <summary>
         ''' Thirteen columns: three key columns, then the ID group, then the VALUE group, the same
         ''' order the view uses.
         ''' </summary>
         Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(IDColumn)
            MyBase.Columns.Add(IDFICColumn)
            MyBase.Columns.Add(IDQMODEColumn)
            MyBase.Columns.Add(IDINFOCONDPARAMColumn)
            MyBase.Columns.Add(IDDBColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
         End Sub

         ''' <summary>
         ''' The key comes from RowIdentifier. ERGZNRBER_Row replaces it with a GUID for the rows it
         ''' creates.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            ' The row is built and initialized but not added. ERGZNRBER_Row adds it after setting
            ' the keys.
            Return InitRow(New ERGZNRBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               Return GetType(ERGZNRBERTable.ERGZNRBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.Field
            End Get
         End Property

         ''' <summary>
         ''' Besides the shared properties, this row has ID, IDFIC, IDQMODE, IDINFOCONDPARAM and
         ''' IDDB. Nothing on the group row reads or writes these five.
         ''' </summary>
         Public Class ERGZNRBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As ERGZNRBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGZNRBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGZNRBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGZNRBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGZNRBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX As Integer
               Get
                  Return Me.Get(Of Integer)(DirectCast(_container, ERGZNRBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  Me.Set(Of Integer)(DirectCast(_container, ERGZNRBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property ID As String
               Get
                  ' ID is read only through this property or the view's ERGZNRBER_ID column.
                  ' ERGZNR and ERGZNR_DESC never touch it.
                  Return Me.Get(Of String)(DirectCast(_container, ERGZNRBERTable).IDColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGZNRBERTable).IDColumn, value)
               End Set
            End Property

            Public Property IDFIC As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGZNRBERTable).IDFICColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGZNRBERTable).IDFICColumn, value)
               End Set
            End Property

            Public Property IDQMODE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGZNRBERTable).IDQMODEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGZNRBERTable).IDQMODEColumn, value)
               End Set
            End Property

            Public Property IDINFOCONDPARAM As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGZNRBERTable).IDINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGZNRBERTable).IDINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property IDDB As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGZNRBERTable).IDDBColumn)
               End Get
               Set(value As String)
                  ' IDDB is written only by this setter and by the view's ERGZNRBER_IDDB. No code
                  ' in this file copies it into ID or from VALUEDB.
                  Me.Set(Of String)(DirectCast(_container, ERGZNRBERTable).IDDBColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGZNRBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  ' VALUE is what ERGZNR_DESC returns and what the ERGZNR setter overwrites
                  ' together with VALUEDB.
                  Me.Set(Of String)(DirectCast(_container, ERGZNRBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGZNRBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGZNRBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGZNRBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGZNRBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGZNRBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGZNRBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB As String
               Get
                  ' VALUEDB is read by ERGZNR on the group row and compared by its setter; IDDB
                  ' takes no part in either.
                  Return Me.Get(Of String)(DirectCast(_container, ERGZNRBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGZNRBERTable).VALUEDBColumn, value)
               End Set
            End Property
         End Class
      End Class

      ' -------------------------------------------------------------------------------------------------
      ' - ERGAKTZEIBERTable
      ' -------------------------------------------------------------------------------------------------
      Public Class ERGAKTZEIBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' This table is built like the other five-value field tables, under the name
         ''' ERGAKTZEIBER.
         ''' </summary>
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

         ''' <summary>
         ''' This constructor is used by Clone and passes no parent table.
         ''' </summary>
         Protected Sub New()
            MyBase.New("ERGAKTZEIBER")
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Created by CreateChildTables. The name ERGAKTZEIBER must match the relation
         ''' BV_ERGGERICHTBER_ERGAKTZEIBER and the view's lookup.
         ''' </summary>
         Public Sub New(parentTable As BV_ERGGERICHTBERTable)
            MyBase.New("ERGAKTZEIBER", parentTable)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ERGAKTZEIBERTable()
            MyBase.Expressions.CopyTo(result.Expressions)
            MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
            ' The result is a new ERGAKTZEIBERTable with columns, Expressions and
            ' ExtendedProperties, and no rows.
            Return result
         End Function

         Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
         End Sub

         ''' <summary>
         ''' The key comes from RowIdentifier until ERGAKTZEIBER_Row sets a GUID.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ERGAKTZEIBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               Return GetType(ERGAKTZEIBERTable.ERGAKTZEIBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.Field
            End Get
         End Property

         ''' <summary>
         ''' Each property casts _container to ERGAKTZEIBERTable. A row built with another table
         ''' throws InvalidCastException.
         ''' </summary>
         Public Class ERGAKTZEIBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As ERGAKTZEIBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGAKTZEIBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGAKTZEIBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGAKTZEIBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  ' REFPKEY must equal the owning group row's PKEY for ERGAKTZEIBER_Row to find
                  ' this row.
                  Me.Set(Of String)(DirectCast(_container, ERGAKTZEIBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX As Integer
               Get
                  Return Me.Get(Of Integer)(DirectCast(_container, ERGAKTZEIBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  Me.Set(Of Integer)(DirectCast(_container, ERGAKTZEIBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  ' A write here leaves VALUE unchanged, unlike the ERGAKTZEI setter.
                  Me.Set(Of String)(DirectCast(_container, ERGAKTZEIBERTable).VALUEDBColumn, value)
               End Set
            End Property
         End Class
      End Class

      ' -------------------------------------------------------------------------------------------------
      ' - ERGDATVERKBERTable
      ' -------------------------------------------------------------------------------------------------
      Public Class ERGDATVERKBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' This table is built like the other five-value field tables, under the name
         ''' ERGDATVERKBER.
         ''' </summary>
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

         ''' <summary>
         ''' This constructor is used by Clone and takes no parent table.
         ''' </summary>
         Protected Sub New()
            MyBase.New("ERGDATVERKBER")
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Created by CreateChildTables. The name ERGDATVERKBER must match the relation
         ''' BV_ERGGERICHTBER_ERGDATVERKBER and the view's lookup.
         ''' </summary>
         Public Sub New(parentTable As BV_ERGGERICHTBERTable)
            MyBase.New("ERGDATVERKBER", parentTable)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ERGDATVERKBERTable()
            MyBase.Expressions.CopyTo(result.Expressions)
            MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
            ' The clone has no rows and no parent.
            Return result
         End Function

         Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
         End Sub

         ''' <summary>
         ''' The key comes from RowIdentifier until ERGDATVERKBER_Row sets a GUID.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ERGDATVERKBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               Return GetType(ERGDATVERKBERTable.ERGDATVERKBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.Field
            End Get
         End Property

         ''' <summary>
         ''' This class provides typed column access for ERGDATVERKBER rows. No property here
         ''' converts or checks the string values.
         ''' </summary>
         Public Class ERGDATVERKBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As ERGDATVERKBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATVERKBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATVERKBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATVERKBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  ' Changing REFPKEY detaches this row from its group row, or attaches it to
                  ' another one.
                  Me.Set(Of String)(DirectCast(_container, ERGDATVERKBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX As Integer
               Get
                  Return Me.Get(Of Integer)(DirectCast(_container, ERGDATVERKBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  Me.Set(Of Integer)(DirectCast(_container, ERGDATVERKBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  ' VALUEDB is read by ERGDATVERK. A write here does not update VALUE.
                  Me.Set(Of String)(DirectCast(_container, ERGDATVERKBERTable).VALUEDBColumn, value)
               End Set
            End Property
         End Class
      End Class

      ' -------------------------------------------------------------------------------------------------
      ' - ERGDATZUGBERTable
      ' -------------------------------------------------------------------------------------------------
      Public Class ERGDATZUGBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' This is the last of the eight field tables, built like the others under the name
         ''' ERGDATZUGBER.
         ''' </summary>
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

         ''' <summary>
         ''' This constructor is used by Clone and takes no parent table.
         ''' </summary>
         Protected Sub New()
            MyBase.New("ERGDATZUGBER")
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Created by CreateChildTables. The name ERGDATZUGBER must match the relation
         ''' BV_ERGGERICHTBER_ERGDATZUGBER and the view's lookup.
         ''' </summary>
         Public Sub New(parentTable As BV_ERGGERICHTBERTable)
            MyBase.New("ERGDATZUGBER", parentTable)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ERGDATZUGBERTable()
            MyBase.Expressions.CopyTo(result.Expressions)
            MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
            ' The clone has columns, Expressions and ExtendedProperties, and no rows.
            Return result
         End Function

         Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
         End Sub

         ''' <summary>
         ''' The key comes from RowIdentifier until ERGDATZUGBER_Row sets a GUID.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ERGDATZUGBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               Return GetType(ERGDATZUGBERTable.ERGDATZUGBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.Field
            End Get
         End Property

         ''' <summary>
         ''' Each property casts _container to ERGDATZUGBERTable. Rows built with another table
         ''' throw InvalidCastException.
         ''' </summary>
         Public Class ERGDATZUGBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As ERGDATZUGBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATZUGBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATZUGBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATZUGBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  ' Only rows whose REFPKEY equals the group row's PKEY are found by
                  ' ERGDATZUGBER_Row.
                  Me.Set(Of String)(DirectCast(_container, ERGDATZUGBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX As Integer
               Get
                  Return Me.Get(Of Integer)(DirectCast(_container, ERGDATZUGBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  Me.Set(Of Integer)(DirectCast(_container, ERGDATZUGBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  Me.Set(Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB As String
               Get
                  Return Me.Get(Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  ' A direct write to VALUEDB leaves VALUE alone, so ERGDATZUG_DESC may keep the
                  ' former text.
                  Me.Set(Of String)(DirectCast(_container, ERGDATZUGBERTable).VALUEDBColumn, value)
               End Set
            End Property
         End Class
      End Class

      ' -------------------------------------------------------------------------------------------------
      ' - BV_ERGGERICHTBERRowView
      ' -------------------------------------------------------------------------------------------------
      Partial Public Class BV_ERGGERICHTBERRowView
         Inherits ModelRowView

         ''' <summary>
         ''' Property names follow the view columns, but display names follow the table row class.
         ''' VALUE is shown under the _DESC name and VALUEDB under the bare child table name,
         ''' matching ERGGERICHT_DESC and ERGGERICHT on BV_ERGGERICHTBERRow. The other three columns
         ''' keep their own names.
         ''' </summary>
         <DisplayName("ERGGERICHTBER_DESC")>
         Public Property ERGGERICHTBER_VALUE As String
            Get
               ' _container must be a BV_ERGGERICHTBERView. The column read here is the one
               ' CreateColumns mapped to VALUE of the ERGGERICHTBER child table.
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEColumn)
            End Get
            Set(value As String)
               ' Writes only this one view column. Unlike the ERGGERICHT setter on the table row,
               ' nothing is copied between VALUE and VALUEDB, and no comparison is made before
               ' writing.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' DisplayNameAttribute from System.ComponentModel is what TypeDescriptor reports as the
         ''' display name. Here it equals the property name, since VALUEFIC gets no _DESC or bare
         ''' name.
         ''' </summary>
         <DisplayName("ERGGERICHTBER_VALUEFIC")>
         Public Property ERGGERICHTBER_VALUEFIC As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEFICColumn)
            End Get
            Set(value As String)
               ' This writes the view column that CreateColumns mapped to VALUEFIC of
               ' ERGGERICHTBER. No other column is touched.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("ERGGERICHTBER_VALUEQMODE")>
         Public Property ERGGERICHTBER_VALUEQMODE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
               ' VALUEQMODE is written on its own. Nothing in this file derives it from VALUE or
               ' VALUEDB, or the other way round.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEQMODEColumn, value)
            End Set
         End Property

         <DisplayName("ERGGERICHTBER_VALUEINFOCONDPARAM")>
         Public Property ERGGERICHTBER_VALUEINFOCONDPARAM As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               ' VALUEINFOCONDPARAM goes through the view unchanged, like every other column of
               ' this row view.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' Writing VALUEDB through the view leaves VALUE unchanged, so ERGGERICHTBER_VALUE can
         ''' still show the former text.
         ''' </summary>
         <DisplayName("ERGGERICHTBER")>
         Public Property ERGGERICHTBER_VALUEDB As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEDBColumn)
            End Get
            Set(value As String)
               ' Only VALUEDB is written. The comparison and the copy into VALUE that ERGGERICHT
               ' performs on the table row do not happen here.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEDBColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' The _DESC display name marks VALUE, the displayed text, for ERGVERFARTBER as well.
         ''' </summary>
         <DisplayName("ERGVERFARTBER_DESC")>
         Public Property ERGVERFARTBER_VALUE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEColumn)
            End Get
            Set(value As String)
               ' Writes VALUE only, so ERGVERFARTBER_VALUEDB keeps its former content.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEColumn, value)
            End Set
         End Property

         <DisplayName("ERGVERFARTBER_VALUEFIC")>
         Public Property ERGVERFARTBER_VALUEFIC As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEFICColumn)
            End Get
            Set(value As String)
               ' Writes the single view column mapped to VALUEFIC of ERGVERFARTBER.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("ERGVERFARTBER_VALUEQMODE")>
         Public Property ERGVERFARTBER_VALUEQMODE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEQMODEColumn, value)
            End Set
         End Property

         <DisplayName("ERGVERFARTBER_VALUEINFOCONDPARAM")>
         Public Property ERGVERFARTBER_VALUEINFOCONDPARAM As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' As with the court entry, the bare name ERGVERFARTBER marks the stored value and
         ''' ERGVERFARTBER_DESC the displayed one.
         ''' </summary>
         <DisplayName("ERGVERFARTBER")>
         Public Property ERGVERFARTBER_VALUEDB As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEDBColumn)
            End Get
            Set(value As String)
               ' Writing VALUEDB here leaves ERGVERFARTBER_VALUE as it was.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEDBColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUE of ERGDATEINRBER, shown as ERGDATEINRBER_DESC.
         ''' </summary>
         <DisplayName("ERGDATEINRBER_DESC")>
         Public Property ERGDATEINRBER_VALUE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEColumn)
            End Get
            Set(value As String)
               ' Writes VALUE alone. VALUEDB stays as it was.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEColumn, value)
            End Set
         End Property

         <DisplayName("ERGDATEINRBER_VALUEFIC")>
         Public Property ERGDATEINRBER_VALUEFIC As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEFICColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("ERGDATEINRBER_VALUEQMODE")>
         Public Property ERGDATEINRBER_VALUEQMODE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEQMODEColumn, value)
            End Set
         End Property

         <DisplayName("ERGDATEINRBER_VALUEINFOCONDPARAM")>
         Public Property ERGDATEINRBER_VALUEINFOCONDPARAM As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUEDB of ERGDATEINRBER, shown under the bare child table name.
         ''' </summary>
         <DisplayName("ERGDATEINRBER")>
         Public Property ERGDATEINRBER_VALUEDB As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEDBColumn)
            End Get
            Set(value As String)
               ' Writes the stored string without any date check, just as the table row does.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEDBColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUE of ERGTXTBER, shown as ERGTXTBER_DESC.
         ''' </summary>
         <DisplayName("ERGTXTBER_DESC")>
         Public Property ERGTXTBER_VALUE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEColumn, value)
            End Set
         End Property

         <DisplayName("ERGTXTBER_VALUEFIC")>
         Public Property ERGTXTBER_VALUEFIC As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEFICColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("ERGTXTBER_VALUEQMODE")>
         Public Property ERGTXTBER_VALUEQMODE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEQMODEColumn, value)
            End Set
         End Property

         <DisplayName("ERGTXTBER_VALUEINFOCONDPARAM")>
         Public Property ERGTXTBER_VALUEINFOCONDPARAM As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUEDB of ERGTXTBER, shown as ERGTXTBER.
         ''' </summary>
         <DisplayName("ERGTXTBER")>
         Public Property ERGTXTBER_VALUEDB As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEDBColumn)
            End Get
            Set(value As String)
               ' Writes VALUEDB alone. ERGTXTBER_VALUE keeps the former text until it is written
               ' too.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEDBColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' The ID group of ERGZNRBER uses no bare or _DESC display names. Every ID column, IDDB
         ''' included, is shown under its own name.
         ''' </summary>
         <DisplayName("ERGZNRBER_ID")>
         Public Property ERGZNRBER_ID As String
            Get
               ' _container must be a BV_ERGGERICHTBERView, since this reads through its
               ' ERGZNRBER_IDColumn property.
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDColumn)
            End Get
            Set(value As String)
               ' Writing ID here leaves IDDB and the VALUE group of ERGZNRBER unchanged.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDColumn, value)
            End Set
         End Property

         <DisplayName("ERGZNRBER_IDFIC")>
         Public Property ERGZNRBER_IDFIC As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDFICColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDFICColumn, value)
            End Set
         End Property

         <DisplayName("ERGZNRBER_IDQMODE")>
         Public Property ERGZNRBER_IDQMODE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDQMODEColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDQMODEColumn, value)
            End Set
         End Property

         <DisplayName("ERGZNRBER_IDINFOCONDPARAM")>
         Public Property ERGZNRBER_IDINFOCONDPARAM As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDINFOCONDPARAMColumn, value)
            End Set
         End Property

         <DisplayName("ERGZNRBER_IDDB")>
         Public Property ERGZNRBER_IDDB As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDDBColumn)
            End Get
            Set(value As String)
               ' IDDB has no setter in this file that keeps it in step with ID, here or on the
               ' table row.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDDBColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' Among the ERGZNRBER properties, only this one uses the _DESC display name.
         ''' </summary>
         <DisplayName("ERGZNRBER_DESC")>
         Public Property ERGZNRBER_VALUE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEColumn)
            End Get
            Set(value As String)
               ' This writes VALUE of ERGZNRBER only, so ERGZNRBER_VALUEDB and the ID group keep
               ' their contents.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEColumn, value)
            End Set
         End Property

         <DisplayName("ERGZNRBER_VALUEFIC")>
         Public Property ERGZNRBER_VALUEFIC As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEFICColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("ERGZNRBER_VALUEQMODE")>
         Public Property ERGZNRBER_VALUEQMODE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEQMODEColumn, value)
            End Set
         End Property

         <DisplayName("ERGZNRBER_VALUEINFOCONDPARAM")>
         Public Property ERGZNRBER_VALUEINFOCONDPARAM As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' The bare display name ERGZNRBER belongs to VALUEDB, not to IDDB.
         ''' </summary>
         <DisplayName("ERGZNRBER")>
         Public Property ERGZNRBER_VALUEDB As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEDBColumn)
            End Get
            Set(value As String)
               ' This writes VALUEDB of ERGZNRBER, the column that ERGZNR on the table row reads.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEDBColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUE of ERGAKTZEIBER, shown as ERGAKTZEIBER_DESC.
         ''' </summary>
         <DisplayName("ERGAKTZEIBER_DESC")>
         Public Property ERGAKTZEIBER_VALUE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEColumn, value)
            End Set
         End Property

         <DisplayName("ERGAKTZEIBER_VALUEFIC")>
         Public Property ERGAKTZEIBER_VALUEFIC As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEFICColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("ERGAKTZEIBER_VALUEQMODE")>
         Public Property ERGAKTZEIBER_VALUEQMODE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEQMODEColumn, value)
            End Set
         End Property

         <DisplayName("ERGAKTZEIBER_VALUEINFOCONDPARAM")>
         Public Property ERGAKTZEIBER_VALUEINFOCONDPARAM As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUEDB of ERGAKTZEIBER, shown under the bare name ERGAKTZEIBER.
         ''' </summary>
         <DisplayName("ERGAKTZEIBER")>
         Public Property ERGAKTZEIBER_VALUEDB As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEDBColumn)
            End Get
            Set(value As String)
               ' Writes VALUEDB only. ERGAKTZEIBER_VALUE may still show the former text.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEDBColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUE of ERGDATVERKBER, shown as ERGDATVERKBER_DESC.
         ''' </summary>
         <DisplayName("ERGDATVERKBER_DESC")>
         Public Property ERGDATVERKBER_VALUE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEColumn, value)
            End Set
         End Property

         <DisplayName("ERGDATVERKBER_VALUEFIC")>
         Public Property ERGDATVERKBER_VALUEFIC As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEFICColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("ERGDATVERKBER_VALUEQMODE")>
         Public Property ERGDATVERKBER_VALUEQMODE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEQMODEColumn, value)
            End Set
         End Property

         <DisplayName("ERGDATVERKBER_VALUEINFOCONDPARAM")>
         Public Property ERGDATVERKBER_VALUEINFOCONDPARAM As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUEDB of ERGDATVERKBER, shown under the bare name.
         ''' </summary>
         <DisplayName("ERGDATVERKBER")>
         Public Property ERGDATVERKBER_VALUEDB As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEDBColumn)
            End Get
            Set(value As String)
               ' Writes the stored string only, without the VALUE copy made by ERGDATVERK.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEDBColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUE of ERGDATZUGBER, shown as ERGDATZUGBER_DESC.
         ''' </summary>
         <DisplayName("ERGDATZUGBER_DESC")>
         Public Property ERGDATZUGBER_VALUE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEColumn, value)
            End Set
         End Property

         <DisplayName("ERGDATZUGBER_VALUEFIC")>
         Public Property ERGDATZUGBER_VALUEFIC As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEFICColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("ERGDATZUGBER_VALUEQMODE")>
         Public Property ERGDATZUGBER_VALUEQMODE As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEQMODEColumn, value)
            End Set
         End Property

         <DisplayName("ERGDATZUGBER_VALUEINFOCONDPARAM")>
         Public Property ERGDATZUGBER_VALUEINFOCONDPARAM As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUEDB of the last group, shown under the bare name ERGDATZUGBER. The row view has one
         ''' property for each of the 45 view columns.
         ''' </summary>
         <DisplayName("ERGDATZUGBER")>
         Public Property ERGDATZUGBER_VALUEDB As String
            Get
               Return Me.Get(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEDBColumn)
            End Get
            Set(value As String)
               ' This is the last setter. Like the others, it writes one view column and leaves
               ' VALUE of ERGDATZUGBER untouched.
               Me.Set(Of String)(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEDBColumn, value)
            End Set
         End Property
      End Class
   End Class
End Namespace
