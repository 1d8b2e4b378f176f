Imports ObroFen.Interfaces
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.DataAccess.Common
Imports PatConstants

Namespace BaseTypes.PW
  Namespace AKTEFHG
    Partial Public Class BV_ERGGERICHTBERView
      Inherits ObroFen.Data.Specialized.ModelView

#Region "Column definitions"

      ''' <summary>
      ''' View columns, five per child table (ten for ERGZNRBER). Each is bound in CreateColumns to
      ''' the same-named column of its child table and holds Nothing until CreateColumns assigns it.
      ''' </summary>
      Protected _ERGGERICHTBER_VALUEColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' The five suffixes VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB repeat in
      ''' this order in every group. CreateColumns creates and adds them in that same order, so the
      ''' columns of one child sit side by side in Columns.
      ''' </summary>
      Protected _ERGGERICHTBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGGERICHTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGGERICHTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' VALUEDB is the column the row view labels with the bare child table name, and VALUE is the
      ''' one it labels with "_DESC". The three suffixes in between keep their full property names
      ''' as labels.
      ''' </summary>
      Protected _ERGGERICHTBER_VALUEDBColumn As ModelColumn(Of String, String)

      ''' <summary>
      ''' ERGVERFARTBER group, filled from the ERGVERFARTBERTable columns with the same suffix. Like
      ''' every field here it is Protected, so a derived view can replace it, while the public
      ''' accessors below can only read it.
      ''' </summary>
      Protected _ERGVERFARTBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGVERFARTBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGVERFARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGVERFARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGVERFARTBER_VALUEDBColumn As ModelColumn(Of String, String)

      ''' <summary>
      ''' ERGDATEINRBER group. Its view column names put the child table name in front, e.g.
      ''' "ERGDATEINRBER_VALUE", so they stay distinct from the other seven VALUE columns in the
      ''' same view.
      ''' </summary>
      Protected _ERGDATEINRBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGDATEINRBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGDATEINRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGDATEINRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGDATEINRBER_VALUEDBColumn As ModelColumn(Of String, String)

      ''' <summary>
      ''' ERGTXTBER group. CreateColumns fills it right after the ERGDATEINRBER group and right
      ''' before the ten ERGZNRBER columns.
      ''' </summary>
      Protected _ERGTXTBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGTXTBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGTXTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGTXTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGTXTBER_VALUEDBColumn As ModelColumn(Of String, String)

      ''' <summary>
      ''' ERGZNRBER is the only child with two column groups: an ID group and a VALUE group.
      ''' </summary>
      Protected _ERGZNRBER_IDColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' These ID fields are bound to the ID columns of ERGZNRBERTable. The master row's ERGZNR and
      ''' ERGZNR_DESC never touch those columns, so on the view side these fields and the row view's
      ''' ERGZNRBER_ID properties are the typed way to reach them.
      ''' </summary>
      Protected _ERGZNRBER_IDFICColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_IDQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_IDDBColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' From here on, the ERGZNRBER fields match the VALUE group that the other seven children
      ''' have as well.
      ''' </summary>
      Protected _ERGZNRBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGZNRBER_VALUEDBColumn As ModelColumn(Of String, String)

      ''' <summary>
      ''' ERGAKTZEIBER group. In CreateColumns its columns come after the ten ERGZNRBER columns.
      ''' </summary>
      Protected _ERGAKTZEIBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGAKTZEIBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGAKTZEIBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGAKTZEIBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGAKTZEIBER_VALUEDBColumn As ModelColumn(Of String, String)

      ''' <summary>
      ''' ERGDATVERKBER group. The columns are typed ModelColumn(Of String, String), so whatever the
      ''' child holds reaches the view as a String, just as the master row's ERGDATVERK property
      ''' returns it.
      ''' </summary>
      Protected _ERGDATVERKBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGDATVERKBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGDATVERKBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGDATVERKBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGDATVERKBER_VALUEDBColumn As ModelColumn(Of String, String)

      ''' <summary>
      ''' ERGDATZUGBER group, the last one CreateColumns adds, so its VALUEDB column ends the list
      ''' of columns built there.
      ''' </summary>
      Protected _ERGDATZUGBER_VALUEColumn As ModelColumn(Of String, String)
      Protected _ERGDATZUGBER_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _ERGDATZUGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _ERGDATZUGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _ERGDATZUGBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructors"

#Region "MasterTable"

      ''' <summary>
      ''' View over the master table with no parent row. CreateView uses this constructor when
      ''' parentRow is Nothing.
      ''' </summary>
      Public Sub New(ByVal mt As BV_ERGGERICHTBERTable)
        ' The view name "P5AKTE_BV_ERGGERICHTBER" differs from the master table name
        ' "BV_ERGGERICHTBER". All five constructors repeat the literal, so changing the view name
        ' means changing it in each of them.
        MyBase.New("P5AKTE_BV_ERGGERICHTBER", mt)
      End Sub

#End Region

#Region "ParentBinding"

      ''' <summary>
      ''' The four parent-bound constructors match the four branches of
      ''' BV_ERGGERICHTBERTable.CreateView. All of them use the same view name as the master-table
      ''' constructor.
      ''' </summary>
      Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
        ' The parent is a row view of the P5AKTE view. The relation is whatever CreateView
        ' received as parentRelation, and this constructor passes it on unchanged.
        MyBase.New("P5AKTE_BV_ERGGERICHTBER", parentRow, relation)
      End Sub

      Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
        ' Same as the previous constructor, but for a raw P5AKTE table row instead of its row
        ' view.
        MyBase.New("P5AKTE_BV_ERGGERICHTBER", parentRow, relation)
      End Sub

      Public Sub New(ByVal parentRow As BV_ERGGERICHTBERRowView, relation As ModelRelation)
        ' The parent is a row view of this very view type, so one BV_ERGGERICHTBER view can be
        ' placed under a BV_ERGGERICHTBER row view through the given relation.
        MyBase.New("P5AKTE_BV_ERGGERICHTBER", parentRow, relation)
      End Sub

      Public Sub New(ByVal parentRow As BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow, relation As ModelRelation)
        ' Raw master-table row counterpart of the previous constructor. CreateView casts the
        ' parent to BV_ERGGERICHTBERRow before it gets here.
        MyBase.New("P5AKTE_BV_ERGGERICHTBER", parentRow, relation)
      End Sub

#End Region

#End Region

#Region "CreateColumns"

      ''' <summary>
      ''' Child tables are fetched from _tables by name. The keys must equal the names the child
      ''' constructors pass to MyBase.New. DirectCast throws InvalidCastException if an entry is of
      ''' a different table type.
      ''' </summary>
      Protected Overrides Sub CreateColumns()
        ' All eight tables are fetched and cast before any column is created. A failing lookup or
        ' cast therefore stops the method before anything is added to Columns, so the view never
        ' ends up with only part of its columns.
        Dim cERGGERICHTBERTable As ERGGERICHTBERTable = DirectCast(_tables.Value("ERGGERICHTBER"), ERGGERICHTBERTable)
        Dim cERGVERFARTBERTable As ERGVERFARTBERTable = DirectCast(_tables.Value("ERGVERFARTBER"), ERGVERFARTBERTable)
        Dim cERGDATEINRBERTable As ERGDATEINRBERTable = DirectCast(_tables.Value("ERGDATEINRBER"), ERGDATEINRBERTable)
        Dim cERGTXTBERTable As ERGTXTBERTable = DirectCast(_tables.Value("ERGTXTBER"), ERGTXTBERTable)
        ' ERGZNRBERTable is fetched like the others. Its type exposes the ID columns that the
        ' ERGZNRBER block further down reads in addition to the VALUE columns.
        Dim cERGZNRBERTable As ERGZNRBERTable = DirectCast(_tables.Value("ERGZNRBER"), ERGZNRBERTable)
        Dim cERGAKTZEIBERTable As ERGAKTZEIBERTable = DirectCast(_tables.Value("ERGAKTZEIBER"), ERGAKTZEIBERTable)
        Dim cERGDATVERKBERTable As ERGDATVERKBERTable = DirectCast(_tables.Value("ERGDATVERKBER"), ERGDATVERKBERTable)
        ' Last of the eight tables. Only the final block of five columns uses it.
        Dim cERGDATZUGBERTable As ERGDATZUGBERTable = DirectCast(_tables.Value("ERGDATZUGBER"), ERGDATZUGBERTable)

        ' View column names are the child table name, "_", and the child column name, e.g.
        ' "ERGGERICHTBER" & "_" & "VALUE" = "ERGGERICHTBER_VALUE". The prefix is needed because
        ' every child has a column named VALUE, and without it the eight would share one name.
        _ERGGERICHTBER_VALUEColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUE", cERGGERICHTBERTable.VALUEColumn)
        ' Each field is assigned before it is added, so the accessor properties return the same
        ' instance that sits in Columns.
        Me.Columns.Add(_ERGGERICHTBER_VALUEColumn)
        ' ModelColumn(Of String, String) takes the view column name first and the child table
        ' column second. The child column keeps its short name, e.g. VALUEFIC, while the view
        ' column is called "ERGGERICHTBER_VALUEFIC".
        _ERGGERICHTBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUEFIC", cERGGERICHTBERTable.VALUEFICColumn)
        Me.Columns.Add(_ERGGERICHTBER_VALUEFICColumn)
        _ERGGERICHTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUEQMODE", cERGGERICHTBERTable.VALUEQMODEColumn)
        Me.Columns.Add(_ERGGERICHTBER_VALUEQMODEColumn)
        _ERGGERICHTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUEINFOCONDPARAM", cERGGERICHTBERTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ERGGERICHTBER_VALUEINFOCONDPARAMColumn)
        ' Counting from the first column this method adds, ERGGERICHTBER_VALUEDB is the fifth. The
        ' row view shows it under the label "ERGGERICHTBER".
        _ERGGERICHTBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGGERICHTBER_VALUEDB", cERGGERICHTBERTable.VALUEDBColumn)
        Me.Columns.Add(_ERGGERICHTBER_VALUEDBColumn)

        ' Second group. Counting from the first column added here, ERGVERFARTBER_VALUE is the
        ' sixth, because the five ERGGERICHTBER columns come before it.
        _ERGVERFARTBER_VALUEColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUE", cERGVERFARTBERTable.VALUEColumn)
        Me.Columns.Add(_ERGVERFARTBER_VALUEColumn)
        _ERGVERFARTBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUEFIC", cERGVERFARTBERTable.VALUEFICColumn)
        Me.Columns.Add(_ERGVERFARTBER_VALUEFICColumn)
        _ERGVERFARTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUEQMODE", cERGVERFARTBERTable.VALUEQMODEColumn)
        Me.Columns.Add(_ERGVERFARTBER_VALUEQMODEColumn)
        _ERGVERFARTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUEINFOCONDPARAM", cERGVERFARTBERTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ERGVERFARTBER_VALUEINFOCONDPARAMColumn)
        _ERGVERFARTBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGVERFARTBER_VALUEDB", cERGVERFARTBERTable.VALUEDBColumn)
        Me.Columns.Add(_ERGVERFARTBER_VALUEDBColumn)

        ' Third group, starting at the eleventh column added here (2 × 5 + 1).
        _ERGDATEINRBER_VALUEColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUE", cERGDATEINRBERTable.VALUEColumn)
        Me.Columns.Add(_ERGDATEINRBER_VALUEColumn)
        _ERGDATEINRBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUEFIC", cERGDATEINRBERTable.VALUEFICColumn)
        Me.Columns.Add(_ERGDATEINRBER_VALUEFICColumn)
        _ERGDATEINRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUEQMODE", cERGDATEINRBERTable.VALUEQMODEColumn)
        Me.Columns.Add(_ERGDATEINRBER_VALUEQMODEColumn)
        _ERGDATEINRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUEINFOCONDPARAM", cERGDATEINRBERTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ERGDATEINRBER_VALUEINFOCONDPARAMColumn)
        _ERGDATEINRBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGDATEINRBER_VALUEDB", cERGDATEINRBERTable.VALUEDBColumn)
        Me.Columns.Add(_ERGDATEINRBER_VALUEDBColumn)

        ' Fourth group, starting at the sixteenth column added here (3 × 5 + 1).
        _ERGTXTBER_VALUEColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUE", cERGTXTBERTable.VALUEColumn)
        Me.Columns.Add(_ERGTXTBER_VALUEColumn)
        _ERGTXTBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUEFIC", cERGTXTBERTable.VALUEFICColumn)
        Me.Columns.Add(_ERGTXTBER_VALUEFICColumn)
        _ERGTXTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUEQMODE", cERGTXTBERTable.VALUEQMODEColumn)
        Me.Columns.Add(_ERGTXTBER_VALUEQMODEColumn)
        _ERGTXTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUEINFOCONDPARAM", cERGTXTBERTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ERGTXTBER_VALUEINFOCONDPARAMColumn)
        _ERGTXTBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGTXTBER_VALUEDB", cERGTXTBERTable.VALUEDBColumn)
        Me.Columns.Add(_ERGTXTBER_VALUEDBColumn)

        ' ERGZNRBER contributes ten columns, ID group first. The view therefore holds 7 × 5 + 10 =
        ' 45 columns.
        _ERGZNRBER_IDColumn = New ModelColumn(Of String, String)("ERGZNRBER_ID", cERGZNRBERTable.IDColumn)
        ' The ERGZNRBER block starts at the twenty-first column added here (4 × 5 + 1). With ten
        ' entries it runs up to the thirtieth.
        Me.Columns.Add(_ERGZNRBER_IDColumn)
        _ERGZNRBER_IDFICColumn = New ModelColumn(Of String, String)("ERGZNRBER_IDFIC", cERGZNRBERTable.IDFICColumn)
        Me.Columns.Add(_ERGZNRBER_IDFICColumn)
        _ERGZNRBER_IDQMODEColumn = New ModelColumn(Of String, String)("ERGZNRBER_IDQMODE", cERGZNRBERTable.IDQMODEColumn)
        Me.Columns.Add(_ERGZNRBER_IDQMODEColumn)
        _ERGZNRBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGZNRBER_IDINFOCONDPARAM", cERGZNRBERTable.IDINFOCONDPARAMColumn)
        Me.Columns.Add(_ERGZNRBER_IDINFOCONDPARAMColumn)
        _ERGZNRBER_IDDBColumn = New ModelColumn(Of String, String)("ERGZNRBER_IDDB", cERGZNRBERTable.IDDBColumn)
        Me.Columns.Add(_ERGZNRBER_IDDBColumn)
        ' The VALUE group of ERGZNRBER follows its five ID columns, so ERGZNRBER_VALUE is the
        ' twenty-sixth column added here (4 × 5 + 5 + 1).
        _ERGZNRBER_VALUEColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUE", cERGZNRBERTable.VALUEColumn)
        Me.Columns.Add(_ERGZNRBER_VALUEColumn)
        _ERGZNRBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUEFIC", cERGZNRBERTable.VALUEFICColumn)
        Me.Columns.Add(_ERGZNRBER_VALUEFICColumn)
        _ERGZNRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUEQMODE", cERGZNRBERTable.VALUEQMODEColumn)
        Me.Columns.Add(_ERGZNRBER_VALUEQMODEColumn)
        _ERGZNRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUEINFOCONDPARAM", cERGZNRBERTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ERGZNRBER_VALUEINFOCONDPARAMColumn)
        _ERGZNRBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGZNRBER_VALUEDB", cERGZNRBERTable.VALUEDBColumn)
        Me.Columns.Add(_ERGZNRBER_VALUEDBColumn)

        ' ERGAKTZEIBER starts at the thirty-first column added here (4 × 5 + 10 + 1). The extra ID
        ' group of ERGZNRBER shifts every later group by five.
        _ERGAKTZEIBER_VALUEColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUE", cERGAKTZEIBERTable.VALUEColumn)
        Me.Columns.Add(_ERGAKTZEIBER_VALUEColumn)
        _ERGAKTZEIBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUEFIC", cERGAKTZEIBERTable.VALUEFICColumn)
        Me.Columns.Add(_ERGAKTZEIBER_VALUEFICColumn)
        _ERGAKTZEIBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUEQMODE", cERGAKTZEIBERTable.VALUEQMODEColumn)
        Me.Columns.Add(_ERGAKTZEIBER_VALUEQMODEColumn)
        _ERGAKTZEIBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUEINFOCONDPARAM", cERGAKTZEIBERTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ERGAKTZEIBER_VALUEINFOCONDPARAMColumn)
        _ERGAKTZEIBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGAKTZEIBER_VALUEDB", cERGAKTZEIBERTable.VALUEDBColumn)
        Me.Columns.Add(_ERGAKTZEIBER_VALUEDBColumn)

        ' ERGDATVERKBER starts at the thirty-sixth column added here (4 × 5 + 10 + 5 + 1).
        _ERGDATVERKBER_VALUEColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUE", cERGDATVERKBERTable.VALUEColumn)
        Me.Columns.Add(_ERGDATVERKBER_VALUEColumn)
        _ERGDATVERKBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUEFIC", cERGDATVERKBERTable.VALUEFICColumn)
        Me.Columns.Add(_ERGDATVERKBER_VALUEFICColumn)
        _ERGDATVERKBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUEQMODE", cERGDATVERKBERTable.VALUEQMODEColumn)
        Me.Columns.Add(_ERGDATVERKBER_VALUEQMODEColumn)
        _ERGDATVERKBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUEINFOCONDPARAM", cERGDATVERKBERTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ERGDATVERKBER_VALUEINFOCONDPARAMColumn)
        _ERGDATVERKBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGDATVERKBER_VALUEDB", cERGDATVERKBERTable.VALUEDBColumn)
        Me.Columns.Add(_ERGDATVERKBER_VALUEDBColumn)

        ' ERGDATZUGBER starts at the forty-first column added here, and its VALUEDB column is the
        ' forty-fifth and last.
        _ERGDATZUGBER_VALUEColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUE", cERGDATZUGBERTable.VALUEColumn)
        Me.Columns.Add(_ERGDATZUGBER_VALUEColumn)
        _ERGDATZUGBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUEFIC", cERGDATZUGBERTable.VALUEFICColumn)
        Me.Columns.Add(_ERGDATZUGBER_VALUEFICColumn)
        _ERGDATZUGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUEQMODE", cERGDATZUGBERTable.VALUEQMODEColumn)
        Me.Columns.Add(_ERGDATZUGBER_VALUEQMODEColumn)
        _ERGDATZUGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUEINFOCONDPARAM", cERGDATZUGBERTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ERGDATZUGBER_VALUEINFOCONDPARAMColumn)
        _ERGDATZUGBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERGDATZUGBER_VALUEDB", cERGDATZUGBERTable.VALUEDBColumn)
        ' This is the last Add. A child column that is not created and added in this method has no
        ' view column, whatever the child table itself contains.
        Me.Columns.Add(_ERGDATZUGBER_VALUEDBColumn)

      End Sub
