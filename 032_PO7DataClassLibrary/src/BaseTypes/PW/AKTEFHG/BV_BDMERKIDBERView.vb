Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHG
  Partial Public Class BV_BDMERKIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "ModelColumn"
    ''' <summary>
    ''' This is a flat view over the three child tables of BV_BDMERKIDBERTable. Each child
    ''' contributes the same ten fields, which gives 30 columns named child table name, underscore,
    ''' field name. These fields hold Nothing until CreateColumns assigns them, and nothing else in
    ''' this class sets them.
    ''' </summary>
    Protected _BDMERKIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _BDMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _BDMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _BDMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BDMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _BDMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _BDMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BDMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BDMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BDMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _BDMERKDTIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _BDMERKDTIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _BDMERKDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _BDMERKDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BDMERKDTIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _BDMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _BDMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BDMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BDMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BDMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _BDMERKPERSIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _BDMERKPERSIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _BDMERKPERSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _BDMERKPERSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BDMERKPERSIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _BDMERKPERSIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _BDMERKPERSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BDMERKPERSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BDMERKPERSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Every constructor passes the same view name, whatever the parent. This overload has no
    ''' parent row, and CreateView uses it when it is given none.
    ''' </summary>
    Public Sub New(ByVal mt As BV_BDMERKIDBERTable)
      MyBase.New("P5AKTE_BV_BDMERKIDBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the static type of the parent. This lets
    ''' CreateView pass a row or a row view, of P5AKTE or of this type, without converting it.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BV_BDMERKIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BV_BDMERKIDBER", parentRow, relation)
    End Sub


    Public Sub New(ByVal parentRow As BV_BDMERKIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BV_BDMERKIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_BDMERKIDBERTable.BV_BDMERKIDBERRow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BV_BDMERKIDBER", parentRow, relation)
    End Sub

#End Region

#Region "InitClass"

    ''' <summary>
    ''' The keys passed to _tables.Value are the names the child tables give to their base
    ''' constructors. DirectCast throws InvalidCastException if the entry under a key is of another
    ''' table type. Each view column is built over the child column of the same field.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' All three lookups and casts run before the first column is built. A missing table or a
      ' wrong table type therefore stops the method before anything has been added to Columns, so
      ' Columns never holds only part of the view.
      Dim BDMERKIDBERTab = DirectCast(_tables.Value("BDMERKIDBER"), BDMERKIDBERTable)
      ' This second child table is read only by the ten BDMERKDTIDBER_ columns in the middle block
      ' below.
      Dim BDMERKDTIDBERTab = DirectCast(_tables.Value("BDMERKDTIDBER"), BDMERKDTIDBERTable)
      ' This third child table is read only by the last ten columns, each named with the
      ' BDMERKPERSIDBER_ prefix.
      Dim BDMERKPERSIDBERTab = DirectCast(_tables.Value("BDMERKPERSIDBER"), BDMERKPERSIDBERTable)

      ' All 30 columns follow the same pattern: child table name, underscore, field name. The row
      ' view properties below use the same names, but their DisplayName differs for VALUE and
      ' VALUEDB.
      _BDMERKIDBER_IDColumn = New ModelColumn(Of String, String)("BDMERKIDBER_ID", BDMERKIDBERTab.IDColumn, Nothing, Nothing)
      ' Each column is added right after its field is assigned, so the field and its Columns entry
      ' stay paired. If a new column is assigned but not added, its property still returns it, but
      ' the view's Columns does not hold it. The two trailing arguments are Nothing for every
      ' column this method builds.
      Columns.Add(_BDMERKIDBER_IDColumn)

      ' The view column name is a string literal, so the compiler does not check it against the
      ' field or the row view property. Renaming either one means editing this string by hand to
      ' keep the prefix_field pattern.
      _BDMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("BDMERKIDBER_IDFIC", BDMERKIDBERTab.IDFICColumn, Nothing, Nothing)
      Columns.Add(_BDMERKIDBER_IDFICColumn)

      ' The source is the child's IDQMODEColumn, which has the same suffix as the view column.
      ' Each view column maps to exactly one child column, and no child column is used twice.
      _BDMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BDMERKIDBER_IDQMODE", BDMERKIDBERTab.IDQMODEColumn, Nothing, Nothing)
      Columns.Add(_BDMERKIDBER_IDQMODEColumn)

      ' Of the five ID-side fields, only IDINFOCONDPARAM has a suffix made of more than one word.
      ' It still follows the same mapping: the view column BDMERKIDBER_IDINFOCONDPARAM sits over
      ' the child's IDINFOCONDPARAMColumn.
      _BDMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKIDBER_IDINFOCONDPARAM", BDMERKIDBERTab.IDINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_BDMERKIDBER_IDINFOCONDPARAMColumn)

      _BDMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("BDMERKIDBER_IDDB", BDMERKIDBERTab.IDDBColumn, Nothing, Nothing)
      Columns.Add(_BDMERKIDBER_IDDBColumn)

      ' From here on the five VALUE-side columns mirror the five ID-side columns above, suffix for
      ' suffix: plain, FIC, QMODE, INFOCONDPARAM and DB.
      _BDMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUE", BDMERKIDBERTab.VALUEColumn, Nothing, Nothing)
      Columns.Add(_BDMERKIDBER_VALUEColumn)

      _BDMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEFIC", BDMERKIDBERTab.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_BDMERKIDBER_VALUEFICColumn)

      _BDMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEQMODE", BDMERKIDBERTab.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_BDMERKIDBER_VALUEQMODEColumn)

      _BDMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEINFOCONDPARAM", BDMERKIDBERTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_BDMERKIDBER_VALUEINFOCONDPARAMColumn)

      ' VALUEDB is the tenth and last field of the first child table. After this Add, every column
      ' that BDMERKIDBERTab feeds is in Columns.
      _BDMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEDB", BDMERKIDBERTab.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_BDMERKIDBER_VALUEDBColumn)

      ' The second child table contributes the same ten fields in the same order.
      _BDMERKDTIDBER_IDColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_ID", BDMERKDTIDBERTab.IDColumn, Nothing, Nothing)
      ' The source is BDMERKDTIDBERTab. If the table variable here were swapped for
      ' BDMERKIDBERTab, the code would still compile, because both tables expose an IDColumn, but
      ' this column would then read the first child's data under a second child name.
      Columns.Add(_BDMERKDTIDBER_IDColumn)

      _BDMERKDTIDBER_IDFICColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_IDFIC", BDMERKDTIDBERTab.IDFICColumn, Nothing, Nothing)
      Columns.Add(_BDMERKDTIDBER_IDFICColumn)

      _BDMERKDTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_IDQMODE", BDMERKDTIDBERTab.IDQMODEColumn, Nothing, Nothing)
      Columns.Add(_BDMERKDTIDBER_IDQMODEColumn)

      _BDMERKDTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_IDINFOCONDPARAM", BDMERKDTIDBERTab.IDINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_BDMERKDTIDBER_IDINFOCONDPARAMColumn)

      ' This is the IDDB column of the second child table, which closes its ID-side group of five.
      _BDMERKDTIDBER_IDDBColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_IDDB", BDMERKDTIDBERTab.IDDBColumn, Nothing, Nothing)
      Columns.Add(_BDMERKDTIDBER_IDDBColumn)

      ' This is the VALUE column of the second child table. Its view column name keeps the field
      ' name VALUE, even though the row view captions it differently.
      _BDMERKDTIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUE", BDMERKDTIDBERTab.VALUEColumn, Nothing, Nothing)
      Columns.Add(_BDMERKDTIDBER_VALUEColumn)

      _BDMERKDTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEFIC", BDMERKDTIDBERTab.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_BDMERKDTIDBER_VALUEFICColumn)

      _BDMERKDTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEQMODE", BDMERKDTIDBERTab.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_BDMERKDTIDBER_VALUEQMODEColumn)

      _BDMERKDTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEINFOCONDPARAM", BDMERKDTIDBERTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_BDMERKDTIDBER_VALUEINFOCONDPARAMColumn)

      ' This is the last column of the second block, so twenty columns have been added at this
      ' point.
      _BDMERKDTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEDB", BDMERKDTIDBERTab.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_BDMERKDTIDBER_VALUEDBColumn)

      ' The third child table contributes the same ten fields in the same order.
      _BDMERKPERSIDBER_IDColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_ID", BDMERKPERSIDBERTab.IDColumn, Nothing, Nothing)
      ' The third block starts here with the same field order, so the view's column names run ID
      ' through VALUEDB three times, once per child table prefix.
      Columns.Add(_BDMERKPERSIDBER_IDColumn)

      _BDMERKPERSIDBER_IDFICColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_IDFIC", BDMERKPERSIDBERTab.IDFICColumn, Nothing, Nothing)
      Columns.Add(_BDMERKPERSIDBER_IDFICColumn)

      _BDMERKPERSIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_IDQMODE", BDMERKPERSIDBERTab.IDQMODEColumn, Nothing, Nothing)
      Columns.Add(_BDMERKPERSIDBER_IDQMODEColumn)

      _BDMERKPERSIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_IDINFOCONDPARAM", BDMERKPERSIDBERTab.IDINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_BDMERKPERSIDBER_IDINFOCONDPARAMColumn)

      ' This is the IDDB column of BDMERKPERSIDBERTab. As in the other blocks, it is built over
      ' the child column that has the same suffix.
      _BDMERKPERSIDBER_IDDBColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_IDDB", BDMERKPERSIDBERTab.IDDBColumn, Nothing, Nothing)
      Columns.Add(_BDMERKPERSIDBER_IDDBColumn)

      ' This is the VALUE column of the third child table. Its row view property is captioned
      ' BDMERKPERSIDBER_DESC.
      _BDMERKPERSIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUE", BDMERKPERSIDBERTab.VALUEColumn, Nothing, Nothing)
      Columns.Add(_BDMERKPERSIDBER_VALUEColumn)

      _BDMERKPERSIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEFIC", BDMERKPERSIDBERTab.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_BDMERKPERSIDBER_VALUEFICColumn)

      _BDMERKPERSIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEQMODE", BDMERKPERSIDBERTab.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_BDMERKPERSIDBER_VALUEQMODEColumn)

      _BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEINFOCONDPARAM", BDMERKPERSIDBERTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn)

      ' This is the last column assignment. Once this field is set, the method has assigned all 29
      ' fields before it, in declaration order.
      _BDMERKPERSIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEDB", BDMERKPERSIDBERTab.VALUEDBColumn, Nothing, Nothing)
      ' This is the final Add. After it, CreateColumns has made 30 additions to Columns, ten for
      ' each child table.
      Columns.Add(_BDMERKPERSIDBER_VALUEDBColumn)

    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' IDColumn
    ''' </summary>
    Public ReadOnly Property BDMERKIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        ' These accessors return the fields assigned in CreateColumns, so they return Nothing if
        ' read before it has run.
        Return _BDMERKIDBER_IDColumn
      End Get
    End Property

    ''' <summary>
    ''' IDFICColumn
    ''' </summary>
    Public ReadOnly Property BDMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        ' The accessor returns the same field object on every read. The row view property
        ' BDMERKIDBER_IDFIC gets and sets through it.
        Return _BDMERKIDBER_IDFICColumn
      End Get
    End Property

    ''' <summary>
    ''' IDQMODEColumn
    ''' </summary>
    Public ReadOnly Property BDMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        ' This is the backing column for the row view property BDMERKIDBER_IDQMODE. The getter
        ' does no work of its own and no caching beyond the field.
        Return _BDMERKIDBER_IDQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' IDINFOCONDPARAMColumn
    ''' </summary>
    Public ReadOnly Property BDMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' IDDBColumn
    ''' </summary>
    Public ReadOnly Property BDMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        ' This backs BDMERKIDBER_IDDB, the last ID-side property of the first child table.
        Return _BDMERKIDBER_IDDBColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEColumn
    ''' </summary>
    Public ReadOnly Property BDMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        ' This backs the row view property BDMERKIDBER_VALUE, which is captioned BDMERKIDBER_DESC.
        ' The column itself keeps the name BDMERKIDBER_VALUE.
        Return _BDMERKIDBER_VALUEColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEFICColumn
    ''' </summary>
    Public ReadOnly Property BDMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKIDBER_VALUEFICColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEQMODEColumn
    ''' </summary>
    Public ReadOnly Property BDMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKIDBER_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEINFOCONDPARAMColumn
    ''' </summary>
    Public ReadOnly Property BDMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEDBColumn
    ''' </summary>
    Public ReadOnly Property BDMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        ' This backs BDMERKIDBER_VALUEDB, the row view property whose caption is the bare table
        ' name BDMERKIDBER.
        Return _BDMERKIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' IDColumn
    ''' </summary>
    Public ReadOnly Property BDMERKDTIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        ' This is the first accessor for the second child table. It follows the same pattern,
        ' returning the field that CreateColumns built from BDMERKDTIDBERTab.IDColumn.
        Return _BDMERKDTIDBER_IDColumn
      End Get
    End Property

    ''' <summary>
    ''' IDFICColumn
    ''' </summary>
    Public ReadOnly Property BDMERKDTIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKDTIDBER_IDFICColumn
      End Get
    End Property

    ''' <summary>
    ''' IDQMODEColumn
    ''' </summary>
    Public ReadOnly Property BDMERKDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKDTIDBER_IDQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' IDINFOCONDPARAMColumn
    ''' </summary>
    Public ReadOnly Property BDMERKDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKDTIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' IDDBColumn
    ''' </summary>
    Public ReadOnly Property BDMERKDTIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKDTIDBER_IDDBColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEColumn
    ''' </summary>
    Public ReadOnly Property BDMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        ' This backs BDMERKDTIDBER_VALUE, which the row view captions BDMERKDTIDBER_DESC.
        Return _BDMERKDTIDBER_VALUEColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEFICColumn
    ''' </summary>
    Public ReadOnly Property BDMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKDTIDBER_VALUEFICColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEQMODEColumn
    ''' </summary>
    Public ReadOnly Property BDMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKDTIDBER_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEINFOCONDPARAMColumn
    ''' </summary>
    Public ReadOnly Property BDMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKDTIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEDBColumn
    ''' </summary>
    Public ReadOnly Property BDMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        ' This backs BDMERKDTIDBER_VALUEDB, which the row view captions with the bare name
        ' BDMERKDTIDBER.
        Return _BDMERKDTIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' IDColumn
    ''' </summary>
    Public ReadOnly Property BDMERKPERSIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        ' This is the first accessor for the third child table. It returns the column built over
        ' BDMERKPERSIDBERTab.IDColumn.
        Return _BDMERKPERSIDBER_IDColumn
      End Get
    End Property

    ''' <summary>
    ''' IDFICColumn
    ''' </summary>
    Public ReadOnly Property BDMERKPERSIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSIDBER_IDFICColumn
      End Get
    End Property

    ''' <summary>
    ''' IDQMODEColumn
    ''' </summary>
    Public ReadOnly Property BDMERKPERSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSIDBER_IDQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' IDINFOCONDPARAMColumn
    ''' </summary>
    Public ReadOnly Property BDMERKPERSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' IDDBColumn
    ''' </summary>
    Public ReadOnly Property BDMERKPERSIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSIDBER_IDDBColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEColumn
    ''' </summary>
    Public ReadOnly Property BDMERKPERSIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        ' This backs BDMERKPERSIDBER_VALUE, which the row view captions BDMERKPERSIDBER_DESC.
        Return _BDMERKPERSIDBER_VALUEColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEFICColumn
    ''' </summary>
    Public ReadOnly Property BDMERKPERSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSIDBER_VALUEFICColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEQMODEColumn
    ''' </summary>
    Public ReadOnly Property BDMERKPERSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSIDBER_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEINFOCONDPARAMColumn
    ''' </summary>
    Public ReadOnly Property BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEDBColumn
    ''' </summary>
    Public ReadOnly Property BDMERKPERSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        ' This is the last of the 30 column accessors. Like the rest, it only hands out the field,
        ' and it has no setter, so callers cannot replace a column from outside the class.
        Return _BDMERKPERSIDBER_VALUEDBColumn
      End Get
    End Property

#End Region

#Region "RowView"

    ''' <summary>
    ''' innerRow must be a BV_BDMERKIDBERRow, or DirectCast throws InvalidCastException. RowType
    ''' below must name the same type that this function returns.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' The view passes itself as the first argument when it creates each row view. The row view
      ' properties then cast _container to BV_BDMERKIDBERView to find their columns, so NewRow and
      ' those casts have to agree on the view type.
      Return New BV_BDMERKIDBERRowView(Me, DirectCast(innerRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow))
    End Function

    ''' <summary>
    ''' This must stay in step with NewRow, which always returns this type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        ' GetType is evaluated for the type, not for any instance, so every instance of this view
        ' reports the same row type.
        Return GetType(BV_BDMERKIDBERRowView)
      End Get
    End Property

    Partial Public Class BV_BDMERKIDBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Every property casts _container to BV_BDMERKIDBERView, so this row view works only inside
      ''' this view type and otherwise throws InvalidCastException. Both get and set go through the
      ''' view column, not straight to a child row.
      ''' </summary>
      <DisplayName("BDMERKIDBER_ID")>
      Public Property BDMERKIDBER_ID As String
        Get
          ' On every read, the getter casts _container and then reads the column property. The
          ' column it hands to Get is the field assigned in CreateColumns, so a read before
          ' CreateColumns has run passes Nothing to Get.
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDColumn)
        End Get
        Set(ByVal value As String)
          ' The setter passes value on unchanged, including Nothing or an empty string. The
          ' property does no conversion or checking of its own and leaves that to Set. Its type
          ' argument String matches the ModelColumn(Of String, String) it targets.
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Here the caption equals the property name. Across all three child tables, this holds for
      ''' every field except VALUE and VALUEDB.
      ''' </summary>
      <DisplayName("BDMERKIDBER_IDFIC")>
      Public Property BDMERKIDBER_IDFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDFICColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKIDBER_IDQMODE")>
      Public Property BDMERKIDBER_IDQMODE As String
        Get
          ' This reads the IDQMODE column of the first child table through the view. The setter
          ' below writes through the same column object.
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKIDBER_IDINFOCONDPARAM")>
      Public Property BDMERKIDBER_IDINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' IDDB is the last ID-side property of the first block. Its caption and its name are both
      ''' BDMERKIDBER_IDDB.
      ''' </summary>
      <DisplayName("BDMERKIDBER_IDDB")>
      Public Property BDMERKIDBER_IDDB As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The caption differs from the property name here. This VALUE column is shown as
      ''' BDMERKIDBER_DESC, while name-based binding still uses BDMERKIDBER_VALUE. Code that matches
      ''' columns by DisplayName has to use the caption.
      ''' </summary>
      <DisplayName("BDMERKIDBER_DESC")>
      Public Property BDMERKIDBER_VALUE As String
        Get
          ' Only the caption differs for this property. The getter and setter still use
          ' BDMERKIDBER_VALUEColumn, whose view column name is BDMERKIDBER_VALUE.
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Captions match property names for VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM. VALUE and
      ''' VALUEDB are the only fields on the VALUE side that show a different caption.
      ''' </summary>
      <DisplayName("BDMERKIDBER_VALUEFIC")>
      Public Property BDMERKIDBER_VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKIDBER_VALUEQMODE")>
      Public Property BDMERKIDBER_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKIDBER_VALUEINFOCONDPARAM")>
      Public Property BDMERKIDBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is captioned with the bare child table name, BDMERKIDBER, with no field suffix. It
      ''' therefore does not share its caption with the column name BDMERKIDBER_VALUEDB.
      ''' </summary>
      <DisplayName("BDMERKIDBER")>
      Public Property BDMERKIDBER_VALUEDB As String
        Get
          ' A search by caption for BDMERKIDBER lands on this property, not on BDMERKIDBER_ID. The
          ' two names differ in their suffix: this property has none, and the other has _ID.
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The second child table's ten properties start here. They repeat the first block with the
      ''' BDMERKDTIDBER prefix, including the same two caption exceptions.
      ''' </summary>
      <DisplayName("BDMERKDTIDBER_ID")>
      Public Property BDMERKDTIDBER_ID As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKDTIDBER_IDFIC")>
      Public Property BDMERKDTIDBER_IDFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDFICColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKDTIDBER_IDQMODE")>
      Public Property BDMERKDTIDBER_IDQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKDTIDBER_IDINFOCONDPARAM")>
      Public Property BDMERKDTIDBER_IDINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKDTIDBER_IDDB")>
      Public Property BDMERKDTIDBER_IDDB As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' As for the first child table, VALUE is captioned BDMERKDTIDBER_DESC rather than by its
      ''' property name.
      ''' </summary>
      <DisplayName("BDMERKDTIDBER_DESC")>
      Public Property BDMERKDTIDBER_VALUE As String
        Get
          ' This gets through BDMERKDTIDBER_VALUEColumn even though the caption reads
          ' BDMERKDTIDBER_DESC. The caption has no effect on which column is used.
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKDTIDBER_VALUEFIC")>
      Public Property BDMERKDTIDBER_VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKDTIDBER_VALUEQMODE")>
      Public Property BDMERKDTIDBER_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKDTIDBER_VALUEINFOCONDPARAM")>
      Public Property BDMERKDTIDBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is captioned with the bare name BDMERKDTIDBER.
      ''' </summary>
      <DisplayName("BDMERKDTIDBER")>
      Public Property BDMERKDTIDBER_VALUEDB As String
        Get
          ' This reads the second child table's VALUEDB column, which is the twentieth column
          ' added in CreateColumns.
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The third child table's properties start here, with the BDMERKPERSIDBER prefix. Each
      ''' getter and setter casts _container the same way as in the earlier blocks.
      ''' </summary>
      <DisplayName("BDMERKPERSIDBER_ID")>
      Public Property BDMERKPERSIDBER_ID As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKPERSIDBER_IDFIC")>
      Public Property BDMERKPERSIDBER_IDFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDFICColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKPERSIDBER_IDQMODE")>
      Public Property BDMERKPERSIDBER_IDQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKPERSIDBER_IDINFOCONDPARAM")>
      Public Property BDMERKPERSIDBER_IDINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This is the IDDB property of the third child table. Its caption equals its name, as for
      ''' every ID-side field.
      ''' </summary>
      <DisplayName("BDMERKPERSIDBER_IDDB")>
      Public Property BDMERKPERSIDBER_IDDB As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE is captioned BDMERKPERSIDBER_DESC rather than by its property name.
      ''' </summary>
      <DisplayName("BDMERKPERSIDBER_DESC")>
      Public Property BDMERKPERSIDBER_VALUE As String
        Get
          ' The caption BDMERKPERSIDBER_DESC does not change where values go. Reads and writes use
          ' BDMERKPERSIDBER_VALUEColumn.
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKPERSIDBER_VALUEFIC")>
      Public Property BDMERKPERSIDBER_VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKPERSIDBER_VALUEQMODE")>
      Public Property BDMERKPERSIDBER_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("BDMERKPERSIDBER_VALUEINFOCONDPARAM")>
      Public Property BDMERKPERSIDBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is captioned with the bare name BDMERKPERSIDBER.
      ''' </summary>
      <DisplayName("BDMERKPERSIDBER")>
      Public Property BDMERKPERSIDBER_VALUEDB As String
        Get
          ' This is the last property of the row view. It reads the final column that
          ' CreateColumns assigned, BDMERKPERSIDBER_VALUEDBColumn.
          Return Me.Get(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' The setter writes through the same column as the getter above. Both properties of each
          ' pair must name the same column, or a value written here would be read back from
          ' somewhere else.
          Me.Set(Of String)(DirectCast(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

#End Region

  End Class
End Namespace
