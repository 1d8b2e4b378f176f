' Builds a typed data model around one container table, BV_RT_TAXLITYPBER, which owns seven child
' tables of identical shape, plus a view that flattens the five text columns of every child into
' one row. The container's parented constructor creates the children, then links its PKEY to each
' child's REFPKEY with CreateRelation. Container rows reach their children through lazy getters
' that look a child up by REFPKEY and, when none exists, create and add one keyed by a fresh GUID,
' so reading can add rows. The view's CreateColumns fetches the children by name and binds 35
' string columns, which BV_RT_TAXLITYPBERRowView exposes as properties.
Imports PatConstants
Imports ObroFen.Data
Imports System.ComponentModel
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic

Namespace BaseTypes.PW.AKTEFHGIIS

  ''' <summary>
  ''' Presents container rows together with their child values as one flat row type.
  ''' BV_RT_TAXLITYPBERTable.CreateView picks one of the five constructors below from the runtime
  ''' type of the parent row, and NewRow wraps each inner row in a BV_RT_TAXLITYPBERRowView.
  ''' </summary>
  Public Class BV_RT_TAXLITYPBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each child table gets five column handles, always in the order VALUE, VALUEFIC, VALUEQMODE,
    ''' VALUEINFOCONDPARAM, VALUEDB. They are assigned only in CreateColumns and stay Nothing until
    ''' it has run, so the public accessors further down return Nothing before then.
    ''' </summary>
    Protected _RT_TAXLITYPBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLITYPBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLITYPBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLITYPBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Handles for the RT_TAXLISTABER child, in the same five-column order as the group above;
    ''' CreateColumns binds them to staberTable.
    ''' </summary>
    Protected _RT_TAXLISTABER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLISTABER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLISTABER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLISTABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLISTABER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Handles for the RT_TAXLIANLBER child; CreateColumns binds them to anlberTable.
    ''' </summary>
    Protected _RT_TAXLIANLBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLIANLBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLIANLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLIANLBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The Ä in these identifiers is a legal letter in VB names. The matching name strings used in
    ''' CreateColumns must carry the same Ä so that the lookups and view column names line up.
    ''' </summary>
    Protected _RT_TAXLIFÄLLBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLIFÄLLBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLIFÄLLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLIFÄLLBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Handles for the RT_TAXLISTUBER child; CreateColumns binds them to stuberTable.
    ''' </summary>
    Protected _RT_TAXLISTUBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLISTUBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLISTUBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLISTUBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Handles for the RT_TAXLISUDBER child; CreateColumns binds them to sudberTable.
    ''' </summary>
    Protected _RT_TAXLISUDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLISUDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLISUDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLISUDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Handles for the RT_TAXLIBEASTBER child, the last group added by CreateColumns.
    ''' </summary>
    Protected _RT_TAXLIBEASTBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLIBEASTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLIBEASTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_TAXLIBEASTBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over a whole container table rather than over the children of one parent row;
    ''' CreateView uses it when it receives no parent row. Every constructor passes the same name,
    ''' P5AKTE_BV_RT_TAXLITYPBER, to the base view, so views built from any kind of parent share
    ''' that name.
    ''' </summary>
    Public Sub New(mt As BV_RT_TAXLITYPBERTable)
      MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", mt)
    End Sub

    ''' <summary>
    ''' Scopes the view to one P5AKTE row view and the relation that leads from it; the relation
    ''' argument is passed on unchanged.
    ''' </summary>
    Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
      MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the constructor above, but takes a plain P5AKTE table row instead of its row view.
    ''' CreateView tests for the row view first and only then for this type.
    ''' </summary>
    Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
      MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a row view of this same view type as the parent, so the view can hang under one of its
    ''' own rows through the given relation.
    ''' </summary>
    Public Sub New(parentRow As BV_RT_TAXLITYPBERRowView, relation As ModelRelation)
      MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a raw BV_RT_TAXLITYPBERRow as the parent. CreateView reaches this overload when the
    ''' parent is a table row rather than a row view.
    ''' </summary>
    Public Sub New(parentRow As BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow, relation As ModelRelation)
      MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Binds one view column to each of the five text columns of every child table, 35 in all. The
    ''' children are read from _tables by the exact names their constructors give them, then cast to
    ''' their typed classes so that their column fields can be reached. If a lookup yields Nothing,
    ''' CType passes Nothing through and the first .VALUEColumn access throws. If a lookup yields a
    ''' table of another type, CType throws InvalidCastException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' All seven lookups run before any column is created, so a missing or wrongly typed child
      ' fails before the Columns collection has been touched.
      Dim typberTable As RT_TAXLITYPBERTable = CType(_tables.Value("RT_TAXLITYPBER"), RT_TAXLITYPBERTable)
      Dim staberTable As RT_TAXLISTABERTable = CType(_tables.Value("RT_TAXLISTABER"), RT_TAXLISTABERTable)
      Dim anlberTable As RT_TAXLIANLBERTable = CType(_tables.Value("RT_TAXLIANLBER"), RT_TAXLIANLBERTable)
      ' The lookup string contains Ä and must match, character for character, the name
      ' RT_TAXLIFÄLLBERTable passes to its base constructor; an ASCII spelling of the key would
      ' not find the table.
      Dim fällberTable As RT_TAXLIFÄLLBERTable = CType(_tables.Value("RT_TAXLIFÄLLBER"), RT_TAXLIFÄLLBERTable)
      Dim stuberTable As RT_TAXLISTUBERTable = CType(_tables.Value("RT_TAXLISTUBER"), RT_TAXLISTUBERTable)
      Dim sudberTable As RT_TAXLISUDBERTable = CType(_tables.Value("RT_TAXLISUDBER"), RT_TAXLISUDBERTable)
      Dim beastberTable As RT_TAXLIBEASTBERTable = CType(_tables.Value("RT_TAXLIBEASTBER"), RT_TAXLIBEASTBERTable)
      ' Each ModelColumn(Of String, String) receives its view name, built as child name,
      ' underscore, column name, together with the child column it reads from. The field is
      ' assigned before Columns.Add, so the public accessor and the Columns collection hold the
      ' same object. Example: RT_TAXLITYPBER_VALUE is backed by typberTable.VALUEColumn.
      _RT_TAXLITYPBER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUE", typberTable.VALUEColumn)
      ' The order of the Add calls fixes the view's column order: all five columns of one child,
      ' then the next child, in the sequence typber, staber, anlber, fällber, stuber, sudber,
      ' beastber.
      Columns.Add(_RT_TAXLITYPBER_VALUEColumn)
      _RT_TAXLITYPBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEFIC", typberTable.VALUEFICColumn)
      Columns.Add(_RT_TAXLITYPBER_VALUEFICColumn)
      _RT_TAXLITYPBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEQMODE", typberTable.VALUEQMODEColumn)
      Columns.Add(_RT_TAXLITYPBER_VALUEQMODEColumn)
      _RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEINFOCONDPARAM", typberTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn)
      _RT_TAXLITYPBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEDB", typberTable.VALUEDBColumn)
      Columns.Add(_RT_TAXLITYPBER_VALUEDBColumn)
      ' Start of the RT_TAXLISTABER group; it follows the same five-column pattern, with every
      ' column sourced from staberTable.
      _RT_TAXLISTABER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLISTABER_VALUE", staberTable.VALUEColumn)
      Columns.Add(_RT_TAXLISTABER_VALUEColumn)
      _RT_TAXLISTABER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEFIC", staberTable.VALUEFICColumn)
      Columns.Add(_RT_TAXLISTABER_VALUEFICColumn)
      _RT_TAXLISTABER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEQMODE", staberTable.VALUEQMODEColumn)
      Columns.Add(_RT_TAXLISTABER_VALUEQMODEColumn)
      _RT_TAXLISTABER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEINFOCONDPARAM", staberTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_RT_TAXLISTABER_VALUEINFOCONDPARAMColumn)
      _RT_TAXLISTABER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEDB", staberTable.VALUEDBColumn)
      Columns.Add(_RT_TAXLISTABER_VALUEDBColumn)
      ' Start of the RT_TAXLIANLBER group, sourced from anlberTable.
      _RT_TAXLIANLBER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUE", anlberTable.VALUEColumn)
      Columns.Add(_RT_TAXLIANLBER_VALUEColumn)
      _RT_TAXLIANLBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEFIC", anlberTable.VALUEFICColumn)
      Columns.Add(_RT_TAXLIANLBER_VALUEFICColumn)
      _RT_TAXLIANLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEQMODE", anlberTable.VALUEQMODEColumn)
      Columns.Add(_RT_TAXLIANLBER_VALUEQMODEColumn)
      _RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEINFOCONDPARAM", anlberTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn)
      _RT_TAXLIANLBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEDB", anlberTable.VALUEDBColumn)
      Columns.Add(_RT_TAXLIANLBER_VALUEDBColumn)
      ' Start of the RT_TAXLIFÄLLBER group. The view column names built here carry the Ä and are
      ' the names the row view's DisplayName attributes repeat.
      _RT_TAXLIFÄLLBER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUE", fällberTable.VALUEColumn)
      Columns.Add(_RT_TAXLIFÄLLBER_VALUEColumn)
      _RT_TAXLIFÄLLBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEFIC", fällberTable.VALUEFICColumn)
      Columns.Add(_RT_TAXLIFÄLLBER_VALUEFICColumn)
      _RT_TAXLIFÄLLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEQMODE", fällberTable.VALUEQMODEColumn)
      Columns.Add(_RT_TAXLIFÄLLBER_VALUEQMODEColumn)
      _RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEINFOCONDPARAM", fällberTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn)
      _RT_TAXLIFÄLLBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEDB", fällberTable.VALUEDBColumn)
      Columns.Add(_RT_TAXLIFÄLLBER_VALUEDBColumn)
      ' Start of the RT_TAXLISTUBER group, sourced from stuberTable.
      _RT_TAXLISTUBER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUE", stuberTable.VALUEColumn)
      Columns.Add(_RT_TAXLISTUBER_VALUEColumn)
      _RT_TAXLISTUBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEFIC", stuberTable.VALUEFICColumn)
      Columns.Add(_RT_TAXLISTUBER_VALUEFICColumn)
      _RT_TAXLISTUBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEQMODE", stuberTable.VALUEQMODEColumn)
      Columns.Add(_RT_TAXLISTUBER_VALUEQMODEColumn)
      _RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEINFOCONDPARAM", stuberTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn)
      _RT_TAXLISTUBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEDB", stuberTable.VALUEDBColumn)
      Columns.Add(_RT_TAXLISTUBER_VALUEDBColumn)
      ' Start of the RT_TAXLISUDBER group, sourced from sudberTable.
      _RT_TAXLISUDBER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUE", sudberTable.VALUEColumn)
      Columns.Add(_RT_TAXLISUDBER_VALUEColumn)
      _RT_TAXLISUDBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEFIC", sudberTable.VALUEFICColumn)
      Columns.Add(_RT_TAXLISUDBER_VALUEFICColumn)
      _RT_TAXLISUDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEQMODE", sudberTable.VALUEQMODEColumn)
      Columns.Add(_RT_TAXLISUDBER_VALUEQMODEColumn)
      _RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEINFOCONDPARAM", sudberTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn)
      _RT_TAXLISUDBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEDB", sudberTable.VALUEDBColumn)
      Columns.Add(_RT_TAXLISUDBER_VALUEDBColumn)
      ' Start of the RT_TAXLIBEASTBER group, the last one; after its five Add calls the view holds
      ' 35 columns.
      _RT_TAXLIBEASTBER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUE", beastberTable.VALUEColumn)
      Columns.Add(_RT_TAXLIBEASTBER_VALUEColumn)
      _RT_TAXLIBEASTBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEFIC", beastberTable.VALUEFICColumn)
      Columns.Add(_RT_TAXLIBEASTBER_VALUEFICColumn)
      _RT_TAXLIBEASTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEQMODE", beastberTable.VALUEQMODEColumn)
      Columns.Add(_RT_TAXLIBEASTBER_VALUEQMODEColumn)
      _RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEINFOCONDPARAM", beastberTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn)
      _RT_TAXLIBEASTBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEDB", beastberTable.VALUEDBColumn)
      Columns.Add(_RT_TAXLIBEASTBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' These read-only accessors hand out the handles set in CreateColumns. The row view's
    ''' properties reach them through its container to get and set values, and each accessor returns
    ''' Nothing if it is read before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property RT_TAXLITYPBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLITYPBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLITYPBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLITYPBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLITYPBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLITYPBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLITYPBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLITYPBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the RT_TAXLISTABER group. Like the others, each one returns exactly the field
    ''' CreateColumns assigned.
    ''' </summary>
    Public ReadOnly Property RT_TAXLISTABER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISTABER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLISTABER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISTABER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLISTABER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISTABER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLISTABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISTABER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLISTABER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISTABER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the RT_TAXLIANLBER group.
    ''' </summary>
    Public ReadOnly Property RT_TAXLIANLBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIANLBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLIANLBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIANLBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLIANLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIANLBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLIANLBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIANLBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the RT_TAXLIFÄLLBER group. Callers must spell these property names with the Ä.
    ''' </summary>
    Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIFÄLLBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIFÄLLBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIFÄLLBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIFÄLLBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the RT_TAXLISTUBER group.
    ''' </summary>
    Public ReadOnly Property RT_TAXLISTUBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISTUBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLISTUBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISTUBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLISTUBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISTUBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLISTUBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISTUBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the RT_TAXLISUDBER group.
    ''' </summary>
    Public ReadOnly Property RT_TAXLISUDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISUDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLISUDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISUDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLISUDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISUDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLISUDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLISUDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the RT_TAXLIBEASTBER group, the last of the seven.
    ''' </summary>
    Public ReadOnly Property RT_TAXLIBEASTBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIBEASTBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLIBEASTBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIBEASTBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLIBEASTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIBEASTBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property RT_TAXLIBEASTBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _RT_TAXLIBEASTBER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' Wraps an inner container row in the row view type. CType throws InvalidCastException when
    ''' innerRow is not a BV_RT_TAXLITYPBERRow, so this view only works over rows produced by
    ''' BV_RT_TAXLITYPBERTable.NewRow or by subclasses of its row type.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New BV_RT_TAXLITYPBERRowView(Me, CType(innerRow, BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow))
    End Function

    ''' <summary>
    ''' Names the same class that NewRow builds, so the two must be changed together if the row view
    ''' type changes.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BV_RT_TAXLITYPBERRowView)
      End Get
    End Property

    ''' <summary>
    ''' The container table holds only IDX, PKEY and REFPKEY. The descriptive values live in the
    ''' seven child tables, each of which points back at this table's PKEY through its own REFPKEY.
    ''' </summary>
    Public Class BV_RT_TAXLITYPBERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' The column fields are ReadOnly, and the language only lets them be assigned in a
      ''' constructor; that is why both constructors repeat the three New ModelColumn lines instead
      ''' of sharing a helper. IDX defaults to 0; PKEY and REFPKEY default to Nothing.
      ''' </summary>
      Public Readonly IDXColumn As ModelColumn(Of Int32)
      ''' <summary>
      ''' PKEY is the only column here marked IsPKey. The seven relations and the lazy child getters
      ''' use its value as the one that children carry in REFPKEY.
      ''' </summary>
      Public Readonly PKEYColumn As ModelColumn(Of [String])
      Public Readonly REFPKEYColumn As ModelColumn(Of [String])

      ''' <summary>
      ''' Protected parameterless constructor used by Clone. It creates and adds the columns but
      ''' calls neither CreateChildTables nor CreateRelation, so a table built this way has no
      ''' children and none of the seven relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_RT_TAXLITYPBER")
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        ' AddColumns reads the three fields, so it must come after they are assigned; InitClass
        ' follows as the last step.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor for a table placed under a P5AKTE parent table. The order is fixed: columns,
      ''' then children, then relations, then InitClass.
      ''' </summary>
      Public Sub New(parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("BV_RT_TAXLITYPBER", parentTable)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        AddColumns()
        ' The children are created before the relations because each CreateRelation call names a
        ' child by the table name that child's constructor passed to the base class.
        CreateChildTables()
        ' Each relation joins this table's PKEY to one child's REFPKEY. Its name is the container
        ' name, an underscore and the child name, and the final True is passed the same way for
        ' all seven. Example: a container row with PKEY k relates to the RT_TAXLITYPBER rows whose
        ' REFPKEY is k.
        CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLITYPBER", Columns.Column("PKEY"), Me.Column("RT_TAXLITYPBER", "REFPKEY"), True)
        CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLISTABER", Columns.Column("PKEY"), Me.Column("RT_TAXLISTABER", "REFPKEY"), True)
        CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLIANLBER", Columns.Column("PKEY"), Me.Column("RT_TAXLIANLBER", "REFPKEY"), True)
        ' The relation name and the child name both carry Ä here and must match the child's own
        ' name string exactly.
        CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLIFÄLLBER", Columns.Column("PKEY"), Me.Column("RT_TAXLIFÄLLBER", "REFPKEY"), True)
        CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLISTUBER", Columns.Column("PKEY"), Me.Column("RT_TAXLISTUBER", "REFPKEY"), True)
        CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLISUDBER", Columns.Column("PKEY"), Me.Column("RT_TAXLISUDBER", "REFPKEY"), True)
        CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLIBEASTBER", Columns.Column("PKEY"), Me.Column("RT_TAXLIBEASTBER", "REFPKEY"), True)
        ' InitClass runs last in both constructors, after the columns, and here also the children
        ' and relations, are in place.
        InitClass()
      End Sub

      ''' <summary>
      ''' Returns a new table built with the protected constructor, then copies this table's
      ''' Expressions and ExtendedProperties into it. Because that constructor skips
      ''' CreateChildTables and CreateRelation, the clone has the three columns but no children and
      ''' no relations. Its runtime type is BV_RT_TAXLITYPBERTable, even though the declared return
      ''' type is ModelTable.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim dt As ObroFen.Data.ModelTable = New BV_RT_TAXLITYPBERTable()
        Expressions.CopyTo(dt.Expressions)
        ExtendedProperties.CopyTo(dt.ExtendedProperties)
        Return dt
      End Function

      ''' <summary>
      ''' Adds IDX, PKEY and REFPKEY in that order. The child tables add PKEY, REFPKEY and IDX
      ''' instead, so column positions differ between the container and its children.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(IDXColumn)
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
      End Sub

      ''' <summary>
      ''' Creates one instance of each of the seven child table classes, passing Me as their parent
      ''' table. The locals are never read afterwards; each child receives its parent only through
      ''' the constructor argument. The method is Overridable, but the constructor's CreateRelation
      ''' calls still expect all seven child names to exist.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim typberTable As RT_TAXLITYPBERTable = New RT_TAXLITYPBERTable(Me)
        Dim staberTable As RT_TAXLISTABERTable = New RT_TAXLISTABERTable(Me)
        Dim anlberTable As RT_TAXLIANLBERTable = New RT_TAXLIANLBERTable(Me)
        Dim fällberTable As RT_TAXLIFÄLLBERTable = New RT_TAXLIFÄLLBERTable(Me)
        Dim stuberTable As RT_TAXLISTUBERTable = New RT_TAXLISTUBERTable(Me)
        Dim sudberTable As RT_TAXLISUDBERTable = New RT_TAXLISUDBERTable(Me)
        Dim beastberTable As RT_TAXLIBEASTBERTable = New RT_TAXLIBEASTBERTable(Me)
      End Sub

      ''' <summary>
      ''' Chooses a view constructor from the runtime type of parentRow. Nothing yields a view over
      ''' this whole table. The four known parent types are tested one by one with TypeOf, which
      ''' also matches subclasses, and any other parent falls through to the base implementation.
      ''' Example: a P5AKTERowView parent takes the second branch, and the view is scoped by
      ''' parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New BV_RT_TAXLITYPBERView(Me)
        End If
        ' The row view type is tested before the plain P5AKTERow, so each kind of parent reaches
        ' the constructor overload typed for it.
        If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        End If
        If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        End If
        ' A row view of this same type as the parent lets the view nest under its own rows. The
        ' DirectCast cannot throw here because the TypeOf test just before it has passed.
        If TypeOf parentRow Is BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView Then
          Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView),
                                           parentRelation)
        End If
        If TypeOf parentRow Is BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow Then
          Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow),
                                           parentRelation)
        End If
        ' Parents of any other type are left to the base class, which receives both arguments
        ' unchanged.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      ''' <summary>
      ''' Stamps a new row's key by writing the row's RowIdentifier into PrimaryKeyColumn before the
      ''' row is returned. A row from NewRow therefore already holds a key value before any caller
      ''' sets PKEY.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Builds a typed row and runs InitRow on it, but does not add it to the table. Callers such
      ''' as the lazy child getters call AddRow themselves after filling in the row.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_RT_TAXLITYPBERRow(Me))
      End Function

      ''' <summary>
      ''' Must name the class that NewRow instantiates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_RT_TAXLITYPBERRow)
        End Get
      End Property

      ''' <summary>
      ''' The container reports eDataTable while every child table reports eCodeTextTable, which
      ''' keeps the two roles apart for any code that switches on TableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.eDataTable
        End Get
      End Property


      ''' <summary>
      ''' Typed container row. Besides IDX, PKEY and REFPKEY, it offers three members per child: a
      ''' lazy _Row getter, a code property that reads and writes VALUEDB, and a _DESC property that
      ''' reads VALUE.
      ''' </summary>
      Public Class BV_RT_TAXLITYPBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Every accessor below casts _container to BV_RT_TAXLITYPBERTable with DirectCast, which
        ''' throws InvalidCastException if the row's container is of another type.
        ''' </summary>
        Public Sub New(table As BV_RT_TAXLITYPBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' The typed accessors go through the table's column fields rather than column-name
        ''' strings, so renaming a column only touches the table constructors.
        ''' </summary>
        Public Property IDX() As Int32
          Get
            Return Me.Get(DirectCast(_container, BV_RT_TAXLITYPBERTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.[Set](DirectCast(_container, BV_RT_TAXLITYPBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' PKEY is the value children point to: every lazy getter below looks children up by it and
        ''' copies it into a new child's REFPKEY. Nothing in these getters rewrites existing
        ''' children's REFPKEY when PKEY changes, so later lookups search with the new value.
        ''' </summary>
        Public Property PKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, BV_RT_TAXLITYPBERTable).PKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, BV_RT_TAXLITYPBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY on the container row itself is never read by the child getters, which work only
        ''' with PKEY.
        ''' </summary>
        Public Property REFPKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, BV_RT_TAXLITYPBERTable).REFPKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, BV_RT_TAXLITYPBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Get-or-create: finds this row's child in RT_TAXLITYPBER through the index on REFPKEY,
        ''' and if none is found, creates, links and adds one. Reading this property, or RT_TAXLITYP
        ''' and RT_TAXLITYP_DESC, which both call it, can therefore add a row to the child table.
        ''' </summary>
        Public ReadOnly Property RT_TAXLITYPBER_Row As BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable.RT_TAXLITYPBERRow
          Get
            ' The child table is looked up by the name its constructor gave it, then cast to its
            ' typed class so its REFPKEYColumn field and typed rows are available.
            Dim childTable = CType(GetSafeChildTableProperties("RT_TAXLITYPBER"), BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable)
            ' Finds all child rows whose REFPKEY equals this row's PKEY, using the index kept on
            ' REFPKEY rather than scanning the table.
            Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            ' rows.Count is an Integer used as a condition, so any non-zero count takes the early
            ' return. With several matches only the first is returned, and the rest are not
            ' reachable from here.
            If rows.Count Then Return DirectCast(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable.RT_TAXLITYPBERRow)
            ' NewRow runs the child's InitRow; the row is then filled in before AddRow, so it
            ' enters the table already keyed and linked.
            Dim childRow = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable.RT_TAXLITYPBERRow)
            ' Guid format N gives 32 hexadecimal digits without hyphens, so each new child gets
            ' its own PKEY value.
            childRow.PKEY = System.Guid.NewGuid.ToString("N")
            ' Copying the parent's PKEY into REFPKEY is what lets the next lookup find this row.
            ' Example: a parent with PKEY p and no child creates a child with REFPKEY p on the
            ' first read; a later read finds p in the index, provided AddRow has updated it, and
            ' returns that same row.
            childRow.REFPKEY = PKEY
            childTable.AddRow(childRow)
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' Code value of the RT_TAXLITYPBER child, kept in its VALUEDB. Both the getter and the
        ''' setter go through RT_TAXLITYPBER_Row, so either one can create the child row.
        ''' </summary>
        Public Property RT_TAXLITYP() As String
          Get
            Return RT_TAXLITYPBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates RT_TAXLITYPBER_Row only once, so the comparison and both assignments
            ' act on the same child row and the lazy getter runs once per set.
            With RT_TAXLITYPBER_Row
              ' Writes happen only when Compare.String reports that the values differ, so setting
              ' the current value again changes nothing. When a write does happen, VALUE is
              ' overwritten with the same raw value as VALUEDB. Example: with VALUEDB A, setting B
              ' stores B in both columns, and setting B again does nothing.
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' The description reads VALUE rather than VALUEDB. After a set through RT_TAXLITYP it
        ''' shows the raw code until something else writes VALUE.
        ''' </summary>
        Public ReadOnly Property RT_TAXLITYP_DESC() As String
          Get
            Return RT_TAXLITYPBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create pattern as RT_TAXLITYPBER_Row, applied to the RT_TAXLISTABER child
        ''' table.
        ''' </summary>
        Public ReadOnly Property RT_TAXLISTABER_Row As BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable.RT_TAXLISTABERRow
          Get
            Dim childTable = CType(GetSafeChildTableProperties("RT_TAXLISTABER"), BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable)
            ' Finds existing children by matching REFPKEY against this row's PKEY through the
            ' REFPKEY index.
            Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            ' Any non-zero count returns the first match; duplicates beyond it are ignored.
            If rows.Count Then Return DirectCast(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable.RT_TAXLISTABERRow)
            Dim childRow = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable.RT_TAXLISTABERRow)
            ' A fresh 32-digit GUID becomes the new child's PKEY, and REFPKEY is set on the next
            ' line so the child is found on later reads.
            childRow.PKEY = System.Guid.NewGuid.ToString("N")
            childRow.REFPKEY = PKEY
            childTable.AddRow(childRow)
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' Code value kept in the RT_TAXLISTABER child's VALUEDB; reading it can create the child
        ''' row.
        ''' </summary>
        Public Property RT_TAXLISTA() As String
          Get
            Return RT_TAXLISTABER_Row.VALUEDB
          End Get
          Set(value As String)
            With RT_TAXLISTABER_Row
              ' Only a changed value is written, and it goes into both VALUEDB and VALUE, so any
              ' description text held in VALUE is replaced.
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE of the RT_TAXLISTABER child, creating the child if it is missing.
        ''' </summary>
        Public ReadOnly Property RT_TAXLISTA_DESC() As String
          Get
            Return RT_TAXLISTABER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create for the RT_TAXLIANLBER child, keyed by this row's PKEY through REFPKEY.
        ''' </summary>
        Public ReadOnly Property RT_TAXLIANLBER_Row As BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable.RT_TAXLIANLBERRow
          Get
            Dim childTable = CType(GetSafeChildTableProperties("RT_TAXLIANLBER"), BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable)
            ' The index lookup returns every child whose REFPKEY equals PKEY, and the next line
            ' decides from the count.
            Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            If rows.Count Then Return DirectCast(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable.RT_TAXLIANLBERRow)
            ' The child is created only when the lookup found nothing, then keyed with a new GUID,
            ' linked by REFPKEY and added.
            Dim childRow = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable.RT_TAXLIANLBERRow)
            childRow.PKEY = System.Guid.NewGuid.ToString("N")
            childRow.REFPKEY = PKEY
            childTable.AddRow(childRow)
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' Code value of the RT_TAXLIANLBER child. The setter compares against VALUEDB, not VALUE,
        ''' so it writes whenever the code differs, even if VALUE already held the new value.
        ''' </summary>
        Public Property RT_TAXLIANL() As String
          Get
            Return RT_TAXLIANLBER_Row.VALUEDB
          End Get
          Set(value As String)
            With RT_TAXLIANLBER_Row
              ' Both columns receive the same value only on change; an unchanged value leaves the
              ' child row as it was.
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description of the RT_TAXLIANLBER child, taken from VALUE.
        ''' </summary>
        Public ReadOnly Property RT_TAXLIANL_DESC() As String
          Get
            Return RT_TAXLIANLBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create for the RT_TAXLIFÄLLBER child. The name string passed to
        ''' GetSafeChildTableProperties must carry the same Ä as the child table's own name.
        ''' </summary>
        Public ReadOnly Property RT_TAXLIFÄLLBER_Row As BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow
          Get
            Dim childTable = CType(GetSafeChildTableProperties("RT_TAXLIFÄLLBER"), BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable)
            ' Looks up children whose REFPKEY equals this row's PKEY.
            Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            If rows.Count Then Return DirectCast(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow)
            ' With no match, a new child row is built by the child table's NewRow, then keyed,
            ' linked and added before it is returned.
            Dim childRow = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow)
            childRow.PKEY = System.Guid.NewGuid.ToString("N")
            childRow.REFPKEY = PKEY
            childTable.AddRow(childRow)
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' Code value of the RT_TAXLIFÄLLBER child, read from and written to VALUEDB.
        ''' </summary>
        Public Property RT_TAXLIFÄLL() As String
          Get
            Return RT_TAXLIFÄLLBER_Row.VALUEDB
          End Get
          Set(value As String)
            With RT_TAXLIFÄLLBER_Row
              ' The change check and the double write follow the same rule as the other code
              ' setters: nothing is written when the values compare equal, and VALUE mirrors
              ' VALUEDB after a write.
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description of the RT_TAXLIFÄLLBER child, read from VALUE.
        ''' </summary>
        Public ReadOnly Property RT_TAXLIFÄLL_DESC() As String
          Get
            Return RT_TAXLIFÄLLBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create for the RT_TAXLISTUBER child; a read on a row without that child adds one
        ''' to the child table.
        ''' </summary>
        Public ReadOnly Property RT_TAXLISTUBER_Row As BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable.RT_TAXLISTUBERRow
          Get
            Dim childTable = CType(GetSafeChildTableProperties("RT_TAXLISTUBER"), BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable)
            ' Uses the REFPKEY index with this row's PKEY as the key.
            Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            If rows.Count Then Return DirectCast(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable.RT_TAXLISTUBERRow)
            ' Fallback path: the new child gets a GUID PKEY and this row's PKEY as REFPKEY before
            ' AddRow.
            Dim childRow = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable.RT_TAXLISTUBERRow)
            childRow.PKEY = System.Guid.NewGuid.ToString("N")
            childRow.REFPKEY = PKEY
            childTable.AddRow(childRow)
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' Code value of the RT_TAXLISTUBER child, stored in VALUEDB.
        ''' </summary>
        Public Property RT_TAXLISTU() As String
          Get
            Return RT_TAXLISTUBER_Row.VALUEDB
          End Get
          Set(value As String)
            With RT_TAXLISTUBER_Row
              ' Writes only on change, and then sets VALUE to the same value as VALUEDB.
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description of the RT_TAXLISTUBER child, read from VALUE.
        ''' </summary>
        Public ReadOnly Property RT_TAXLISTU_DESC() As String
          Get
            Return RT_TAXLISTUBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create for the RT_TAXLISUDBER child, following the same lookup, create and add
        ''' steps as the other getters.
        ''' </summary>
        Public ReadOnly Property RT_TAXLISUDBER_Row As BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable.RT_TAXLISUDBERRow
          Get
            Dim childTable = CType(GetSafeChildTableProperties("RT_TAXLISUDBER"), BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable)
            ' Matches children by REFPKEY equal to this row's PKEY.
            Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            If rows.Count Then Return DirectCast(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable.RT_TAXLISUDBERRow)
            ' Reached only when no child matched; the row is filled in before AddRow so it is
            ' never added unlinked.
            Dim childRow = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable.RT_TAXLISUDBERRow)
            childRow.PKEY = System.Guid.NewGuid.ToString("N")
            childRow.REFPKEY = PKEY
            childTable.AddRow(childRow)
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' Code value of the RT_TAXLISUDBER child, kept in VALUEDB.
        ''' </summary>
        Public Property RT_TAXLISUD() As String
          Get
            Return RT_TAXLISUDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With RT_TAXLISUDBER_Row
              ' An equal value leaves the child untouched; a different value replaces both VALUEDB
              ' and VALUE.
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description of the RT_TAXLISUDBER child, read from VALUE.
        ''' </summary>
        Public ReadOnly Property RT_TAXLISUD_DESC() As String
          Get
            Return RT_TAXLISUDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create for the RT_TAXLIBEASTBER child, the last of the seven lazy getters.
        ''' </summary>
        Public ReadOnly Property RT_TAXLIBEASTBER_Row As BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow
          Get
            Dim childTable = CType(GetSafeChildTableProperties("RT_TAXLIBEASTBER"), BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable)
            ' Looks up children whose REFPKEY equals this row's PKEY via the REFPKEY index.
            Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            If rows.Count Then Return DirectCast(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow)
            ' Creates, keys, links and adds a child only when the lookup returned none.
            Dim childRow = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow)
            childRow.PKEY = System.Guid.NewGuid.ToString("N")
            childRow.REFPKEY = PKEY
            childTable.AddRow(childRow)
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' Code value of the RT_TAXLIBEASTBER child, stored in VALUEDB.
        ''' </summary>
        Public Property RT_TAXLIBEAST() As String
          Get
            Return RT_TAXLIBEASTBER_Row.VALUEDB
          End Get
          Set(value As String)
            With RT_TAXLIBEASTBER_Row
              ' Same change-guarded double write: on change, VALUEDB and VALUE both become the new
              ' value.
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description of the RT_TAXLIBEASTBER child, read from VALUE.
        ''' </summary>
        Public ReadOnly Property RT_TAXLIBEAST_DESC() As String
          Get
            Return RT_TAXLIBEASTBER_Row.VALUE
          End Get
        End Property

      End Class

    End Class


    ''' <summary>
    ''' Child table placed under BV_RT_TAXLITYPBERTable. Each row carries its own PKEY, a REFPKEY
    ''' holding the container row's PKEY, an IDX, and five string columns. The container's
    ''' RT_TAXLITYPBER_Row getter keeps at most one child per container row by always returning the
    ''' first match, and the other six child tables repeat this exact shape.
    ''' </summary>
    Public Class RT_TAXLITYPBERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' ReadOnly column fields, assigned only in the constructors. IDX defaults to 0 and every
      ''' string column defaults to Nothing.
      ''' </summary>
      Public Readonly PKEYColumn As ModelColumn(Of [String])
      Public Readonly REFPKEYColumn As ModelColumn(Of [String])
      Public Readonly IDXColumn As ModelColumn(Of Int32)
      Public Readonly VALUEColumn As ModelColumn(Of [String])
      Public Readonly VALUEFICColumn As ModelColumn(Of [String])
      Public Readonly VALUEQMODEColumn As ModelColumn(Of [String])
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of [String])
      Public Readonly VALUEDBColumn As ModelColumn(Of [String])

      ''' <summary>
      ''' Protected parameterless constructor used by Clone. It passes only the name to the base
      ''' class and no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("RT_TAXLITYPBER")
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Normal constructor, called from the container's CreateChildTables with the container as
      ''' parentTable. The name RT_TAXLITYPBER passed here is the one the container's relations, the
      ''' view's CreateColumns and the row getter all look up.
      ''' </summary>
      Public Sub New(parentTable As BV_RT_TAXLITYPBERTable)
        MyBase.New("RT_TAXLITYPBER", parentTable)
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The clone is built without a parent table; only Expressions and ExtendedProperties are
      ''' copied into it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim dt As ObroFen.Data.ModelTable = New RT_TAXLITYPBERTable()
        Expressions.CopyTo(dt.Expressions)
        ExtendedProperties.CopyTo(dt.ExtendedProperties)
        Return dt
      End Function

      ''' <summary>
      ''' Column order is PKEY, REFPKEY, IDX, then the five value columns, which differs from the
      ''' container's IDX, PKEY, REFPKEY order.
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
      ''' Writes RowIdentifier into PrimaryKeyColumn on every new row. For rows created by the
      ''' container's lazy getter, PKEY is then set to a GUID straight afterwards.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates and initialises a row but does not add it; the container's getter adds it after
      ''' setting PKEY and REFPKEY.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New RT_TAXLITYPBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(RT_TAXLITYPBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as a code-and-text table, unlike the container, which reports eDataTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.eCodeTextTable
        End Get
      End Property


      ''' <summary>
      ''' Typed RT_TAXLITYPBER row. Every accessor casts _container to RT_TAXLITYPBERTable, so a row
      ''' of this class placed in another table type throws InvalidCastException on first access.
      ''' </summary>
      Public Class RT_TAXLITYPBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As RT_TAXLITYPBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY is the child's own key, set to a GUID when the container's getter creates the row.
        ''' </summary>
        Public Property PKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLITYPBERTable).PKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLITYPBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the PKEY of the owning container row and is the column the container's
        ''' index lookup matches on.
        ''' </summary>
        Public Property REFPKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLITYPBERTable).REFPKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLITYPBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLITYPBERTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.[Set](DirectCast(_container, RT_TAXLITYPBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is what the container's RT_TAXLITYP_DESC returns and what the view exposes under
        ''' the display name RT_TAXLITYPBER_DESC. The container's code setter overwrites it with the
        ''' raw code whenever the code changes.
        ''' </summary>
        Public Property VALUE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLITYPBERTable).VALUEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLITYPBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLITYPBERTable).VALUEFICColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLITYPBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLITYPBERTable).VALUEQMODEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLITYPBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLITYPBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLITYPBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the code the container's RT_TAXLITYP reads and compares against before
        ''' writing.
        ''' </summary>
        Public Property VALUEDB() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLITYPBERTable).VALUEDBColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLITYPBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' Child table RT_TAXLISTABER, identical in shape to RT_TAXLITYPBERTable and linked to the
    ''' container by REFPKEY.
    ''' </summary>
    Public Class RT_TAXLISTABERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      Public Readonly PKEYColumn As ModelColumn(Of [String])
      Public Readonly REFPKEYColumn As ModelColumn(Of [String])
      Public Readonly IDXColumn As ModelColumn(Of Int32)
      Public Readonly VALUEColumn As ModelColumn(Of [String])
      Public Readonly VALUEFICColumn As ModelColumn(Of [String])
      Public Readonly VALUEQMODEColumn As ModelColumn(Of [String])
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of [String])
      Public Readonly VALUEDBColumn As ModelColumn(Of [String])

      ''' <summary>
      ''' Parameterless constructor kept for Clone; it creates and adds the columns without a
      ''' parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("RT_TAXLISTABER")
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructed by the container's CreateChildTables; the name passed here must match the
      ''' strings used in the relation, the view lookup and the row getter.
      ''' </summary>
      Public Sub New(parentTable As BV_RT_TAXLITYPBERTable)
        MyBase.New("RT_TAXLISTABER", parentTable)
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Copies only Expressions and ExtendedProperties into a new parentless instance.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim dt As ObroFen.Data.ModelTable = New RT_TAXLISTABERTable()
        Expressions.CopyTo(dt.Expressions)
        ExtendedProperties.CopyTo(dt.ExtendedProperties)
        Return dt
      End Function

      ''' <summary>
      ''' Same column order as the other child tables, so code that relies on column positions
      ''' behaves alike across all seven.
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
      ''' Key stamping on new rows, as in the other tables.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New RT_TAXLISTABERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(RT_TAXLISTABERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.eCodeTextTable
        End Get
      End Property


      ''' <summary>
      ''' Typed RT_TAXLISTABER row; its accessors cast _container to RT_TAXLISTABERTable.
      ''' </summary>
      Public Class RT_TAXLISTABERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As RT_TAXLISTABERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTABERTable).PKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTABERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Matched against the container row's PKEY by RT_TAXLISTABER_Row.
        ''' </summary>
        Public Property REFPKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTABERTable).REFPKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTABERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTABERTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.[Set](DirectCast(_container, RT_TAXLISTABERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTABERTable).VALUEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTABERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTABERTable).VALUEFICColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTABERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTABERTable).VALUEQMODEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTABERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTABERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTABERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read and compared by the container's RT_TAXLISTA property, which also writes VALUE when
        ''' it changes this column.
        ''' </summary>
        Public Property VALUEDB() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTABERTable).VALUEDBColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTABERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' Child table RT_TAXLIANLBER, the same shape as the other children and linked by REFPKEY.
    ''' </summary>
    Public Class RT_TAXLIANLBERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      Public Readonly PKEYColumn As ModelColumn(Of [String])
      Public Readonly REFPKEYColumn As ModelColumn(Of [String])
      Public Readonly IDXColumn As ModelColumn(Of Int32)
      Public Readonly VALUEColumn As ModelColumn(Of [String])
      Public Readonly VALUEFICColumn As ModelColumn(Of [String])
      Public Readonly VALUEQMODEColumn As ModelColumn(Of [String])
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of [String])
      Public Readonly VALUEDBColumn As ModelColumn(Of [String])

      Protected Sub New()
        MyBase.New("RT_TAXLIANLBER")
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructed by CreateChildTables with the container as parent; RT_TAXLIANLBER is the name
      ''' every lookup uses for it.
      ''' </summary>
      Public Sub New(parentTable As BV_RT_TAXLITYPBERTable)
        MyBase.New("RT_TAXLIANLBER", parentTable)
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Parentless clone carrying only Expressions and ExtendedProperties.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim dt As ObroFen.Data.ModelTable = New RT_TAXLIANLBERTable()
        Expressions.CopyTo(dt.Expressions)
        ExtendedProperties.CopyTo(dt.ExtendedProperties)
        Return dt
      End Function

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
      ''' Writes RowIdentifier into the key column of each new row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New RT_TAXLIANLBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(RT_TAXLIANLBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.eCodeTextTable
        End Get
      End Property


      ''' <summary>
      ''' Typed RT_TAXLIANLBER row, accessed through RT_TAXLIANLBERTable's column fields.
      ''' </summary>
      Public Class RT_TAXLIANLBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As RT_TAXLIANLBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIANLBERTable).PKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIANLBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the owning container row's PKEY and is used by RT_TAXLIANLBER_Row to find this
        ''' row.
        ''' </summary>
        Public Property REFPKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIANLBERTable).REFPKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIANLBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIANLBERTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.[Set](DirectCast(_container, RT_TAXLIANLBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIANLBERTable).VALUEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIANLBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIANLBERTable).VALUEFICColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIANLBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIANLBERTable).VALUEQMODEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIANLBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIANLBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIANLBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Code column that RT_TAXLIANL reads and that its setter compares before writing both this
        ''' column and VALUE.
        ''' </summary>
        Public Property VALUEDB() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIANLBERTable).VALUEDBColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIANLBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' Child table RT_TAXLIFÄLLBER. Its class name and table name both contain Ä, and every string
    ''' that refers to it must spell it the same way.
    ''' </summary>
    Public Class RT_TAXLIFÄLLBERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      Public Readonly PKEYColumn As ModelColumn(Of [String])
      Public Readonly REFPKEYColumn As ModelColumn(Of [String])
      Public Readonly IDXColumn As ModelColumn(Of Int32)
      Public Readonly VALUEColumn As ModelColumn(Of [String])
      Public Readonly VALUEFICColumn As ModelColumn(Of [String])
      Public Readonly VALUEQMODEColumn As ModelColumn(Of [String])
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of [String])
      Public Readonly VALUEDBColumn As ModelColumn(Of [String])

      Protected Sub New()
        MyBase.New("RT_TAXLIFÄLLBER")
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The name passed to the base class carries Ä and must match the relation name suffix, the
      ''' view's _tables key and the row getter's lookup string.
      ''' </summary>
      Public Sub New(parentTable As BV_RT_TAXLITYPBERTable)
        MyBase.New("RT_TAXLIFÄLLBER", parentTable)
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Parentless clone with only Expressions and ExtendedProperties copied.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim dt As ObroFen.Data.ModelTable = New RT_TAXLIFÄLLBERTable()
        Expressions.CopyTo(dt.Expressions)
        ExtendedProperties.CopyTo(dt.ExtendedProperties)
        Return dt
      End Function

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
      ''' Stamps RowIdentifier into the key column of new rows.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New RT_TAXLIFÄLLBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(RT_TAXLIFÄLLBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.eCodeTextTable
        End Get
      End Property


      ''' <summary>
      ''' Typed RT_TAXLIFÄLLBER row; its accessors cast _container to RT_TAXLIFÄLLBERTable.
      ''' </summary>
      Public Class RT_TAXLIFÄLLBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As RT_TAXLIFÄLLBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIFÄLLBERTable).PKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Matched against the container's PKEY by RT_TAXLIFÄLLBER_Row.
        ''' </summary>
        Public Property REFPKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIFÄLLBERTable).REFPKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIFÄLLBERTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.[Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEFICColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEQMODEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Code column behind RT_TAXLIFÄLL; writes through that property also copy the value into
        ''' VALUE.
        ''' </summary>
        Public Property VALUEDB() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEDBColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' Child table RT_TAXLISTUBER, identical in shape to the other children.
    ''' </summary>
    Public Class RT_TAXLISTUBERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      Public Readonly PKEYColumn As ModelColumn(Of [String])
      Public Readonly REFPKEYColumn As ModelColumn(Of [String])
      Public Readonly IDXColumn As ModelColumn(Of Int32)
      Public Readonly VALUEColumn As ModelColumn(Of [String])
      Public Readonly VALUEFICColumn As ModelColumn(Of [String])
      Public Readonly VALUEQMODEColumn As ModelColumn(Of [String])
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of [String])
      Public Readonly VALUEDBColumn As ModelColumn(Of [String])

      Protected Sub New()
        MyBase.New("RT_TAXLISTUBER")
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Built by CreateChildTables; RT_TAXLISTUBER is the name every lookup uses for it.
      ''' </summary>
      Public Sub New(parentTable As BV_RT_TAXLITYPBERTable)
        MyBase.New("RT_TAXLISTUBER", parentTable)
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Parentless clone with only Expressions and ExtendedProperties copied.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim dt As ObroFen.Data.ModelTable = New RT_TAXLISTUBERTable()
        Expressions.CopyTo(dt.Expressions)
        ExtendedProperties.CopyTo(dt.ExtendedProperties)
        Return dt
      End Function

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
      ''' Stamps RowIdentifier into the key column of new rows.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New RT_TAXLISTUBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(RT_TAXLISTUBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.eCodeTextTable
        End Get
      End Property


      ''' <summary>
      ''' Typed RT_TAXLISTUBER row; its accessors cast _container to RT_TAXLISTUBERTable.
      ''' </summary>
      Public Class RT_TAXLISTUBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As RT_TAXLISTUBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTUBERTable).PKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTUBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the owning container row's PKEY for the REFPKEY index lookup.
        ''' </summary>
        Public Property REFPKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTUBERTable).REFPKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTUBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTUBERTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.[Set](DirectCast(_container, RT_TAXLISTUBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTUBERTable).VALUEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTUBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTUBERTable).VALUEFICColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTUBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTUBERTable).VALUEQMODEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTUBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTUBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTUBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Code column behind RT_TAXLISTU, compared before each write.
        ''' </summary>
        Public Property VALUEDB() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISTUBERTable).VALUEDBColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISTUBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' Child table RT_TAXLISUDBER, identical in shape to the other children.
    ''' </summary>
    Public Class RT_TAXLISUDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      Public Readonly PKEYColumn As ModelColumn(Of [String])
      Public Readonly REFPKEYColumn As ModelColumn(Of [String])
      Public Readonly IDXColumn As ModelColumn(Of Int32)
      Public Readonly VALUEColumn As ModelColumn(Of [String])
      Public Readonly VALUEFICColumn As ModelColumn(Of [String])
      Public Readonly VALUEQMODEColumn As ModelColumn(Of [String])
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of [String])
      Public Readonly VALUEDBColumn As ModelColumn(Of [String])

      Protected Sub New()
        MyBase.New("RT_TAXLISUDBER")
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Built by CreateChildTables; RT_TAXLISUDBER is the name the relation, the view and the row
      ''' getter all refer to.
      ''' </summary>
      Public Sub New(parentTable As BV_RT_TAXLITYPBERTable)
        MyBase.New("RT_TAXLISUDBER", parentTable)
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Parentless clone with only Expressions and ExtendedProperties copied.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim dt As ObroFen.Data.ModelTable = New RT_TAXLISUDBERTable()
        Expressions.CopyTo(dt.Expressions)
        ExtendedProperties.CopyTo(dt.ExtendedProperties)
        Return dt
      End Function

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
      ''' Stamps RowIdentifier into the key column of new rows.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New RT_TAXLISUDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(RT_TAXLISUDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.eCodeTextTable
        End Get
      End Property


      ''' <summary>
      ''' Typed RT_TAXLISUDBER row; its accessors cast _container to RT_TAXLISUDBERTable.
      ''' </summary>
      Public Class RT_TAXLISUDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As RT_TAXLISUDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISUDBERTable).PKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISUDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the owning container row's PKEY and is searched by RT_TAXLISUDBER_Row.
        ''' </summary>
        Public Property REFPKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISUDBERTable).REFPKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISUDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISUDBERTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.[Set](DirectCast(_container, RT_TAXLISUDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISUDBERTable).VALUEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISUDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISUDBERTable).VALUEFICColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISUDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISUDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISUDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISUDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISUDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Code column behind RT_TAXLISUD; a change through that property also rewrites VALUE.
        ''' </summary>
        Public Property VALUEDB() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLISUDBERTable).VALUEDBColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLISUDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' Child table RT_TAXLIBEASTBER, the last of the seven and identical in shape to the others.
    ''' </summary>
    Public Class RT_TAXLIBEASTBERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      Public Readonly PKEYColumn As ModelColumn(Of [String])
      Public Readonly REFPKEYColumn As ModelColumn(Of [String])
      Public Readonly IDXColumn As ModelColumn(Of Int32)
      Public Readonly VALUEColumn As ModelColumn(Of [String])
      Public Readonly VALUEFICColumn As ModelColumn(Of [String])
      Public Readonly VALUEQMODEColumn As ModelColumn(Of [String])
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of [String])
      Public Readonly VALUEDBColumn As ModelColumn(Of [String])

      Protected Sub New()
        MyBase.New("RT_TAXLIBEASTBER")
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Built by CreateChildTables; RT_TAXLIBEASTBER is the name used by the last relation, the
      ''' view's last lookup and the last row getter.
      ''' </summary>
      Public Sub New(parentTable As BV_RT_TAXLITYPBERTable)
        MyBase.New("RT_TAXLIBEASTBER", parentTable)
        PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of [String])("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of [String])("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of [String])("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of [String])("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Parentless clone with only Expressions and ExtendedProperties copied.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim dt As ObroFen.Data.ModelTable = New RT_TAXLIBEASTBERTable()
        Expressions.CopyTo(dt.Expressions)
        ExtendedProperties.CopyTo(dt.ExtendedProperties)
        Return dt
      End Function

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
      ''' Stamps RowIdentifier into the key column of new rows.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New RT_TAXLIBEASTBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(RT_TAXLIBEASTBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.eCodeTextTable
        End Get
      End Property


      ''' <summary>
      ''' Typed RT_TAXLIBEASTBER row; its accessors cast _container to RT_TAXLIBEASTBERTable.
      ''' </summary>
      Public Class RT_TAXLIBEASTBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As RT_TAXLIBEASTBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIBEASTBERTable).PKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIBEASTBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the owning container row's PKEY and is matched by RT_TAXLIBEASTBER_Row.
        ''' </summary>
        Public Property REFPKEY() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIBEASTBERTable).REFPKEYColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIBEASTBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIBEASTBERTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.[Set](DirectCast(_container, RT_TAXLIBEASTBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEFICColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEQMODEColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Code column behind RT_TAXLIBEAST, which compares against it before writing both it and
        ''' VALUE.
        ''' </summary>
        Public Property VALUEDB() As [String]
          Get
            Return Me.Get(DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEDBColumn)
          End Get
          Set(value As [String])
            Me.[Set](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    Partial Public Class BV_RT_TAXLITYPBERRowView
      Inherits ModelRowView


      ''' <summary>
      ''' The row view exposes the view's 35 columns as string properties, reaching them by casting
      ''' _container to BV_RT_TAXLITYPBERView. The DisplayName attributes rename two columns per
      ''' child: VALUE is shown as the child name plus _DESC, and VALUEDB is shown as the bare child
      ''' name, matching the container row's _DESC and code properties.
      ''' </summary>
      <DisplayName("RT_TAXLITYPBER_DESC")>
      Public Property RT_TAXLITYPBER_VALUE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their own column names as display names.
      ''' </summary>
      <DisplayName("RT_TAXLITYPBER_VALUEFIC")>
      Public Property RT_TAXLITYPBER_VALUEFIC() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLITYPBER_VALUEQMODE")>
      Public Property RT_TAXLITYPBER_VALUEQMODE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLITYPBER_VALUEINFOCONDPARAM")>
      Public Property RT_TAXLITYPBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB is displayed under the bare child name, so a grid shows the code column as
      ''' RT_TAXLITYPBER.
      ''' </summary>
      <DisplayName("RT_TAXLITYPBER")>
      Public Property RT_TAXLITYPBER_VALUEDB() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Start of the RT_TAXLISTABER properties; VALUE is again displayed with the _DESC suffix.
      ''' </summary>
      <DisplayName("RT_TAXLISTABER_DESC")>
      Public Property RT_TAXLISTABER_VALUE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLISTABER_VALUEFIC")>
      Public Property RT_TAXLISTABER_VALUEFIC() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLISTABER_VALUEQMODE")>
      Public Property RT_TAXLISTABER_VALUEQMODE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLISTABER_VALUEINFOCONDPARAM")>
      Public Property RT_TAXLISTABER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The RT_TAXLISTABER code column, displayed under the bare child name.
      ''' </summary>
      <DisplayName("RT_TAXLISTABER")>
      Public Property RT_TAXLISTABER_VALUEDB() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Start of the RT_TAXLIANLBER properties, following the same display-name rule.
      ''' </summary>
      <DisplayName("RT_TAXLIANLBER_DESC")>
      Public Property RT_TAXLIANLBER_VALUE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLIANLBER_VALUEFIC")>
      Public Property RT_TAXLIANLBER_VALUEFIC() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLIANLBER_VALUEQMODE")>
      Public Property RT_TAXLIANLBER_VALUEQMODE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLIANLBER_VALUEINFOCONDPARAM")>
      Public Property RT_TAXLIANLBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The RT_TAXLIANLBER code column, displayed as RT_TAXLIANLBER.
      ''' </summary>
      <DisplayName("RT_TAXLIANLBER")>
      Public Property RT_TAXLIANLBER_VALUEDB() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Start of the RT_TAXLIFÄLLBER properties. The property names and display names carry the Ä
      ''' used by the view's column names.
      ''' </summary>
      <DisplayName("RT_TAXLIFÄLLBER_DESC")>
      Public Property RT_TAXLIFÄLLBER_VALUE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLIFÄLLBER_VALUEFIC")>
      Public Property RT_TAXLIFÄLLBER_VALUEFIC() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLIFÄLLBER_VALUEQMODE")>
      Public Property RT_TAXLIFÄLLBER_VALUEQMODE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLIFÄLLBER_VALUEINFOCONDPARAM")>
      Public Property RT_TAXLIFÄLLBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The RT_TAXLIFÄLLBER code column, displayed under the child name with the Ä.
      ''' </summary>
      <DisplayName("RT_TAXLIFÄLLBER")>
      Public Property RT_TAXLIFÄLLBER_VALUEDB() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Start of the RT_TAXLISTUBER properties.
      ''' </summary>
      <DisplayName("RT_TAXLISTUBER_DESC")>
      Public Property RT_TAXLISTUBER_VALUE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLISTUBER_VALUEFIC")>
      Public Property RT_TAXLISTUBER_VALUEFIC() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLISTUBER_VALUEQMODE")>
      Public Property RT_TAXLISTUBER_VALUEQMODE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLISTUBER_VALUEINFOCONDPARAM")>
      Public Property RT_TAXLISTUBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The RT_TAXLISTUBER code column, displayed under the bare child name.
      ''' </summary>
      <DisplayName("RT_TAXLISTUBER")>
      Public Property RT_TAXLISTUBER_VALUEDB() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Start of the RT_TAXLISUDBER properties.
      ''' </summary>
      <DisplayName("RT_TAXLISUDBER_DESC")>
      Public Property RT_TAXLISUDBER_VALUE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLISUDBER_VALUEFIC")>
      Public Property RT_TAXLISUDBER_VALUEFIC() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLISUDBER_VALUEQMODE")>
      Public Property RT_TAXLISUDBER_VALUEQMODE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLISUDBER_VALUEINFOCONDPARAM")>
      Public Property RT_TAXLISUDBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The RT_TAXLISUDBER code column, displayed as RT_TAXLISUDBER.
      ''' </summary>
      <DisplayName("RT_TAXLISUDBER")>
      Public Property RT_TAXLISUDBER_VALUEDB() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Start of the RT_TAXLIBEASTBER properties, the last group of five.
      ''' </summary>
      <DisplayName("RT_TAXLIBEASTBER_DESC")>
      Public Property RT_TAXLIBEASTBER_VALUE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLIBEASTBER_VALUEFIC")>
      Public Property RT_TAXLIBEASTBER_VALUEFIC() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLIBEASTBER_VALUEQMODE")>
      Public Property RT_TAXLIBEASTBER_VALUEQMODE() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("RT_TAXLIBEASTBER_VALUEINFOCONDPARAM")>
      Public Property RT_TAXLIBEASTBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The RT_TAXLIBEASTBER code column, the last of the 35 view-backed properties.
      ''' </summary>
      <DisplayName("RT_TAXLIBEASTBER")>
      Public Property RT_TAXLIBEASTBER_VALUEDB() As String
        Get
          Return Me.[Get](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEDBColumn, value)
        End Set
      End Property
    End Class

  End Class

End Namespace