#End Region

#Region "Public Accessors, Properties, ..."

#Region "Columns"

      ''' <summary>
      ''' These accessors return the fields as they are. Before CreateColumns has run they return
      ''' Nothing.
      ''' </summary>
      Public ReadOnly Property ERGGERICHTBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
          ' BV_ERGGERICHTBERRowView.ERGGERICHTBER_VALUE passes this accessor's result to Me.Get
          ' and Me.Set, so the row view relies on CreateColumns having filled the field.
          Return _ERGGERICHTBER_VALUEColumn
        End Get
      End Property
      Public ReadOnly Property ERGGERICHTBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
          ' Like every accessor here, it has no setter. The column can only be swapped through the
          ' Protected field.
          Return _ERGGERICHTBER_VALUEFICColumn
        End Get
      End Property
      Public ReadOnly Property ERGGERICHTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGGERICHTBER_VALUEQMODEColumn
        End Get
      End Property
      Public ReadOnly Property ERGGERICHTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGGERICHTBER_VALUEINFOCONDPARAMColumn
        End Get
      End Property
      ''' <summary>
      ''' The VALUEDB column of ERGGERICHTBER, which the row view exposes under the label
      ''' "ERGGERICHTBER".
      ''' </summary>
      Public ReadOnly Property ERGGERICHTBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGGERICHTBER_VALUEDBColumn
        End Get
      End Property

      ''' <summary>
      ''' The ERGVERFARTBER accessors follow the same pattern. The row view property of the same
      ''' name reads each one.
      ''' </summary>
      Public ReadOnly Property ERGVERFARTBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGVERFARTBER_VALUEColumn
        End Get
      End Property
      Public ReadOnly Property ERGVERFARTBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGVERFARTBER_VALUEFICColumn
        End Get
      End Property
      Public ReadOnly Property ERGVERFARTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGVERFARTBER_VALUEQMODEColumn
        End Get
      End Property
      Public ReadOnly Property ERGVERFARTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGVERFARTBER_VALUEINFOCONDPARAMColumn
        End Get
      End Property
      ''' <summary>
      ''' VALUEDB of ERGVERFARTBER, labelled "ERGVERFARTBER" in the row view.
      ''' </summary>
      Public ReadOnly Property ERGVERFARTBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGVERFARTBER_VALUEDBColumn
        End Get
      End Property

      ''' <summary>
      ''' ERGDATEINRBER accessors, read by the row view properties of the same names.
      ''' </summary>
      Public ReadOnly Property ERGDATEINRBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATEINRBER_VALUEColumn
        End Get
      End Property
      Public ReadOnly Property ERGDATEINRBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATEINRBER_VALUEFICColumn
        End Get
      End Property
      Public ReadOnly Property ERGDATEINRBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATEINRBER_VALUEQMODEColumn
        End Get
      End Property
      Public ReadOnly Property ERGDATEINRBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATEINRBER_VALUEINFOCONDPARAMColumn
        End Get
      End Property
      ''' <summary>
      ''' VALUEDB of ERGDATEINRBER, labelled "ERGDATEINRBER" in the row view.
      ''' </summary>
      Public ReadOnly Property ERGDATEINRBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATEINRBER_VALUEDBColumn
        End Get
      End Property

      ''' <summary>
      ''' ERGTXTBER accessors. They return the fields filled in the fourth block of CreateColumns.
      ''' </summary>
      Public ReadOnly Property ERGTXTBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGTXTBER_VALUEColumn
        End Get
      End Property
      Public ReadOnly Property ERGTXTBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGTXTBER_VALUEFICColumn
        End Get
      End Property
      Public ReadOnly Property ERGTXTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGTXTBER_VALUEQMODEColumn
        End Get
      End Property
      Public ReadOnly Property ERGTXTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGTXTBER_VALUEINFOCONDPARAMColumn
        End Get
      End Property
      Public ReadOnly Property ERGTXTBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGTXTBER_VALUEDBColumn
        End Get
      End Property

      ''' <summary>
      ''' Only ERGZNRBER has an ID column group, so only it has these five extra accessors.
      ''' </summary>
      Public ReadOnly Property ERGZNRBER_IDColumn() As ModelColumn(Of String, String)
        Get
          ' Returns the view column bound to ERGZNRBERTable.IDColumn. No property of the master
          ' row reads that child column.
          Return _ERGZNRBER_IDColumn
        End Get
      End Property
      Public ReadOnly Property ERGZNRBER_IDFICColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGZNRBER_IDFICColumn
        End Get
      End Property
      Public ReadOnly Property ERGZNRBER_IDQMODEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGZNRBER_IDQMODEColumn
        End Get
      End Property
      Public ReadOnly Property ERGZNRBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGZNRBER_IDINFOCONDPARAMColumn
        End Get
      End Property
      Public ReadOnly Property ERGZNRBER_IDDBColumn() As ModelColumn(Of String, String)
        Get
          ' In the row view, IDDB keeps its full name as its label, unlike the VALUEDB columns.
          Return _ERGZNRBER_IDDBColumn
        End Get
      End Property
      ''' <summary>
      ''' From here on, the ERGZNRBER accessors cover the VALUE group, which is the part the master
      ''' row's ERGZNR property also reads and writes.
      ''' </summary>
      Public ReadOnly Property ERGZNRBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGZNRBER_VALUEColumn
        End Get
      End Property
      Public ReadOnly Property ERGZNRBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGZNRBER_VALUEFICColumn
        End Get
      End Property
      Public ReadOnly Property ERGZNRBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGZNRBER_VALUEQMODEColumn
        End Get
      End Property
      Public ReadOnly Property ERGZNRBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGZNRBER_VALUEINFOCONDPARAMColumn
        End Get
      End Property
      Public ReadOnly Property ERGZNRBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGZNRBER_VALUEDBColumn
        End Get
      End Property

      ''' <summary>
      ''' ERGAKTZEIBER accessors, read by the row view properties of the same names.
      ''' </summary>
      Public ReadOnly Property ERGAKTZEIBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGAKTZEIBER_VALUEColumn
        End Get
      End Property
      Public ReadOnly Property ERGAKTZEIBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGAKTZEIBER_VALUEFICColumn
        End Get
      End Property
      Public ReadOnly Property ERGAKTZEIBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGAKTZEIBER_VALUEQMODEColumn
        End Get
      End Property
      Public ReadOnly Property ERGAKTZEIBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGAKTZEIBER_VALUEINFOCONDPARAMColumn
        End Get
      End Property
      Public ReadOnly Property ERGAKTZEIBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGAKTZEIBER_VALUEDBColumn
        End Get
      End Property

      ''' <summary>
      ''' ERGDATVERKBER accessors, filled in the seventh block of CreateColumns.
      ''' </summary>
      Public ReadOnly Property ERGDATVERKBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATVERKBER_VALUEColumn
        End Get
      End Property
      Public ReadOnly Property ERGDATVERKBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATVERKBER_VALUEFICColumn
        End Get
      End Property
      Public ReadOnly Property ERGDATVERKBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATVERKBER_VALUEQMODEColumn
        End Get
      End Property
      Public ReadOnly Property ERGDATVERKBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATVERKBER_VALUEINFOCONDPARAMColumn
        End Get
      End Property
      Public ReadOnly Property ERGDATVERKBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATVERKBER_VALUEDBColumn
        End Get
      End Property

      ''' <summary>
      ''' ERGDATZUGBER accessors. This is the last group and matches the last block of
      ''' CreateColumns.
      ''' </summary>
      Public ReadOnly Property ERGDATZUGBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATZUGBER_VALUEColumn
        End Get
      End Property
      Public ReadOnly Property ERGDATZUGBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATZUGBER_VALUEFICColumn
        End Get
      End Property
      Public ReadOnly Property ERGDATZUGBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATZUGBER_VALUEQMODEColumn
        End Get
      End Property
      Public ReadOnly Property ERGDATZUGBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATZUGBER_VALUEINFOCONDPARAMColumn
        End Get
      End Property
      Public ReadOnly Property ERGDATZUGBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
          Return _ERGDATZUGBER_VALUEDBColumn
        End Get
      End Property

#End Region

#Region "NewRow"

      ''' <summary>
      ''' DirectCast throws InvalidCastException unless innerRow is a BV_ERGGERICHTBERRow, so this
      ''' view only wraps rows of the master table.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' Me is passed as the view of the new row view. The row view's properties cast _container
        ' to BV_ERGGERICHTBERView and use that view's column accessors.
        Return New BV_ERGGERICHTBERRowView(Me, DirectCast(innerRow, BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow))
      End Function

      ''' <summary>
      ''' Must name the same type that NewRow returns.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          ' If this returned a type other than the BV_ERGGERICHTBERRowView built by NewRow, the
          ' two members would disagree about what this view's rows are.
          Return GetType(BV_ERGGERICHTBERRowView)
        End Get
      End Property

#End Region

#End Region

#Region "MasterTableClass"

      ''' <summary>
      ''' Master table of the court-result block. A row here holds only IDX, PKEY and REFPKEY. Each
      ''' of the eight fields lives in its own child table, joined by child REFPKEY = this row's
      ''' PKEY.
      ''' </summary>
      Public Class BV_ERGGERICHTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' IDX defaults to 0. PKEY and REFPKEY default to Nothing. PKEY is the only column flagged
        ''' as key.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' IsPKey marks PKEY as the key column. All eight relations start from PKEY, and every _Row
        ''' property of the master row searches its child by the row's PKEY.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' The master's own REFPKEY is only read and written through the row's REFPKEY property.
        ''' None of the relations created in the constructor uses it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

        ''' <summary>
        ''' Used by Clone. It builds the three key columns but creates no child tables and no
        ''' relations, so a table built this way has none of the eight children.
        ''' </summary>
        Protected Sub New()
          ' Called with no parent table, unlike the public constructor, so the table it builds is
          ' not attached under a P5AKTE table.
          MyBase.New("BV_ERGGERICHTBER")
          ' AddColumns still runs, so a clone has the same three columns in the same order as the
          ' original.
          AddColumns()
          ' Runs last, after the columns exist, just as in the public constructor.
          InitClass()
        End Sub

        ''' <summary>
        ''' The order matters. AddColumns must run before CreateRelation, because each relation
        ''' reads PKEY from Me.Columns. CreateChildTables must also run before it, because
        ''' Me.Column("ERGGERICHTBER", "REFPKEY") looks up a column of a child table that has to
        ''' exist by then. InitClass runs last, once columns, children and relations are all in
        ''' place.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
          ' Attaches this master table under the given P5AKTE table. The name "BV_ERGGERICHTBER"
          ' is also the start of each relation name below.
          MyBase.New("BV_ERGGERICHTBER", parentTable)
          ' Me.Columns.Column("PKEY") in the relation calls looks the key column up by name, so it
          ' finds the PKEYColumn added here.
          AddColumns()
          ' CreateChildTables is Overridable. A derived table that overrides it still has to
          ' create children under the eight names used below, or the Me.Column lookups have no
          ' table to search.
          CreateChildTables()
          ' Each relation links master PKEY to the child's REFPKEY and is named
          ' "BV_ERGGERICHTBER_" plus the child table name. The _Row properties on the master row
          ' write REFPKEY = PKEY so that new child rows satisfy these relations.
          CreateRelation("BV_ERGGERICHTBER_ERGGERICHTBER", Me.Columns.Column("PKEY"), Me.Column("ERGGERICHTBER", "REFPKEY"), True)
          CreateRelation("BV_ERGGERICHTBER_ERGVERFARTBER", Me.Columns.Column("PKEY"), Me.Column("ERGVERFARTBER", "REFPKEY"), True)
          CreateRelation("BV_ERGGERICHTBER_ERGDATEINRBER", Me.Columns.Column("PKEY"), Me.Column("ERGDATEINRBER", "REFPKEY"), True)
          CreateRelation("BV_ERGGERICHTBER_ERGTXTBER", Me.Columns.Column("PKEY"), Me.Column("ERGTXTBER", "REFPKEY"), True)
          ' The ERGZNRBER relation also links only PKEY to REFPKEY. The child's ID columns play no
          ' part in it.
          CreateRelation("BV_ERGGERICHTBER_ERGZNRBER", Me.Columns.Column("PKEY"), Me.Column("ERGZNRBER", "REFPKEY"), True)
          CreateRelation("BV_ERGGERICHTBER_ERGAKTZEIBER", Me.Columns.Column("PKEY"), Me.Column("ERGAKTZEIBER", "REFPKEY"), True)
          CreateRelation("BV_ERGGERICHTBER_ERGDATVERKBER", Me.Columns.Column("PKEY"), Me.Column("ERGDATVERKBER", "REFPKEY"), True)
          CreateRelation("BV_ERGGERICHTBER_ERGDATZUGBER", Me.Columns.Column("PKEY"), Me.Column("ERGDATZUGBER", "REFPKEY"), True)
          InitClass()
        End Sub

        ''' <summary>
        ''' The copy comes from the protected constructor, so only Expressions and
        ''' ExtendedProperties are carried over. Rows, the parent table, the child tables and the
        ''' relations are not.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
          ' The result is typed as ObroFen.Data.ModelTable. The object is a BV_ERGGERICHTBERTable,
          ' so a caller that needs its typed columns can DirectCast it back.
          Dim cln As ObroFen.Data.ModelTable = New BV_ERGGERICHTBERTable()
          Me.Expressions.CopyTo(cln.Expressions)
          Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
          Return cln
        End Function

        ''' <summary>
        ''' Master column order is IDX, PKEY, REFPKEY. Child tables add PKEY, REFPKEY, IDX, so the
        ''' same position does not hold the same column in master and child.
        ''' </summary>
        Protected Sub AddColumns()
          ' IDX is added first. Position-based access on the master therefore finds IDX at index 0
          ' and PKEY at 1, while a child table has PKEY at 0 and IDX at 2.
          Me.Columns.Add(Me.IDXColumn)
          Me.Columns.Add(Me.PKEYColumn)
          Me.Columns.Add(Me.REFPKEYColumn)
        End Sub

        ''' <summary>
        ''' Each child constructor receives Me as its parent table. The value left in ct is never
        ''' read, so any link to this table comes from the constructor call itself. The names used
        ''' here must match the names looked up in CreateColumns and in the _Row properties.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
          Dim ct As ObroFen.Data.ModelTable
          ' ERGGERICHTBERTable is created first and ERGDATZUGBERTable last. This is the same order
          ' as the relations in the constructor and the column groups in CreateColumns.
          ct = New ERGGERICHTBERTable(Me)
          ct = New ERGVERFARTBERTable(Me)
          ct = New ERGDATEINRBERTable(Me)
          ct = New ERGTXTBERTable(Me)
          ' ERGZNRBERTable takes the same parent argument as the other seven. Its extra ID columns
          ' need no different setup here.
          ct = New ERGZNRBERTable(Me)
          ct = New ERGAKTZEIBERTable(Me)
          ct = New ERGDATVERKBERTable(Me)
          ct = New ERGDATZUGBERTable(Me)
        End Sub


        ''' <summary>
        ''' Picks the view constructor by the runtime type of parentRow. Nothing gives a view over
        ''' this table alone. The four known parent row types each get their matching constructor.
        ''' Any other type falls through to MyBase.CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
          ' Checked first, so Nothing never reaches the TypeOf tests. The parentRelation argument
          ' is not used in this branch.
          If parentRow Is Nothing Then
            Return New BV_ERGGERICHTBERView(Me)
          ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
            ' TypeOf also matches derived classes, so a row view derived from P5AKTERowView takes
            ' this branch as well.
            Return New BV_ERGGERICHTBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
          ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
            ' Raw P5AKTE table rows get their own branch. The resulting view is given parentRow
            ' and parentRelation, just as in the row view case.
            Return New BV_ERGGERICHTBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
          ElseIf TypeOf parentRow Is BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView Then
            ' The tests run in the order written and the first match returns. If one of these
            ' parent types derived from another, the earlier branch would take it.
            Return New BV_ERGGERICHTBERView(DirectCast(parentRow, BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView), parentRelation)
          ElseIf TypeOf parentRow Is BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow Then
            ' A raw master-table row of this same table as parent, cast to its typed class before
            ' the constructor call.
            Return New BV_ERGGERICHTBERView(DirectCast(parentRow, BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow), parentRelation)
          End If
          ' Reached only when parentRow is not Nothing and matches none of the four types. The
          ' base class then decides which view to return.
          Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Overrides the base row hook; NewRow below passes every freshly built BV_ERGGERICHTBERRow
        ''' through it before returning the row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
          ' Gives every new row a primary key from its RowIdentifier before any caller assigns
          ' PKEY.
          result(Me.PrimaryKeyColumn) = result.RowIdentifier
          ' Returns the same row object it received, so NewRow can hand it straight back to its
          ' caller.
          Return result
        End Function

        ''' <summary>
        ''' Every row made here passes through InitRow, so it has a key value as soon as it is
        ''' returned.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
          ' No code here adds the row to the table. The _Row properties of the master row call
          ' AddRow on their child tables themselves, after NewRow.
          Return InitRow(New BV_ERGGERICHTBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
          Get
            ' Names the same row class that NewRow builds.
            Return GetType(BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
          End Get
        End Property

        ''' <summary>
        ''' This table reports MasterTable. The eight tables below report ChildTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
          Get
            Return enumTableKind.MasterTable
          End Get
        End Property

        ''' <summary>
        ''' Typed row of the master table. Besides the three key columns, it exposes each child
        ''' field as a pair: the field itself reads VALUEDB and the _DESC variant reads VALUE.
        ''' </summary>
        Public Class BV_ERGGERICHTBERRow
          Inherits ObroFen.Data.ModelRow

          Public Sub New(ByVal table As BV_ERGGERICHTBERTable)
            ' Every property below casts _container to BV_ERGGERICHTBERTable, and this constructor
            ' only accepts such a table.
            MyBase.New(table)
          End Sub

          Public Property IDX() As Int32
            Get
              ' DirectCast throws InvalidCastException if the row's container is not a
              ' BV_ERGGERICHTBERTable.
              Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
              ' Me.Set is given the table's own IDXColumn object, so the cell is chosen by that
              ' column instance, not by a name.
              Me.Set(DirectCast(_container, BV_ERGGERICHTBERTable).IDXColumn, value)
            End Set
          End Property
          Public Property PKEY() As String
            Get
              ' Holds the RowIdentifier written by InitRow unless a caller has changed it. Every
              ' _Row property below searches its child table with this value.
              Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
              ' Changing PKEY after child rows exist detaches them from the lookups. The next _Row
              ' access searches for the new value, misses, and adds a fresh child, while the old
              ' children keep the previous REFPKEY.
              Me.Set(DirectCast(_container, BV_ERGGERICHTBERTable).PKEYColumn, value)
            End Set
          End Property
          Public Property REFPKEY() As String
            Get
              ' No _Row property reads this. They compare the child REFPKEY with the master's
              ' PKEY, not with its REFPKEY.
              Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, BV_ERGGERICHTBERTable).REFPKEYColumn, value)
            End Set
          End Property

          ''' <summary>
          ''' Get-or-create: returns the child row whose REFPKEY equals this row's PKEY, adding one
          ''' if none exists. Nothing is cached, so every access repeats the index lookup.
          ''' </summary>
          Public ReadOnly Property ERGGERICHTBER_Row() As ERGGERICHTBERTable.ERGGERICHTBERRow
            Get
              ' DirectCast throws InvalidCastException if the table found under "ERGGERICHTBER" is
              ' not an ERGGERICHTBERTable.
              Dim cERGGERICHTBERTable As ERGGERICHTBERTable = DirectCast(Me.GetSafeChildTableProperties("ERGGERICHTBER"), ERGGERICHTBERTable)
              ' Searches the child table's REFPKEY index for this row's PKEY. This matches the
              ' PKEY to REFPKEY relation created in the master table constructor. If PKEY is
              ' Nothing, the search key is Nothing as well.
              Dim rowCollection As ModelRowCollection = cERGGERICHTBERTable.IndexContainer.GetIndex(New ModelColumn() {cERGGERICHTBERTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
              ' No match: a child row is created and added here. So even a plain read of
              ' ERGGERICHT or ERGGERICHT_DESC on a fresh master row leaves a new child row behind,
              ' with VALUE and VALUEDB still Nothing.
              If rowCollection.Count = 0 Then
                ' NewRow is declared to return ModelRowBase. ERGGERICHTBERTable.NewRow builds an
                ' ERGGERICHTBERRow and InitRow returns that same object, so this cast holds.
                Dim row As ERGGERICHTBERTable.ERGGERICHTBERRow = DirectCast(cERGGERICHTBERTable.NewRow, ERGGERICHTBERTable.ERGGERICHTBERRow)
                ' PKEY is set after NewRow has already run InitRow, so this GUID is the value left
                ' in PKEY. The "N" format gives 32 hex digits without hyphens or braces, e.g.
                ' "9f3a1c0e5b7d4e2a8c6b0d1f2e3a4b5c".
                row.PKEY = Guid.NewGuid().ToString("N")
                ' Links the child to this master row. Without this the next lookup by PKEY would
                ' miss again, and every access would add one more child row.
                row.REFPKEY = Me.PKEY
                ' Added before being returned, so the row is in the table that later lookups
                ' search.
                cERGGERICHTBERTable.AddRow(row)
                ' IDX of the new child row is not written here. The child's IDX column declares 0
                ' as its default.
                Return row
              Else
                ' With several matching child rows, only the first is used. The others are never
                ' read or written through these properties.
                Return DirectCast(rowCollection(0), ERGGERICHTBERTable.ERGGERICHTBERRow)
              End If
            End Get
          End Property
          ''' <summary>
          ''' Reads VALUEDB of the child row. The text stored in VALUE is exposed separately through
          ''' ERGGERICHT_DESC.
          ''' </summary>
          Public Property ERGGERICHT() As String
            Get
              ' Example: with child VALUEDB "A" and VALUE "B", this getter returns "A" while
              ' ERGGERICHT_DESC returns "B".
              Return ERGGERICHTBER_Row.VALUEDB
            End Get
            Set(ByVal value As String)
              ' With evaluates ERGGERICHTBER_Row once. The comparison and both writes therefore
              ' reach the same child row, after a single lookup.
              With ERGGERICHTBER_Row
                ' Only VALUEDB is compared. If the new value equals VALUEDB, nothing is written,
                ' even when VALUE currently holds something else.
                If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                  ' VALUEDB and VALUE both receive the assigned value. After a change, ERGGERICHT
                  ' and ERGGERICHT_DESC return the same string until VALUE is written some other
                  ' way.
                  .VALUEDB = value
                  ' Example: VALUEDB is "A" and VALUE is "B". Assigning "C" makes both "C".
                  ' Assigning "A" writes nothing, and VALUE stays "B".
                  .VALUE = value
                End If
              End With
            End Set
          End Property
          ''' <summary>
          ''' Reads VALUE of the child row. Like the getter above, it creates the child row if it is
          ''' missing.
          ''' </summary>
          Public ReadOnly Property ERGGERICHT_DESC() As String
            Get
              ' If VALUE was written on the child row directly, e.g. through
              ' ERGGERICHTBERRow.VALUE, this returns that text even while ERGGERICHT still returns
              ' VALUEDB.
              Return ERGGERICHTBER_Row.VALUE
            End Get
          End Property
          ''' <summary>
          ''' Same get-or-create rule as ERGGERICHTBER_Row, for the ERGVERFARTBER child table. The
          ''' first match wins, and a miss adds a row with a GUID PKEY and REFPKEY = PKEY.
          ''' </summary>
          Public ReadOnly Property ERGVERFARTBER_Row() As ERGVERFARTBERTable.ERGVERFARTBERRow
            Get
              ' Looks the child up by "ERGVERFARTBER", the same string ERGVERFARTBERTable passes
              ' to MyBase.New. If the two ever differ, this line finds a different table or none.
              Dim cERGVERFARTBERTable As ERGVERFARTBERTable = DirectCast(Me.GetSafeChildTableProperties("ERGVERFARTBER"), ERGVERFARTBERTable)
              ' Example: master PKEY is "A1" and the child rows have REFPKEY "A1" and "B2". Only
              ' the "A1" row is in rowCollection, so the If is skipped and that row is returned.
              Dim rowCollection As ModelRowCollection = cERGVERFARTBERTable.IndexContainer.GetIndex(New ModelColumn() {cERGVERFARTBERTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
              ' Count = 0 covers a master row that never had an ERGVERFARTBER child. It also
              ' covers a master row whose PKEY was changed after its child was added.
              If rowCollection.Count = 0 Then
                ' NewRow runs InitRow, so the child's PKEY first holds its RowIdentifier. The next
                ' line replaces it.
                Dim row As ERGVERFARTBERTable.ERGVERFARTBERRow = DirectCast(cERGVERFARTBERTable.NewRow, ERGVERFARTBERTable.ERGVERFARTBERRow)
                ' The GUID is the child's own key and has no link to the master PKEY, which goes
                ' into REFPKEY instead.
                row.PKEY = Guid.NewGuid().ToString("N")
                ' The relation BV_ERGGERICHTBER_ERGVERFARTBER joins exactly these two values:
                ' master PKEY and child REFPKEY.
                row.REFPKEY = Me.PKEY
                ' After AddRow, the next ERGVERFARTBER_Row call finds this row through the REFPKEY
                ' index and takes the Else branch.
                cERGVERFARTBERTable.AddRow(row)
                Return row
              Else
                ' rowCollection(0) is the first match in the index's order. When several rows
                ' match, the index decides which one comes first; nothing set here does.
                Return DirectCast(rowCollection(0), ERGVERFARTBERTable.ERGVERFARTBERRow)
              End If
            End Get
          End Property
          ''' <summary>
          ''' Reads VALUEDB and writes VALUEDB and VALUE together, only when VALUEDB differs from
          ''' the new value.
          ''' </summary>
          Public Property ERGVERFART() As String
            Get
              ' Example: with VALUEDB "V1" and VALUE "V2", this returns "V1" and ERGVERFART_DESC
              ' returns "V2".
              Return ERGVERFARTBER_Row.VALUEDB
            End Get
            Set(ByVal value As String)
              ' With evaluates ERGVERFARTBER_Row once, so a missing child row is created at most
              ' once per assignment.
              With ERGVERFARTBER_Row
                ' Compare.String decides equality. When it reports a match, neither column is
                ' written and the child row stays as it was.
                If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                  .VALUEDB = value
                  .VALUE = value
                End If
              End With
            End Set
          End Property
          ''' <summary>
          ''' Reads VALUE. A read alone can add the child row.
          ''' </summary>
          Public ReadOnly Property ERGVERFART_DESC() As String
            Get
              ' Shares ERGVERFARTBER_Row with ERGVERFART, so both read the same child row as long
              ' as the master PKEY does not change.
              Return ERGVERFARTBER_Row.VALUE
            End Get
          End Property
          ''' <summary>
          ''' Same get-or-create rule as ERGGERICHTBER_Row, for the ERGDATEINRBER child table.
          ''' </summary>
          Public ReadOnly Property ERGDATEINRBER_Row() As ERGDATEINRBERTable.ERGDATEINRBERRow
            Get
              ' DirectCast throws if the table registered as "ERGDATEINRBER" is of another table
              ' type.
              Dim cERGDATEINRBERTable As ERGDATEINRBERTable = DirectCast(Me.GetSafeChildTableProperties("ERGDATEINRBER"), ERGDATEINRBERTable)
              ' The index is requested for the single column REFPKEY and searched with a
              ' one-element key array holding this row's PKEY.
              Dim rowCollection As ModelRowCollection = cERGDATEINRBERTable.IndexContainer.GetIndex(New ModelColumn() {cERGDATEINRBERTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
              ' Example: a master row with PKEY "R7" and no ERGDATEINRBER row with REFPKEY "R7"
              ' gives Count = 0, so a child row with REFPKEY "R7" is made and added.
              If rowCollection.Count = 0 Then
                Dim row As ERGDATEINRBERTable.ERGDATEINRBERRow = DirectCast(cERGDATEINRBERTable.NewRow, ERGDATEINRBERTable.ERGDATEINRBERRow)
                ' Replaces the RowIdentifier that InitRow put into the child's PKEY.
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = Me.PKEY
                cERGDATEINRBERTable.AddRow(row)
                Return row
              Else
                ' Takes the first of possibly several rows with this REFPKEY. Later ones are left
                ' alone.
                Return DirectCast(rowCollection(0), ERGDATEINRBERTable.ERGDATEINRBERRow)
              End If
            End Get
          End Property
          ''' <summary>
          ''' The value is kept as a String in VALUEDB and VALUE. Nothing here parses or checks it
          ''' as a date.
          ''' </summary>
          Public Property ERGDATEINR() As String
            Get
              ' Returns VALUEDB of the row found or created by ERGDATEINRBER_Row, as the stored
              ' String.
              Return ERGDATEINRBER_Row.VALUEDB
            End Get
            Set(ByVal value As String)
              With ERGDATEINRBER_Row
                ' Compare.String on the stored string and the new one decides whether both columns
                ' get written.
                If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                  .VALUEDB = value
                  .VALUE = value
                End If
              End With
            End Set
          End Property
          ''' <summary>
          ''' Reads VALUE. A read alone can add the child row.
          ''' </summary>
          Public ReadOnly Property ERGDATEINR_DESC() As String
            Get
              ' Example: after ERGDATEINR = "D1", this returns "D1" as well, because the setter
              ' copied the value into VALUE.
              Return ERGDATEINRBER_Row.VALUE
            End Get
          End Property
          ''' <summary>
          ''' Same get-or-create rule as ERGGERICHTBER_Row, for the ERGTXTBER child table.
          ''' </summary>
          Public ReadOnly Property ERGTXTBER_Row() As ERGTXTBERTable.ERGTXTBERRow
            Get
              ' DirectCast throws if "ERGTXTBER" names a table of another type.
              Dim cERGTXTBERTable As ERGTXTBERTable = DirectCast(Me.GetSafeChildTableProperties("ERGTXTBER"), ERGTXTBERTable)
              ' Searches REFPKEY for this row's PKEY, the same pairing that the relation
              ' BV_ERGGERICHTBER_ERGTXTBER uses.
              Dim rowCollection As ModelRowCollection = cERGTXTBERTable.IndexContainer.GetIndex(New ModelColumn() {cERGTXTBERTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
              ' If no row matches, one is created, linked and added before it is returned.
              If rowCollection.Count = 0 Then
                Dim row As ERGTXTBERTable.ERGTXTBERRow = DirectCast(cERGTXTBERTable.NewRow, ERGTXTBERTable.ERGTXTBERRow)
                ' Each created row gets a fresh value from Guid.NewGuid as its own key.
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = Me.PKEY
                ' Adds the row to ERGTXTBERTable, so the next lookup for this PKEY takes the Else
                ' branch.
                cERGTXTBERTable.AddRow(row)
                Return row
              Else
                ' Returns the first matching ERGTXTBER row.
                Return DirectCast(rowCollection(0), ERGTXTBERTable.ERGTXTBERRow)
              End If
            End Get
          End Property
          ''' <summary>
          ''' Reads VALUEDB. The setter writes VALUEDB and VALUE together, only on a difference from
          ''' VALUEDB.
          ''' </summary>
          Public Property ERGTXT() As String
            Get
              ' Reads VALUEDB, so text written straight to VALUE on the child does not show here.
              Return ERGTXTBER_Row.VALUEDB
            End Get
            Set(ByVal value As String)
              With ERGTXTBER_Row
                ' Example: VALUEDB "T1", assign "T2": VALUEDB and VALUE both become "T2". Assign
                ' "T2" again: no write.
                If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                  .VALUEDB = value
                  .VALUE = value
                End If
              End With
            End Set
          End Property
          ''' <summary>
          ''' Reads VALUE. A read alone can add the child row.
          ''' </summary>
          Public ReadOnly Property ERGTXT_DESC() As String
            Get
              ' Returns VALUE even when it differs from VALUEDB, for example after a write
              ' straight to ERGTXTBERRow.VALUE.
              Return ERGTXTBER_Row.VALUE
            End Get
          End Property
          ''' <summary>
          ''' Same get-or-create rule as ERGGERICHTBER_Row, for the ERGZNRBER child table. This
          ''' child also has an ID column group that the properties below leave untouched.
          ''' </summary>
          Public ReadOnly Property ERGZNRBER_Row() As ERGZNRBERTable.ERGZNRBERRow
            Get
              ' DirectCast throws if "ERGZNRBER" names a table of another type.
              Dim cERGZNRBERTable As ERGZNRBERTable = DirectCast(Me.GetSafeChildTableProperties("ERGZNRBER"), ERGZNRBERTable)
              ' The lookup uses REFPKEY only. The ID columns of ERGZNRBER play no part in finding
              ' the row.
              Dim rowCollection As ModelRowCollection = cERGZNRBERTable.IndexContainer.GetIndex(New ModelColumn() {cERGZNRBERTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
              If rowCollection.Count = 0 Then
                ' Below, the new ERGZNRBER row gets only PKEY and REFPKEY. Nothing here writes its
                ' five ID columns.
                Dim row As ERGZNRBERTable.ERGZNRBERRow = DirectCast(cERGZNRBERTable.NewRow, ERGZNRBERTable.ERGZNRBERRow)
                row.PKEY = Guid.NewGuid().ToString("N")
                ' Links the child to this master row through REFPKEY = PKEY.
                row.REFPKEY = Me.PKEY
                cERGZNRBERTable.AddRow(row)
                Return row
              Else
                ' First matching ERGZNRBER row. Its ID group comes back as it is.
                Return DirectCast(rowCollection(0), ERGZNRBERTable.ERGZNRBERRow)
              End If
            End Get
          End Property
          ''' <summary>
          ''' Reads and writes only VALUEDB and VALUE. ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB
          ''' of the child row are not changed.
          ''' </summary>
          Public Property ERGZNR() As String
            Get
              ' Returns VALUEDB from the VALUE group. IDDB of the same child row is a separate
              ' column and is not read.
              Return ERGZNRBER_Row.VALUEDB
            End Get
            Set(ByVal value As String)
              ' One evaluation of ERGZNRBER_Row serves the comparison and both writes.
              With ERGZNRBER_Row
                If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                  .VALUEDB = value
                  ' Only the VALUE group changes. ID and IDDB keep what they held.
                  .VALUE = value
                End If
              End With
            End Set
          End Property
          ''' <summary>
          ''' Reads VALUE. A read alone can add the child row.
          ''' </summary>
          Public ReadOnly Property ERGZNR_DESC() As String
            Get
              ' Returns VALUE, not ID.
              Return ERGZNRBER_Row.VALUE
            End Get
          End Property
          ''' <summary>
          ''' Same get-or-create rule as ERGGERICHTBER_Row, for the ERGAKTZEIBER child table.
          ''' </summary>
          Public ReadOnly Property ERGAKTZEIBER_Row() As ERGAKTZEIBERTable.ERGAKTZEIBERRow
            Get
              ' DirectCast throws if "ERGAKTZEIBER" names a table of another type.
              Dim cERGAKTZEIBERTable As ERGAKTZEIBERTable = DirectCast(Me.GetSafeChildTableProperties("ERGAKTZEIBER"), ERGAKTZEIBERTable)
              ' The same REFPKEY index search as in the other _Row properties, keyed by this row's
              ' PKEY.
              Dim rowCollection As ModelRowCollection = cERGAKTZEIBERTable.IndexContainer.GetIndex(New ModelColumn() {cERGAKTZEIBERTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
              If rowCollection.Count = 0 Then
                ' The cast holds because ERGAKTZEIBERTable.NewRow builds an ERGAKTZEIBERRow.
                Dim row As ERGAKTZEIBERTable.ERGAKTZEIBERRow = DirectCast(cERGAKTZEIBERTable.NewRow, ERGAKTZEIBERTable.ERGAKTZEIBERRow)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = Me.PKEY
                ' AddRow puts the row where the next index search finds it.
                cERGAKTZEIBERTable.AddRow(row)
                Return row
              Else
                ' First match wins. Further ERGAKTZEIBER rows with the same REFPKEY are not
                ' reached through this property.
                Return DirectCast(rowCollection(0), ERGAKTZEIBERTable.ERGAKTZEIBERRow)
              End If
            End Get
          End Property
          ''' <summary>
          ''' Reads VALUEDB. The setter writes VALUEDB and VALUE together, only on a difference from
          ''' VALUEDB.
          ''' </summary>
          Public Property ERGAKTZEI() As String
            Get
              ' Returns VALUEDB of the child row that ERGAKTZEIBER_Row finds or creates.
              Return ERGAKTZEIBER_Row.VALUEDB
            End Get
            Set(ByVal value As String)
              With ERGAKTZEIBER_Row
                ' Example: VALUEDB "K1", assign "K2": VALUEDB and VALUE both become "K2". Assign
                ' "K2" again and nothing is written.
                If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                  .VALUEDB = value
                  .VALUE = value
                End If
              End With
            End Set
          End Property
          ''' <summary>
          ''' Reads VALUE. A read alone can add the child row.
          ''' </summary>
          Public ReadOnly Property ERGAKTZEI_DESC() As String
            Get
              ' Returns VALUE of the same child row that ERGAKTZEI reads.
              Return ERGAKTZEIBER_Row.VALUE
            End Get
          End Property
          ''' <summary>
          ''' Same get-or-create rule as ERGGERICHTBER_Row, for the ERGDATVERKBER child table.
          ''' </summary>
          Public ReadOnly Property ERGDATVERKBER_Row() As ERGDATVERKBERTable.ERGDATVERKBERRow
            Get
              ' DirectCast throws if "ERGDATVERKBER" names a table of another type.
              Dim cERGDATVERKBERTable As ERGDATVERKBERTable = DirectCast(Me.GetSafeChildTableProperties("ERGDATVERKBER"), ERGDATVERKBERTable)
              ' REFPKEY index search keyed by this row's PKEY.
              Dim rowCollection As ModelRowCollection = cERGDATVERKBERTable.IndexContainer.GetIndex(New ModelColumn() {cERGDATVERKBERTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
              If rowCollection.Count = 0 Then
                Dim row As ERGDATVERKBERTable.ERGDATVERKBERRow = DirectCast(cERGDATVERKBERTable.NewRow, ERGDATVERKBERTable.ERGDATVERKBERRow)
                ' A fresh GUID in "N" form becomes the child's own key.
                row.PKEY = Guid.NewGuid().ToString("N")
                ' The link value for the relation BV_ERGGERICHTBER_ERGDATVERKBER.
                row.REFPKEY = Me.PKEY
                cERGDATVERKBERTable.AddRow(row)
                Return row
              Else
                ' Returns the first ERGDATVERKBER row found.
                Return DirectCast(rowCollection(0), ERGDATVERKBERTable.ERGDATVERKBERRow)
              End If
            End Get
          End Property
          ''' <summary>
          ''' Stored as a String. Nothing here parses or checks it as a date.
          ''' </summary>
          Public Property ERGDATVERK() As String
            Get
              ' Returns the String in VALUEDB exactly as it is stored.
              Return ERGDATVERKBER_Row.VALUEDB
            End Get
            Set(ByVal value As String)
              With ERGDATVERKBER_Row
                ' Compare.String decides whether anything is written at all.
                If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                  .VALUEDB = value
                  .VALUE = value
                End If
              End With
            End Set
          End Property
          ''' <summary>
          ''' Reads VALUE. A read alone can add the child row.
          ''' </summary>
          Public ReadOnly Property ERGDATVERK_DESC() As String
            Get
              ' Returns VALUE, which equals VALUEDB after any assignment through ERGDATVERK that
              ' changed the value.
              Return ERGDATVERKBER_Row.VALUE
            End Get
          End Property
          ''' <summary>
          ''' Same get-or-create rule as ERGGERICHTBER_Row, for the ERGDATZUGBER child table.
          ''' </summary>
          Public ReadOnly Property ERGDATZUGBER_Row() As ERGDATZUGBERTable.ERGDATZUGBERRow
            Get
              ' DirectCast throws if "ERGDATZUGBER" names a table of another type.
              Dim cERGDATZUGBERTable As ERGDATZUGBERTable = DirectCast(Me.GetSafeChildTableProperties("ERGDATZUGBER"), ERGDATZUGBERTable)
              ' Search keyed by this row's PKEY. This is the last of the eight lookups that share
              ' this shape.
              Dim rowCollection As ModelRowCollection = cERGDATZUGBERTable.IndexContainer.GetIndex(New ModelColumn() {cERGDATZUGBERTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
              ' Count = 0: a new ERGDATZUGBER row is built, linked and added.
              If rowCollection.Count = 0 Then
                Dim row As ERGDATZUGBERTable.ERGDATZUGBERRow = DirectCast(cERGDATZUGBERTable.NewRow, ERGDATZUGBERTable.ERGDATZUGBERRow)
                row.PKEY = Guid.NewGuid().ToString("N")
                ' REFPKEY takes the master PKEY, matching the relation
                ' BV_ERGGERICHTBER_ERGDATZUGBER.
                row.REFPKEY = Me.PKEY
                ' Added before it is returned, so a second access on the same master row finds it.
                cERGDATZUGBERTable.AddRow(row)
                Return row
              Else
                ' Returns the first match.
                Return DirectCast(rowCollection(0), ERGDATZUGBERTable.ERGDATZUGBERRow)
              End If
            End Get
          End Property
          ''' <summary>
          ''' Stored as a String. Nothing here parses or checks it as a date.
          ''' </summary>
          Public Property ERGDATZUG() As String
            Get
              ' Returns VALUEDB as stored.
              Return ERGDATZUGBER_Row.VALUEDB
            End Get
            Set(ByVal value As String)
              With ERGDATZUGBER_Row
                ' Example: VALUEDB "Z1" and VALUE "Z9", assign "Z1": no write, and VALUE stays
                ' "Z9".
                If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                  .VALUEDB = value
                  .VALUE = value
                End If
              End With
            End Set
          End Property
          ''' <summary>
          ''' Reads VALUE. A read alone can add the child row.
          ''' </summary>
          Public ReadOnly Property ERGDATZUG_DESC() As String
            Get
              ' Returns VALUE of the ERGDATZUGBER child row.
              Return ERGDATZUGBER_Row.VALUE
            End Get
          End Property
        End Class
      End Class
#End Region

#Region "ChildTableClasses"


      ''' <summary>
      ''' Child table holding the court field of the block. REFPKEY points to the master row's PKEY,
      ''' and each master row uses at most one row here through ERGGERICHTBER_Row.
      ''' </summary>
      Public Class ERGGERICHTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' All string columns default to Nothing and IDX defaults to 0. A child row created by the
        ''' master's _Row property starts with VALUE and VALUEDB set to Nothing.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY holds the PKEY of the master row. Both the relation
        ''' BV_ERGGERICHTBER_ERGGERICHTBER and the index search in ERGGERICHTBER_Row go through it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' No code in this file sets IDX on a child row.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' VALUE is what ERGGERICHT_DESC returns and what the row view labels "ERGGERICHTBER_DESC".
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        ''' <summary>
        ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are not read or written by the master row's
        ''' properties. Only the typed child row and the view columns reach them.
        ''' </summary>
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' VALUEDB is what the master row's ERGGERICHT getter returns and what its setter compares
        ''' against.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Used by Clone. It has no parent table, so the copy is not linked to any master table.
        ''' </summary>
        Protected Sub New()
          ' The clone keeps the table name "ERGGERICHTBER" even though it has no parent.
          MyBase.New("ERGGERICHTBER")
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' The name "ERGGERICHTBER" is the key that CreateColumns and GetSafeChildTableProperties
        ''' use to find this table.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
          ' In this file, CreateChildTables is the only caller of this constructor, and it passes
          ' the master table as parentTable.
          MyBase.New("ERGGERICHTBER", parentTable)
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' Copies only Expressions and ExtendedProperties. Rows and the parent link are not carried
        ''' over.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
          ' Returned as ObroFen.Data.ModelTable. The object is an ERGGERICHTBERTable, so a
          ' DirectCast back to that type succeeds.
          Dim cln As ObroFen.Data.ModelTable = New ERGGERICHTBERTable()
          Me.Expressions.CopyTo(cln.Expressions)
          Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
          Return cln
        End Function

        Protected Sub AddColumns()
          ' The order is PKEY, REFPKEY, IDX, then the five VALUE columns. By position, PKEY is at
          ' 0, IDX at 2, VALUE at 3 and VALUEDB at 7.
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
        ''' Fills the key from RowIdentifier. The master's _Row property later sets PKEY to a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
          ' The RowIdentifier written here lasts only until ERGGERICHTBER_Row sets the GUID. A row
          ' made by calling NewRow directly keeps it.
          result(Me.PrimaryKeyColumn) = result.RowIdentifier
          Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
          ' No code here adds the row. ERGGERICHTBER_Row calls AddRow once the keys are set.
          Return InitRow(New ERGGERICHTBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
          Get
            ' Names the row class NewRow builds. ERGGERICHTBER_Row casts the result of NewRow to
            ' this same type.
            Return GetType(ERGGERICHTBERTable.ERGGERICHTBERRow)
          End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
          Get
            Return enumTableKind.ChildTable
          End Get
        End Property

        ''' <summary>
        ''' Typed row of this child table. DirectCast of _container throws if the row belongs to a
        ''' different table type.
        ''' </summary>
        Public Class ERGGERICHTBERRow
          Inherits ObroFen.Data.ModelRow

          Public Sub New(ByVal table As ERGGERICHTBERTable)
            ' The properties below cast _container to ERGGERICHTBERTable, and this constructor
            ' only accepts such a table.
            MyBase.New(table)
          End Sub

          Public Property PKEY() As String
            Get
              ' Holds the GUID written by ERGGERICHTBER_Row, or the RowIdentifier if the row was
              ' made some other way.
              Return Me.Get(DirectCast(_container, ERGGERICHTBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGGERICHTBERTable).PKEYColumn, value)
            End Set
          End Property
          Public Property REFPKEY() As String
            Get
              Return Me.Get(DirectCast(_container, ERGGERICHTBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
              ' Pointing REFPKEY at another master's PKEY moves this row into that master's
              ' lookups. The old master then misses and gets a new child on its next _Row access.
              Me.Set(DirectCast(_container, ERGGERICHTBERTable).REFPKEYColumn, value)
            End Set
          End Property
          Public Property IDX() As Int32
            Get
              Return Me.Get(DirectCast(_container, ERGGERICHTBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
              Me.Set(DirectCast(_container, ERGGERICHTBERTable).IDXColumn, value)
            End Set
          End Property
          Public Property VALUE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGGERICHTBERTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
              ' Writing VALUE here leaves VALUEDB unchanged, so ERGGERICHT and ERGGERICHT_DESC can
              ' differ afterwards.
              Me.Set(DirectCast(_container, ERGGERICHTBERTable).VALUEColumn, value)
            End Set
          End Property
          Public Property VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(_container, ERGGERICHTBERTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGGERICHTBERTable).VALUEFICColumn, value)
            End Set
          End Property
          Public Property VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGGERICHTBERTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGGERICHTBERTable).VALUEQMODEColumn, value)
            End Set
          End Property
          Public Property VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(_container, ERGGERICHTBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGGERICHTBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
          End Property
          Public Property VALUEDB() As String
            Get
              Return Me.Get(DirectCast(_container, ERGGERICHTBERTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
              ' Writing VALUEDB here skips both the comparison and the VALUE copy that the
              ' master's ERGGERICHT setter performs.
              Me.Set(DirectCast(_container, ERGGERICHTBERTable).VALUEDBColumn, value)
            End Set
          End Property
        End Class
      End Class

      ''' <summary>
      ''' Child table for the type of proceedings. Same layout and rules as ERGGERICHTBERTable.
      ''' </summary>
      Public Class ERGVERFARTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Link column. It holds the master row's PKEY, as written by ERGVERFARTBER_Row.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' VALUE is the column ERGVERFART_DESC reads. The ERGVERFART setter also writes it when
        ''' VALUEDB changes.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' VALUEDB is the column ERGVERFART reads and compares before any write.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Used by Clone. It has no parent table.
        ''' </summary>
        Protected Sub New()
          ' Same table name as the public constructor; only the parent is missing.
          MyBase.New("ERGVERFARTBER")
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' The name "ERGVERFARTBER" is the lookup key used in CreateColumns and ERGVERFARTBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
          ' Called from CreateChildTables with the master table as parent.
          MyBase.New("ERGVERFARTBER", parentTable)
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' Copies only Expressions and ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
          ' The clone is an ERGVERFARTBERTable returned under the base type, with its columns but
          ' without rows.
          Dim cln As ObroFen.Data.ModelTable = New ERGVERFARTBERTable()
          Me.Expressions.CopyTo(cln.Expressions)
          Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
          Return cln
        End Function

        Protected Sub AddColumns()
          ' Same column order as every child with one value group: PKEY, REFPKEY, IDX, then the
          ' VALUE group.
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
        ''' Key from RowIdentifier. ERGVERFARTBER_Row overwrites PKEY with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
          result(Me.PrimaryKeyColumn) = result.RowIdentifier
          Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
          ' Builds the typed row. The DirectCast in ERGVERFARTBER_Row depends on this type.
          Return InitRow(New ERGVERFARTBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
          Get
            ' Names the row class NewRow builds.
            Return GetType(ERGVERFARTBERTable.ERGVERFARTBERRow)
          End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
          Get
            Return enumTableKind.ChildTable
          End Get
        End Property

        ''' <summary>
        ''' Typed row of ERGVERFARTBERTable. Each property casts _container to that table type and
        ''' throws on any other.
        ''' </summary>
        Public Class ERGVERFARTBERRow
          Inherits ObroFen.Data.ModelRow

          Public Sub New(ByVal table As ERGVERFARTBERTable)
            MyBase.New(table)
          End Sub

          Public Property PKEY() As String
            Get
              ' Holds the GUID key written by ERGVERFARTBER_Row, or the RowIdentifier if the row
              ' was made some other way.
              Return Me.Get(DirectCast(_container, ERGVERFARTBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGVERFARTBERTable).PKEYColumn, value)
            End Set
          End Property
          Public Property REFPKEY() As String
            Get
              ' The index search in ERGVERFARTBER_Row compares this value with the master PKEY.
              Return Me.Get(DirectCast(_container, ERGVERFARTBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGVERFARTBERTable).REFPKEYColumn, value)
            End Set
          End Property
          Public Property IDX() As Int32
            Get
              Return Me.Get(DirectCast(_container, ERGVERFARTBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
              Me.Set(DirectCast(_container, ERGVERFARTBERTable).IDXColumn, value)
            End Set
          End Property
          Public Property VALUE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGVERFARTBERTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here. The master's ERGVERFART setter writes it together with
              ' VALUEDB.
              Me.Set(DirectCast(_container, ERGVERFARTBERTable).VALUEColumn, value)
            End Set
          End Property
          Public Property VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(_container, ERGVERFARTBERTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGVERFARTBERTable).VALUEFICColumn, value)
            End Set
          End Property
          Public Property VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGVERFARTBERTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGVERFARTBERTable).VALUEQMODEColumn, value)
            End Set
          End Property
          Public Property VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(_container, ERGVERFARTBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGVERFARTBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
          End Property
          Public Property VALUEDB() As String
            Get
              Return Me.Get(DirectCast(_container, ERGVERFARTBERTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here, without the comparison the master's ERGVERFART setter makes
              ' first.
              Me.Set(DirectCast(_container, ERGVERFARTBERTable).VALUEDBColumn, value)
            End Set
          End Property
        End Class
      End Class

      ''' <summary>
      ''' Child table for the receipt date, stored as a String. Same layout and rules as
      ''' ERGGERICHTBERTable.
      ''' </summary>
      Public Class ERGDATEINRBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Holds the master PKEY. The index search in ERGDATEINRBER_Row compares against it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' Typed as String like every value column. No column of this table has a date type.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' Read by the master's ERGDATEINR getter and compared in its setter.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Used by Clone. It has no parent table.
        ''' </summary>
        Protected Sub New()
          ' Only Clone uses this constructor, which gives no parent.
          MyBase.New("ERGDATEINRBER")
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' The name "ERGDATEINRBER" is the lookup key used in CreateColumns and ERGDATEINRBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
          ' Called from CreateChildTables with the master table as parent.
          MyBase.New("ERGDATEINRBER", parentTable)
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' Copies only Expressions and ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
          ' The clone is an ERGDATEINRBERTable returned under the base type.
          Dim cln As ObroFen.Data.ModelTable = New ERGDATEINRBERTable()
          Me.Expressions.CopyTo(cln.Expressions)
          Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
          Return cln
        End Function

        Protected Sub AddColumns()
          ' By position, PKEY is at 0, REFPKEY at 1, IDX at 2, VALUE at 3 and VALUEDB at 7.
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
        ''' Key from RowIdentifier. ERGDATEINRBER_Row overwrites PKEY with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
          result(Me.PrimaryKeyColumn) = result.RowIdentifier
          Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
          ' Builds the typed row that the cast in ERGDATEINRBER_Row relies on.
          Return InitRow(New ERGDATEINRBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
          Get
            Return GetType(ERGDATEINRBERTable.ERGDATEINRBERRow)
          End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
          Get
            Return enumTableKind.ChildTable
          End Get
        End Property

        ''' <summary>
        ''' Typed row of ERGDATEINRBERTable. Every property casts _container to that type.
        ''' </summary>
        Public Class ERGDATEINRBERRow
          Inherits ObroFen.Data.ModelRow

          Public Sub New(ByVal table As ERGDATEINRBERTable)
            MyBase.New(table)
          End Sub

          Public Property PKEY() As String
            Get
              ' Holds the GUID key written by ERGDATEINRBER_Row.
              Return Me.Get(DirectCast(_container, ERGDATEINRBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGDATEINRBERTable).PKEYColumn, value)
            End Set
          End Property
          Public Property REFPKEY() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATEINRBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
              ' Changing REFPKEY moves this row from one master's lookups to another's.
              Me.Set(DirectCast(_container, ERGDATEINRBERTable).REFPKEYColumn, value)
            End Set
          End Property
          Public Property IDX() As Int32
            Get
              Return Me.Get(DirectCast(_container, ERGDATEINRBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
              Me.Set(DirectCast(_container, ERGDATEINRBERTable).IDXColumn, value)
            End Set
          End Property
          Public Property VALUE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATEINRBERTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here. VALUEDB keeps its value, so ERGDATEINR and ERGDATEINR_DESC can
              ' differ afterwards.
              Me.Set(DirectCast(_container, ERGDATEINRBERTable).VALUEColumn, value)
            End Set
          End Property
          Public Property VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATEINRBERTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGDATEINRBERTable).VALUEFICColumn, value)
            End Set
          End Property
          Public Property VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATEINRBERTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGDATEINRBERTable).VALUEQMODEColumn, value)
            End Set
          End Property
          Public Property VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATEINRBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGDATEINRBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
          End Property
          Public Property VALUEDB() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATEINRBERTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here, so VALUE stays as it was.
              Me.Set(DirectCast(_container, ERGDATEINRBERTable).VALUEDBColumn, value)
            End Set
          End Property
        End Class
      End Class

      ''' <summary>
      ''' Child table for the text field. Same layout and rules as ERGGERICHTBERTable.
      ''' </summary>
      Public Class ERGTXTBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Holds the master PKEY. The relation BV_ERGGERICHTBER_ERGTXTBER ends at this column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' Read by ERGTXT_DESC, and written by the ERGTXT setter together with VALUEDB.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' Read by ERGTXT and used as the comparison target in its setter.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Used by Clone. It has no parent table.
        ''' </summary>
        Protected Sub New()
          ' Only Clone uses this constructor, which gives no parent.
          MyBase.New("ERGTXTBER")
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' The name "ERGTXTBER" is the lookup key used in CreateColumns and ERGTXTBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
          ' Called from CreateChildTables with the master table as parent.
          MyBase.New("ERGTXTBER", parentTable)
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' Copies only Expressions and ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
          ' The clone is an ERGTXTBERTable returned under the base type.
          Dim cln As ObroFen.Data.ModelTable = New ERGTXTBERTable()
          Me.Expressions.CopyTo(cln.Expressions)
          Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
          Return cln
        End Function

        Protected Sub AddColumns()
          ' Same eight-column order as the other single-group children.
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
        ''' Key from RowIdentifier. ERGTXTBER_Row overwrites PKEY with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
          result(Me.PrimaryKeyColumn) = result.RowIdentifier
          Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
          ' Builds the typed row that ERGTXTBER_Row casts back.
          Return InitRow(New ERGTXTBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
          Get
            Return GetType(ERGTXTBERTable.ERGTXTBERRow)
          End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
          Get
            Return enumTableKind.ChildTable
          End Get
        End Property

        ''' <summary>
        ''' Typed row of ERGTXTBERTable. Each property casts _container to that type.
        ''' </summary>
        Public Class ERGTXTBERRow
          Inherits ObroFen.Data.ModelRow

          Public Sub New(ByVal table As ERGTXTBERTable)
            MyBase.New(table)
          End Sub

          Public Property PKEY() As String
            Get
              ' GUID key from ERGTXTBER_Row, or the RowIdentifier from InitRow otherwise.
              Return Me.Get(DirectCast(_container, ERGTXTBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGTXTBERTable).PKEYColumn, value)
            End Set
          End Property
          Public Property REFPKEY() As String
            Get
              Return Me.Get(DirectCast(_container, ERGTXTBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
              ' Changing REFPKEY moves this row between masters' lookups.
              Me.Set(DirectCast(_container, ERGTXTBERTable).REFPKEYColumn, value)
            End Set
          End Property
          Public Property IDX() As Int32
            Get
              Return Me.Get(DirectCast(_container, ERGTXTBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
              Me.Set(DirectCast(_container, ERGTXTBERTable).IDXColumn, value)
            End Set
          End Property
          Public Property VALUE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGTXTBERTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here. The ERGTXT setter writes VALUE only together with VALUEDB.
              Me.Set(DirectCast(_container, ERGTXTBERTable).VALUEColumn, value)
            End Set
          End Property
          Public Property VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(_container, ERGTXTBERTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGTXTBERTable).VALUEFICColumn, value)
            End Set
          End Property
          Public Property VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGTXTBERTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGTXTBERTable).VALUEQMODEColumn, value)
            End Set
          End Property
          Public Property VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(_container, ERGTXTBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGTXTBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
          End Property
          Public Property VALUEDB() As String
            Get
              Return Me.Get(DirectCast(_container, ERGTXTBERTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here, without the comparison ERGTXT makes.
              Me.Set(DirectCast(_container, ERGTXTBERTable).VALUEDBColumn, value)
            End Set
          End Property
        End Class
      End Class

      ''' <summary>
      ''' Child table for the file number. It has 13 columns: the PKEY, REFPKEY and IDX trio, then
      ''' an ID group of five, then a VALUE group of five.
      ''' </summary>
      Public Class ERGZNRBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The key column. Only this column of ERGZNRBERTable carries IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Holds the master PKEY. ERGZNRBER_Row searches by this column alone, not by any ID
        ''' column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' The ID group mirrors the VALUE group suffix for suffix. The master row's ERGZNR property
        ''' never touches it.
        ''' </summary>
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
        ''' <summary>
        ''' IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB default to Nothing like the VALUE group. No
        ''' code in this file writes them except the typed properties and the view columns.
        ''' </summary>
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
        ''' <summary>
        ''' Start of the VALUE group, the only group ERGZNR and ERGZNR_DESC read and write.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' Read by ERGZNR and compared in its setter.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Used by Clone. It has no parent table.
        ''' </summary>
        Protected Sub New()
          ' Only Clone uses this constructor, which gives no parent.
          MyBase.New("ERGZNRBER")
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' The name "ERGZNRBER" is the lookup key used in CreateColumns and ERGZNRBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
          ' Called from CreateChildTables with the master table as parent.
          MyBase.New("ERGZNRBER", parentTable)
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' Copies only Expressions and ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
          ' The clone is an ERGZNRBERTable with all thirteen columns, returned under the base
          ' type.
          Dim cln As ObroFen.Data.ModelTable = New ERGZNRBERTable()
          Me.Expressions.CopyTo(cln.Expressions)
          Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
          Return cln
        End Function

        ''' <summary>
        ''' The ID group is added before the VALUE group, matching the order of the view columns
        ''' built in CreateColumns.
        ''' </summary>
        Protected Sub AddColumns()
          ' By position, PKEY is at 0, ID at 3, IDDB at 7, VALUE at 8 and VALUEDB at 12, so this
          ' child's VALUE columns sit five places later than in the other children.
          Me.Columns.Add(Me.PKEYColumn)
          Me.Columns.Add(Me.REFPKEYColumn)
          Me.Columns.Add(Me.IDXColumn)
          Me.Columns.Add(Me.IDColumn)
          Me.Columns.Add(Me.IDFICColumn)
          Me.Columns.Add(Me.IDQMODEColumn)
          Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
          Me.Columns.Add(Me.IDDBColumn)
          Me.Columns.Add(Me.VALUEColumn)
          Me.Columns.Add(Me.VALUEFICColumn)
          Me.Columns.Add(Me.VALUEQMODEColumn)
          Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
          Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Key from RowIdentifier. ERGZNRBER_Row overwrites PKEY with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
          ' Writes the RowIdentifier into the key. ERGZNRBER_Row then replaces it with a GUID.
          result(Me.PrimaryKeyColumn) = result.RowIdentifier
          Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
          ' Builds the typed row that ERGZNRBER_Row casts back.
          Return InitRow(New ERGZNRBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
          Get
            Return GetType(ERGZNRBERTable.ERGZNRBERRow)
          End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
          Get
            Return enumTableKind.ChildTable
          End Get
        End Property

        ''' <summary>
        ''' Typed row of ERGZNRBERTable. Each property casts _container to that type.
        ''' </summary>
        Public Class ERGZNRBERRow
          Inherits ObroFen.Data.ModelRow

          Public Sub New(ByVal table As ERGZNRBERTable)
            MyBase.New(table)
          End Sub

          Public Property PKEY() As String
            Get
              ' GUID key from ERGZNRBER_Row, or the RowIdentifier otherwise.
              Return Me.Get(DirectCast(_container, ERGZNRBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGZNRBERTable).PKEYColumn, value)
            End Set
          End Property
          Public Property REFPKEY() As String
            Get
              Return Me.Get(DirectCast(_container, ERGZNRBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
              ' Changing REFPKEY moves this row between masters' lookups.
              Me.Set(DirectCast(_container, ERGZNRBERTable).REFPKEYColumn, value)
            End Set
          End Property
          Public Property IDX() As Int32
            Get
              Return Me.Get(DirectCast(_container, ERGZNRBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
              Me.Set(DirectCast(_container, ERGZNRBERTable).IDXColumn, value)
            End Set
          End Property
          Public Property ID() As String
            Get
              ' The ID group is reached only through these typed properties and the row view. The
              ' master row never reads them.
              Return Me.Get(DirectCast(_container, ERGZNRBERTable).IDColumn)
            End Get
            Set(ByVal value As String)
              ' Writing ID changes nothing in the VALUE group.
              Me.Set(DirectCast(_container, ERGZNRBERTable).IDColumn, value)
            End Set
          End Property
          Public Property IDFIC() As String
            Get
              Return Me.Get(DirectCast(_container, ERGZNRBERTable).IDFICColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGZNRBERTable).IDFICColumn, value)
            End Set
          End Property
          Public Property IDQMODE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGZNRBERTable).IDQMODEColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGZNRBERTable).IDQMODEColumn, value)
            End Set
          End Property
          Public Property IDINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(_container, ERGZNRBERTable).IDINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGZNRBERTable).IDINFOCONDPARAMColumn, value)
            End Set
          End Property
          Public Property IDDB() As String
            Get
              Return Me.Get(DirectCast(_container, ERGZNRBERTable).IDDBColumn)
            End Get
            Set(ByVal value As String)
              ' IDDB is independent of VALUEDB. The ERGZNR setter neither reads nor copies it.
              Me.Set(DirectCast(_container, ERGZNRBERTable).IDDBColumn, value)
            End Set
          End Property
          Public Property VALUE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGZNRBERTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here. The ERGZNR setter writes it only together with VALUEDB.
              Me.Set(DirectCast(_container, ERGZNRBERTable).VALUEColumn, value)
            End Set
          End Property
          Public Property VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(_container, ERGZNRBERTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGZNRBERTable).VALUEFICColumn, value)
            End Set
          End Property
          Public Property VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGZNRBERTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGZNRBERTable).VALUEQMODEColumn, value)
            End Set
          End Property
          Public Property VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(_container, ERGZNRBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGZNRBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
          End Property
          Public Property VALUEDB() As String
            Get
              Return Me.Get(DirectCast(_container, ERGZNRBERTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here, without the comparison the ERGZNR setter makes.
              Me.Set(DirectCast(_container, ERGZNRBERTable).VALUEDBColumn, value)
            End Set
          End Property
        End Class
      End Class

      ''' <summary>
      ''' Child table for the file reference. Same layout and rules as ERGGERICHTBERTable.
      ''' </summary>
      Public Class ERGAKTZEIBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The key column, overwritten with a GUID by ERGAKTZEIBER_Row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Holds the master PKEY. The relation BV_ERGGERICHTBER_ERGAKTZEIBER ends at this column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' Read by ERGAKTZEI_DESC.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' Read by ERGAKTZEI and compared in its setter.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Used by Clone. It has no parent table.
        ''' </summary>
        Protected Sub New()
          ' Only Clone uses this constructor, which gives no parent.
          MyBase.New("ERGAKTZEIBER")
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' The name "ERGAKTZEIBER" is the lookup key used in CreateColumns and ERGAKTZEIBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
          ' Called from CreateChildTables with the master table as parent.
          MyBase.New("ERGAKTZEIBER", parentTable)
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' Copies only Expressions and ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
          ' The clone is an ERGAKTZEIBERTable returned under the base type.
          Dim cln As ObroFen.Data.ModelTable = New ERGAKTZEIBERTable()
          Me.Expressions.CopyTo(cln.Expressions)
          Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
          Return cln
        End Function

        Protected Sub AddColumns()
          ' Same eight-column order as the other single-group children.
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
        ''' Key from RowIdentifier. ERGAKTZEIBER_Row overwrites PKEY with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
          ' Writes the RowIdentifier into the key until ERGAKTZEIBER_Row replaces it.
          result(Me.PrimaryKeyColumn) = result.RowIdentifier
          Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
          ' Builds the typed row that ERGAKTZEIBER_Row casts back.
          Return InitRow(New ERGAKTZEIBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
          Get
            Return GetType(ERGAKTZEIBERTable.ERGAKTZEIBERRow)
          End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
          Get
            Return enumTableKind.ChildTable
          End Get
        End Property

        ''' <summary>
        ''' Typed row of ERGAKTZEIBERTable. Each property casts _container to that type.
        ''' </summary>
        Public Class ERGAKTZEIBERRow
          Inherits ObroFen.Data.ModelRow

          Public Sub New(ByVal table As ERGAKTZEIBERTable)
            MyBase.New(table)
          End Sub

          Public Property PKEY() As String
            Get
              ' GUID key from ERGAKTZEIBER_Row, or the RowIdentifier otherwise.
              Return Me.Get(DirectCast(_container, ERGAKTZEIBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGAKTZEIBERTable).PKEYColumn, value)
            End Set
          End Property
          Public Property REFPKEY() As String
            Get
              Return Me.Get(DirectCast(_container, ERGAKTZEIBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
              ' Changing REFPKEY moves this row between masters' lookups.
              Me.Set(DirectCast(_container, ERGAKTZEIBERTable).REFPKEYColumn, value)
            End Set
          End Property
          Public Property IDX() As Int32
            Get
              Return Me.Get(DirectCast(_container, ERGAKTZEIBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
              Me.Set(DirectCast(_container, ERGAKTZEIBERTable).IDXColumn, value)
            End Set
          End Property
          Public Property VALUE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGAKTZEIBERTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here, so VALUEDB keeps its value.
              Me.Set(DirectCast(_container, ERGAKTZEIBERTable).VALUEColumn, value)
            End Set
          End Property
          Public Property VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(_container, ERGAKTZEIBERTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGAKTZEIBERTable).VALUEFICColumn, value)
            End Set
          End Property
          Public Property VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGAKTZEIBERTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGAKTZEIBERTable).VALUEQMODEColumn, value)
            End Set
          End Property
          Public Property VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(_container, ERGAKTZEIBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGAKTZEIBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
          End Property
          Public Property VALUEDB() As String
            Get
              Return Me.Get(DirectCast(_container, ERGAKTZEIBERTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here, without ERGAKTZEI's comparison and without the VALUE copy.
              Me.Set(DirectCast(_container, ERGAKTZEIBERTable).VALUEDBColumn, value)
            End Set
          End Property
        End Class
      End Class

      ''' <summary>
      ''' Child table for the hearing date, stored as a String. Same layout and rules as
      ''' ERGGERICHTBERTable.
      ''' </summary>
      Public Class ERGDATVERKBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The key column, overwritten with a GUID by ERGDATVERKBER_Row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Holds the master PKEY. The relation BV_ERGGERICHTBER_ERGDATVERKBER ends here.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' Typed as String. It is read by ERGDATVERK_DESC.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' Read by ERGDATVERK and compared in its setter.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Used by Clone. It has no parent table.
        ''' </summary>
        Protected Sub New()
          ' Only Clone uses this constructor, which gives no parent.
          MyBase.New("ERGDATVERKBER")
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' The name "ERGDATVERKBER" is the lookup key used in CreateColumns and ERGDATVERKBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
          ' Called from CreateChildTables with the master table as parent.
          MyBase.New("ERGDATVERKBER", parentTable)
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' Copies only Expressions and ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
          ' The clone is an ERGDATVERKBERTable returned under the base type.
          Dim cln As ObroFen.Data.ModelTable = New ERGDATVERKBERTable()
          Me.Expressions.CopyTo(cln.Expressions)
          Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
          Return cln
        End Function

        Protected Sub AddColumns()
          ' Same eight-column order as the other single-group children.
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
        ''' Key from RowIdentifier. ERGDATVERKBER_Row overwrites PKEY with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
          ' Writes the RowIdentifier into the key until ERGDATVERKBER_Row replaces it.
          result(Me.PrimaryKeyColumn) = result.RowIdentifier
          Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
          ' Builds the typed row that ERGDATVERKBER_Row casts back.
          Return InitRow(New ERGDATVERKBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
          Get
            Return GetType(ERGDATVERKBERTable.ERGDATVERKBERRow)
          End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
          Get
            Return enumTableKind.ChildTable
          End Get
        End Property

        ''' <summary>
        ''' Typed row of ERGDATVERKBERTable. Each property casts _container to that type.
        ''' </summary>
        Public Class ERGDATVERKBERRow
          Inherits ObroFen.Data.ModelRow

          Public Sub New(ByVal table As ERGDATVERKBERTable)
            MyBase.New(table)
          End Sub

          Public Property PKEY() As String
            Get
              ' GUID key from ERGDATVERKBER_Row, or the RowIdentifier otherwise.
              Return Me.Get(DirectCast(_container, ERGDATVERKBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGDATVERKBERTable).PKEYColumn, value)
            End Set
          End Property
          Public Property REFPKEY() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATVERKBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
              ' Changing REFPKEY moves this row between masters' lookups.
              Me.Set(DirectCast(_container, ERGDATVERKBERTable).REFPKEYColumn, value)
            End Set
          End Property
          Public Property IDX() As Int32
            Get
              Return Me.Get(DirectCast(_container, ERGDATVERKBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
              Me.Set(DirectCast(_container, ERGDATVERKBERTable).IDXColumn, value)
            End Set
          End Property
          Public Property VALUE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATVERKBERTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here, so VALUEDB keeps its value.
              Me.Set(DirectCast(_container, ERGDATVERKBERTable).VALUEColumn, value)
            End Set
          End Property
          Public Property VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATVERKBERTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGDATVERKBERTable).VALUEFICColumn, value)
            End Set
          End Property
          Public Property VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATVERKBERTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGDATVERKBERTable).VALUEQMODEColumn, value)
            End Set
          End Property
          Public Property VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATVERKBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGDATVERKBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
          End Property
          Public Property VALUEDB() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATVERKBERTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here, without ERGDATVERK's comparison and without the VALUE copy.
              Me.Set(DirectCast(_container, ERGDATVERKBERTable).VALUEDBColumn, value)
            End Set
          End Property
        End Class
      End Class

      ''' <summary>
      ''' Child table for the service date, stored as a String. Same layout and rules as
      ''' ERGGERICHTBERTable.
      ''' </summary>
      Public Class ERGDATZUGBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The key column, overwritten with a GUID by ERGDATZUGBER_Row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Holds the master PKEY. The relation BV_ERGGERICHTBER_ERGDATZUGBER ends here.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' Typed as String. It is read by ERGDATZUG_DESC.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' Read by ERGDATZUG and compared in its setter.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Used by Clone. It has no parent table.
        ''' </summary>
        Protected Sub New()
          ' Only Clone uses this constructor, which gives no parent.
          MyBase.New("ERGDATZUGBER")
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' The name "ERGDATZUGBER" is the lookup key used in CreateColumns and ERGDATZUGBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ERGGERICHTBERTable)
          ' Called last in CreateChildTables, with the master table as parent.
          MyBase.New("ERGDATZUGBER", parentTable)
          AddColumns()
          InitClass()
        End Sub

        ''' <summary>
        ''' Copies only Expressions and ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
          ' The clone is an ERGDATZUGBERTable returned under the base type.
          Dim cln As ObroFen.Data.ModelTable = New ERGDATZUGBERTable()
          Me.Expressions.CopyTo(cln.Expressions)
          Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
          Return cln
        End Function

        Protected Sub AddColumns()
          ' Same eight-column order as the other single-group children.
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
        ''' Key from RowIdentifier. ERGDATZUGBER_Row overwrites PKEY with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
          ' Writes the RowIdentifier into the key until ERGDATZUGBER_Row replaces it.
          result(Me.PrimaryKeyColumn) = result.RowIdentifier
          Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
          ' Builds the typed row that ERGDATZUGBER_Row casts back.
          Return InitRow(New ERGDATZUGBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
          Get
            Return GetType(ERGDATZUGBERTable.ERGDATZUGBERRow)
          End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
          Get
            Return enumTableKind.ChildTable
          End Get
        End Property

        ''' <summary>
        ''' Typed row of ERGDATZUGBERTable. Each property casts _container to that type.
        ''' </summary>
        Public Class ERGDATZUGBERRow
          Inherits ObroFen.Data.ModelRow

          Public Sub New(ByVal table As ERGDATZUGBERTable)
            MyBase.New(table)
          End Sub

          Public Property PKEY() As String
            Get
              ' GUID key from ERGDATZUGBER_Row, or the RowIdentifier otherwise.
              Return Me.Get(DirectCast(_container, ERGDATZUGBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGDATZUGBERTable).PKEYColumn, value)
            End Set
          End Property
          Public Property REFPKEY() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATZUGBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
              ' Changing REFPKEY moves this row between masters' lookups.
              Me.Set(DirectCast(_container, ERGDATZUGBERTable).REFPKEYColumn, value)
            End Set
          End Property
          Public Property IDX() As Int32
            Get
              Return Me.Get(DirectCast(_container, ERGDATZUGBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
              Me.Set(DirectCast(_container, ERGDATZUGBERTable).IDXColumn, value)
            End Set
          End Property
          Public Property VALUE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATZUGBERTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here, so VALUEDB keeps its value.
              Me.Set(DirectCast(_container, ERGDATZUGBERTable).VALUEColumn, value)
            End Set
          End Property
          Public Property VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATZUGBERTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGDATZUGBERTable).VALUEFICColumn, value)
            End Set
          End Property
          Public Property VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATZUGBERTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGDATZUGBERTable).VALUEQMODEColumn, value)
            End Set
          End Property
          Public Property VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATZUGBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
              Me.Set(DirectCast(_container, ERGDATZUGBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
          End Property
          Public Property VALUEDB() As String
            Get
              Return Me.Get(DirectCast(_container, ERGDATZUGBERTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
              ' Written alone here, without ERGDATZUG's comparison and without the VALUE copy.
              Me.Set(DirectCast(_container, ERGDATZUGBERTable).VALUEDBColumn, value)
            End Set
          End Property
        End Class
      End Class
#End Region

#Region "RowViewClass"
      Partial Public Class BV_ERGGERICHTBERRowView
        Inherits ModelRowView
        ''' <summary>
        ''' The VALUE column is displayed as "_DESC" and VALUEDB as the bare table name. This
        ''' matches the table row, where ERGGERICHT reads VALUEDB and ERGGERICHT_DESC reads VALUE.
        ''' DirectCast of _container throws if this row view belongs to a view of another type.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGGERICHTBER_DESC")> _
        Public Property ERGGERICHTBER_VALUE() As String
          Get
            ' Reads through the view column that CreateColumns bound to
            ' ERGGERICHTBERTable.VALUEColumn, reached through the ERGGERICHTBER_VALUEColumn
            ' accessor.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEColumn)
          End Get
          Set(ByVal value As String)
            ' Writes only this one column. Unlike the ERGGERICHT setter on the table row, it does
            ' not copy the value into VALUEDB, and it does not compare before writing.
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The three middle columns of each group use their property names as labels. Only VALUE
        ''' and VALUEDB get the shorter labels.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGGERICHTBER_VALUEFIC")> _
        Public Property ERGGERICHTBER_VALUEFIC() As String
          Get
            ' The master row has no property for this child column, so this row view property and
            ' ERGGERICHTBERRow.VALUEFIC are the typed ways to reach it.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            ' Writes only this column. No other column of the group changes.
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEFICColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGGERICHTBER_VALUEQMODE")> _
        Public Property ERGGERICHTBER_VALUEQMODE() As String
          Get
            ' Reads the QMODE view column of ERGGERICHTBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEQMODEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGGERICHTBER_VALUEINFOCONDPARAM")> _
        Public Property ERGGERICHTBER_VALUEINFOCONDPARAM() As String
          Get
            ' Reads the INFOCONDPARAM view column of ERGGERICHTBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Setting VALUEDB here leaves VALUE unchanged, so the "_DESC" value can differ from this
        ''' one afterwards.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGGERICHTBER")> _
        Public Property ERGGERICHTBER_VALUEDB() As String
          Get
            ' Bound to the child's VALUEDB column, the same column the master row's ERGGERICHT
            ' getter reads.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' Example: VALUEDB and VALUE both hold "A". Setting this to "B" leaves
            ' ERGGERICHTBER_VALUE at "A".
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGGERICHTBER_VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Same display-name rule: VALUE is shown as "ERGVERFARTBER_DESC" and VALUEDB as
        ''' "ERGVERFARTBER".
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGVERFARTBER_DESC")> _
        Public Property ERGVERFARTBER_VALUE() As String
          Get
            ' Bound to the VALUE column of ERGVERFARTBER, the one ERGVERFART_DESC reads on the
            ' master row.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEColumn)
          End Get
          Set(ByVal value As String)
            ' Writes only VALUE, without the comparison or the VALUEDB copy that the master's
            ' ERGVERFART setter makes.
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGVERFARTBER_VALUEFIC")> _
        Public Property ERGVERFARTBER_VALUEFIC() As String
          Get
            ' Reads the VALUEFIC view column of ERGVERFARTBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEFICColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGVERFARTBER_VALUEQMODE")> _
        Public Property ERGVERFARTBER_VALUEQMODE() As String
          Get
            ' Reads the VALUEQMODE view column of ERGVERFARTBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEQMODEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGVERFARTBER_VALUEINFOCONDPARAM")> _
        Public Property ERGVERFARTBER_VALUEINFOCONDPARAM() As String
          Get
            ' Reads the VALUEINFOCONDPARAM view column of ERGVERFARTBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Writes VALUEDB alone. VALUE is not kept in step here.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGVERFARTBER")> _
        Public Property ERGVERFARTBER_VALUEDB() As String
          Get
            ' Bound to the child's VALUEDB, the column ERGVERFART reads.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' Example: with both columns at "P", setting this to "Q" leaves ERGVERFARTBER_VALUE at
            ' "P".
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGVERFARTBER_VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Same display-name rule: VALUE is shown as "ERGDATEINRBER_DESC".
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGDATEINRBER_DESC")> _
        Public Property ERGDATEINRBER_VALUE() As String
          Get
            ' Bound to the VALUE column of ERGDATEINRBER, returned as a String.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEColumn)
          End Get
          Set(ByVal value As String)
            ' Writes only VALUE. ERGDATEINRBER_VALUEDB keeps its value.
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGDATEINRBER_VALUEFIC")> _
        Public Property ERGDATEINRBER_VALUEFIC() As String
          Get
            ' Reads the VALUEFIC view column of ERGDATEINRBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEFICColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGDATEINRBER_VALUEQMODE")> _
        Public Property ERGDATEINRBER_VALUEQMODE() As String
          Get
            ' Reads the VALUEQMODE view column of ERGDATEINRBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEQMODEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGDATEINRBER_VALUEINFOCONDPARAM")> _
        Public Property ERGDATEINRBER_VALUEINFOCONDPARAM() As String
          Get
            ' Reads the VALUEINFOCONDPARAM view column of ERGDATEINRBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Writes VALUEDB alone. VALUE is not kept in step here.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGDATEINRBER")> _
        Public Property ERGDATEINRBER_VALUEDB() As String
          Get
            ' Bound to the child's VALUEDB, the column ERGDATEINR reads on the master row.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' Example: with both columns at "E1", setting this to "E2" leaves ERGDATEINRBER_VALUE
            ' at "E1".
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATEINRBER_VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Same display-name rule: VALUE is shown as "ERGTXTBER_DESC".
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGTXTBER_DESC")> _
        Public Property ERGTXTBER_VALUE() As String
          Get
            ' Bound to the VALUE column of ERGTXTBER, the one ERGTXT_DESC reads.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEColumn)
          End Get
          Set(ByVal value As String)
            ' Writes only VALUE. ERGTXTBER_VALUEDB is left as it was.
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGTXTBER_VALUEFIC")> _
        Public Property ERGTXTBER_VALUEFIC() As String
          Get
            ' Reads the VALUEFIC view column of ERGTXTBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEFICColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGTXTBER_VALUEQMODE")> _
        Public Property ERGTXTBER_VALUEQMODE() As String
          Get
            ' Reads the VALUEQMODE view column of ERGTXTBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEQMODEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGTXTBER_VALUEINFOCONDPARAM")> _
        Public Property ERGTXTBER_VALUEINFOCONDPARAM() As String
          Get
            ' Reads the VALUEINFOCONDPARAM view column of ERGTXTBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Writes VALUEDB alone. VALUE is not kept in step here.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGTXTBER")> _
        Public Property ERGTXTBER_VALUEDB() As String
          Get
            ' Bound to the child's VALUEDB, the column ERGTXT reads.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' Example: with both columns at "T1", setting this to "T2" leaves ERGTXTBER_VALUE at
            ' "T1".
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGTXTBER_VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The ID group keeps its own column names as display names. IDDB is shown as
        ''' "ERGZNRBER_IDDB", not shortened the way the VALUEDB columns are.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGZNRBER_ID")> _
        Public Property ERGZNRBER_ID() As String
          Get
            ' Bound to ERGZNRBERTable.IDColumn through ERGZNRBER_IDColumn. No master row property
            ' reaches this column.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDColumn)
          End Get
          Set(ByVal value As String)
            ' Writes only the ID column. The VALUE group of the same row is untouched.
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGZNRBER_IDFIC")> _
        Public Property ERGZNRBER_IDFIC() As String
          Get
            ' Reads the IDFIC view column of ERGZNRBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDFICColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGZNRBER_IDQMODE")> _
        Public Property ERGZNRBER_IDQMODE() As String
          Get
            ' Reads the IDQMODE view column of ERGZNRBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDQMODEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGZNRBER_IDINFOCONDPARAM")> _
        Public Property ERGZNRBER_IDINFOCONDPARAM() As String
          Get
            ' Reads the IDINFOCONDPARAM view column of ERGZNRBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGZNRBER_IDDB")> _
        Public Property ERGZNRBER_IDDB() As String
          Get
            ' Bound to IDDB, which no VALUE-group property reads or writes.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDDBColumn)
          End Get
          Set(ByVal value As String)
            ' Writes IDDB alone. ID keeps its value, and no copy between the two is made here.
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_IDDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The VALUE group of ERGZNRBER follows the same "_DESC" rule as the other children.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGZNRBER_DESC")> _
        Public Property ERGZNRBER_VALUE() As String
          Get
            ' Bound to the VALUE column of ERGZNRBER, the one ERGZNR_DESC reads.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEColumn)
          End Get
          Set(ByVal value As String)
            ' Writes only VALUE. ERGZNRBER_VALUEDB and the ID group are left as they were.
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGZNRBER_VALUEFIC")> _
        Public Property ERGZNRBER_VALUEFIC() As String
          Get
            ' Reads the VALUEFIC view column of ERGZNRBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEFICColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGZNRBER_VALUEQMODE")> _
        Public Property ERGZNRBER_VALUEQMODE() As String
          Get
            ' Reads the VALUEQMODE view column of ERGZNRBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEQMODEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGZNRBER_VALUEINFOCONDPARAM")> _
        Public Property ERGZNRBER_VALUEINFOCONDPARAM() As String
          Get
            ' Reads the VALUEINFOCONDPARAM view column of ERGZNRBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Writes VALUEDB alone. VALUE is not kept in step here.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGZNRBER")> _
        Public Property ERGZNRBER_VALUEDB() As String
          Get
            ' Bound to the child's VALUEDB, the column ERGZNR reads.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' Example: with both columns at "N1", setting this to "N2" leaves ERGZNRBER_VALUE at
            ' "N1".
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGZNRBER_VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Same display-name rule: VALUE is shown as "ERGAKTZEIBER_DESC".
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGAKTZEIBER_DESC")> _
        Public Property ERGAKTZEIBER_VALUE() As String
          Get
            ' Bound to the VALUE column of ERGAKTZEIBER, the one ERGAKTZEI_DESC reads.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEColumn)
          End Get
          Set(ByVal value As String)
            ' Writes only VALUE. ERGAKTZEIBER_VALUEDB keeps its value.
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGAKTZEIBER_VALUEFIC")> _
        Public Property ERGAKTZEIBER_VALUEFIC() As String
          Get
            ' Reads the VALUEFIC view column of ERGAKTZEIBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEFICColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGAKTZEIBER_VALUEQMODE")> _
        Public Property ERGAKTZEIBER_VALUEQMODE() As String
          Get
            ' Reads the VALUEQMODE view column of ERGAKTZEIBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEQMODEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGAKTZEIBER_VALUEINFOCONDPARAM")> _
        Public Property ERGAKTZEIBER_VALUEINFOCONDPARAM() As String
          Get
            ' Reads the VALUEINFOCONDPARAM view column of ERGAKTZEIBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Writes VALUEDB alone. VALUE is not kept in step here.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGAKTZEIBER")> _
        Public Property ERGAKTZEIBER_VALUEDB() As String
          Get
            ' Bound to the child's VALUEDB, the column ERGAKTZEI reads.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' Example: with both columns at "K1", setting this to "K2" leaves ERGAKTZEIBER_VALUE
            ' at "K1".
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGAKTZEIBER_VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Same display-name rule: VALUE is shown as "ERGDATVERKBER_DESC".
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGDATVERKBER_DESC")> _
        Public Property ERGDATVERKBER_VALUE() As String
          Get
            ' Bound to the VALUE column of ERGDATVERKBER, returned as a String.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEColumn)
          End Get
          Set(ByVal value As String)
            ' Writes only VALUE. ERGDATVERKBER_VALUEDB keeps its value.
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGDATVERKBER_VALUEFIC")> _
        Public Property ERGDATVERKBER_VALUEFIC() As String
          Get
            ' Reads the VALUEFIC view column of ERGDATVERKBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEFICColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGDATVERKBER_VALUEQMODE")> _
        Public Property ERGDATVERKBER_VALUEQMODE() As String
          Get
            ' Reads the VALUEQMODE view column of ERGDATVERKBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEQMODEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGDATVERKBER_VALUEINFOCONDPARAM")> _
        Public Property ERGDATVERKBER_VALUEINFOCONDPARAM() As String
          Get
            ' Reads the VALUEINFOCONDPARAM view column of ERGDATVERKBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Writes VALUEDB alone. VALUE is not kept in step here.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGDATVERKBER")> _
        Public Property ERGDATVERKBER_VALUEDB() As String
          Get
            ' Bound to the child's VALUEDB, the column ERGDATVERK reads.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' Example: with both columns at "H1", setting this to "H2" leaves ERGDATVERKBER_VALUE
            ' at "H1".
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATVERKBER_VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Same display-name rule: VALUE is shown as "ERGDATZUGBER_DESC".
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGDATZUGBER_DESC")> _
        Public Property ERGDATZUGBER_VALUE() As String
          Get
            ' Bound to the VALUE column of ERGDATZUGBER, returned as a String.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEColumn)
          End Get
          Set(ByVal value As String)
            ' Writes only VALUE. ERGDATZUGBER_VALUEDB keeps its value.
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGDATZUGBER_VALUEFIC")> _
        Public Property ERGDATZUGBER_VALUEFIC() As String
          Get
            ' Reads the VALUEFIC view column of ERGDATZUGBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEFICColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGDATZUGBER_VALUEQMODE")> _
        Public Property ERGDATZUGBER_VALUEQMODE() As String
          Get
            ' Reads the VALUEQMODE view column of ERGDATZUGBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEQMODEColumn, value)
          End Set
        End Property
        <System.ComponentModel.DisplayName("ERGDATZUGBER_VALUEINFOCONDPARAM")> _
        Public Property ERGDATZUGBER_VALUEINFOCONDPARAM() As String
          Get
            ' Reads the VALUEINFOCONDPARAM view column of ERGDATZUGBER.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Writes VALUEDB alone. VALUE is not kept in step here.
        ''' </summary>
        <System.ComponentModel.DisplayName("ERGDATZUGBER")> _
        Public Property ERGDATZUGBER_VALUEDB() As String
          Get
            ' Bound to the child's VALUEDB, the column ERGDATZUG reads. It is the last of the 45
            ' columns CreateColumns adds.
            Return Me.Get(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' Example: with both columns at "S1", setting this to "S2" leaves ERGDATZUGBER_VALUE
            ' at "S1".
            Me.Set(DirectCast(_container, BV_ERGGERICHTBERView).ERGDATZUGBER_VALUEDBColumn, value)
          End Set
        End Property
      End Class

#End Region

    End Class

  End Namespace
End Namespace
