' Defines a view over the POEG table that also exposes five value columns of its CONTEXT child
' table, together with the table classes and row classes it is built on. POEGTable holds the POEG
' columns and, when built for a document, creates the VERBDOKBER, CONTEXT, USERDATAENIDBER,
' USERDATZUIDBER and UZ child tables and links each one through its REFPKEY column to PKEY.
' POEGRow reads and writes its own columns and reaches child rows through the REFPKEY index of
' each child table, creating missing child rows on demand. POEGView builds its view columns over
' table columns in CreateColumns and wraps each table row in a POEGRowView, whose properties read
' and write through those view columns. The two nested single-value tables back the LastModifiedBy
' and Author pairs of POEGRow.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports System.ComponentModel

Namespace BaseTypes.P6.POEG
  Partial Public Class POEGView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View columns over the POEG table, each typed like the table column it wraps. They are
    ''' assigned only in CreateColumns and stay Nothing until that method has run, so the public
    ''' column properties below return Nothing before then.
    ''' </summary>
    Protected _POEG_ADRPOSTARTColumn As ModelColumn(Of String, String)
    Protected _POEG_BEA1Column As ModelColumn(Of String, String)
    Protected _POEG_BEA2Column As ModelColumn(Of String, String)
    Protected _POEG_BEA3Column As ModelColumn(Of String, String)
    Protected _POEG_BEZDATSEGColumn As ModelColumn(Of String, String)
    Protected _POEG_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Date-typed view columns; every other column in this view is String.
    ''' </summary>
    Protected _POEG_DATUMÄN1Column As ModelColumn(Of Date, Date)
    Protected _POEG_DATUMÄN2Column As ModelColumn(Of Date, Date)
    Protected _POEG_DATUMÄN3Column As ModelColumn(Of Date, Date)
    Protected _POEG_DATUMERLColumn As ModelColumn(Of Date, Date)
    Protected _POEG_DATUMWEIColumn As ModelColumn(Of Date, Date)
    Protected _POEG_DATUMZUColumn As ModelColumn(Of Date, Date)
    Protected _POEG_EINGDATColumn As ModelColumn(Of Date, Date)
    Protected _POEG_EMPFBEAColumn As ModelColumn(Of String, String)
    Protected _POEG_PKEYColumn As ModelColumn(Of String, String)
    Protected _POEG_STATUSColumn As ModelColumn(Of String, String)
    Protected _POEG_USERÄN1Column As ModelColumn(Of String, String)
    Protected _POEG_USERÄN2Column As ModelColumn(Of String, String)
    Protected _POEG_USERÄN3Column As ModelColumn(Of String, String)
    Protected _POEG_USERERLColumn As ModelColumn(Of String, String)
    Protected _POEG_USERWEIColumn As ModelColumn(Of String, String)
    Protected _POEG_USERZUColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These five view columns come from the CONTEXT child table, not from POEG, which is why
    ''' CreateColumns and AddLoadedHandler also look up the CONTEXT table.
    ''' </summary>
    Protected _CONTEXT_VALUEColumn As ModelColumn(Of String, String)
    Protected _CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a fresh POEGTable for the document and hands it to the table constructor, so the view
    ''' starts with the table's columns, child tables and relations.
    ''' </summary>
    Sub New(document As POEGDocument)
      Me.New(New POEGTable(document))
    End Sub

    ''' <summary>
    ''' Top-level view over an existing table, registered under the name POEG.
    ''' </summary>
    Public Sub New(mt As POEGTable)
      MyBase.New("POEG", mt)
    End Sub

    ''' <summary>
    ''' View of POEG rows that belong to a parent row view through the given relation; the base
    ''' class does the filtering.
    ''' </summary>
    Public Sub New(parentRow As POEGRowView, relation As ModelRelation)
      MyBase.New("POEG", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous constructor, but the parent is a plain table row rather than a row
    ''' view.
    ''' </summary>
    Public Sub New(parentRow As POEGTable.POEGRow, relation As ModelRelation)
      MyBase.New("POEG", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Creates one view column for each exposed table column and adds it to Columns in the same
    ''' step as it is stored in its field. The view column names take the form TABLE_COLUMN, for
    ''' example POEG_BEA1 over the BEA1 column of POEG, so columns of the two source tables cannot
    ''' collide.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' DirectCast throws an InvalidCastException if the entry registered under POEG is not a
      ' POEGTable.
      Dim tblPOEG As POEGTable = DirectCast(_tables.Value("POEG"), POEGTable)
      ' The CONTEXT table is looked up from the same _tables lookup as POEG; its column fields
      ' supply the source of the last five view columns.
      Dim tblCONTEXT As CONTEXTView.CONTEXTTable = DirectCast(_tables.Value("CONTEXT"), CONTEXTView.CONTEXTTable)

      ' Every column here is built with both trailing arguments left as Nothing; only the name and
      ' the source table column differ.
      _POEG_ADRPOSTARTColumn = New ModelColumn(Of String, String)("POEG_ADRPOSTART", tblPOEG.ADRPOSTARTColumn, Nothing, Nothing)
      Me.Columns.Add(_POEG_ADRPOSTARTColumn)

      _POEG_BEA1Column = New ModelColumn(Of String, String)("POEG_BEA1", tblPOEG.BEA1Column, Nothing, Nothing)
      Me.Columns.Add(_POEG_BEA1Column)

      _POEG_BEA2Column = New ModelColumn(Of String, String)("POEG_BEA2", tblPOEG.BEA2Column, Nothing, Nothing)
      Me.Columns.Add(_POEG_BEA2Column)

      _POEG_BEA3Column = New ModelColumn(Of String, String)("POEG_BEA3", tblPOEG.BEA3Column, Nothing, Nothing)
      Me.Columns.Add(_POEG_BEA3Column)

      _POEG_BEZDATSEGColumn = New ModelColumn(Of String, String)("POEG_BEZDATSEG", tblPOEG.BEZDATSEGColumn, Nothing, Nothing)
      Me.Columns.Add(_POEG_BEZDATSEGColumn)

      _POEG_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("POEG_BEZEICHNUNG", tblPOEG.BEZEICHNUNGColumn, Nothing, Nothing)
      Me.Columns.Add(_POEG_BEZEICHNUNGColumn)

      ' The date columns use ModelColumn(Of Date, Date) to match the ModelColumn(Of Date) fields
      ' of POEGTable.
      _POEG_DATUMÄN1Column = New ModelColumn(Of Date, Date)("POEG_DATUMÄN1", tblPOEG.DATUMÄN1Column, Nothing, Nothing)
      Me.Columns.Add(_POEG_DATUMÄN1Column)

      _POEG_DATUMÄN2Column = New ModelColumn(Of Date, Date)("POEG_DATUMÄN2", tblPOEG.DATUMÄN2Column, Nothing, Nothing)
      Me.Columns.Add(_POEG_DATUMÄN2Column)

      _POEG_DATUMÄN3Column = New ModelColumn(Of Date, Date)("POEG_DATUMÄN3", tblPOEG.DATUMÄN3Column, Nothing, Nothing)
      Me.Columns.Add(_POEG_DATUMÄN3Column)

      _POEG_DATUMERLColumn = New ModelColumn(Of Date, Date)("POEG_DATUMERL", tblPOEG.DATUMERLColumn, Nothing, Nothing)
      Me.Columns.Add(_POEG_DATUMERLColumn)

      _POEG_DATUMWEIColumn = New ModelColumn(Of Date, Date)("POEG_DATUMWEI", tblPOEG.DATUMWEIColumn, Nothing, Nothing)
      Me.Columns.Add(_POEG_DATUMWEIColumn)

      _POEG_DATUMZUColumn = New ModelColumn(Of Date, Date)("POEG_DATUMZU", tblPOEG.DATUMZUColumn, Nothing, Nothing)
      Me.Columns.Add(_POEG_DATUMZUColumn)

      _POEG_EINGDATColumn = New ModelColumn(Of Date, Date)("POEG_EINGDAT", tblPOEG.EINGDATColumn, Nothing, Nothing)
      Me.Columns.Add(_POEG_EINGDATColumn)

      _POEG_EMPFBEAColumn = New ModelColumn(Of String, String)("POEG_EMPFBEA", tblPOEG.EMPFBEAColumn, Nothing, Nothing)
      Me.Columns.Add(_POEG_EMPFBEAColumn)

      _POEG_PKEYColumn = New ModelColumn(Of String, String)("POEG_PKEY", tblPOEG.PKEYColumn, Nothing, Nothing)
      Me.Columns.Add(_POEG_PKEYColumn)

      _POEG_STATUSColumn = New ModelColumn(Of String, String)("POEG_STATUS", tblPOEG.STATUSColumn, Nothing, Nothing)
      Me.Columns.Add(_POEG_STATUSColumn)

      _POEG_USERÄN1Column = New ModelColumn(Of String, String)("POEG_USERÄN1", tblPOEG.USERÄN1Column, Nothing, Nothing)
      Me.Columns.Add(_POEG_USERÄN1Column)

      _POEG_USERÄN2Column = New ModelColumn(Of String, String)("POEG_USERÄN2", tblPOEG.USERÄN2Column, Nothing, Nothing)
      Me.Columns.Add(_POEG_USERÄN2Column)

      _POEG_USERÄN3Column = New ModelColumn(Of String, String)("POEG_USERÄN3", tblPOEG.USERÄN3Column, Nothing, Nothing)
      Me.Columns.Add(_POEG_USERÄN3Column)

      _POEG_USERERLColumn = New ModelColumn(Of String, String)("POEG_USERERL", tblPOEG.USERERLColumn, Nothing, Nothing)
      Me.Columns.Add(_POEG_USERERLColumn)

      _POEG_USERWEIColumn = New ModelColumn(Of String, String)("POEG_USERWEI", tblPOEG.USERWEIColumn, Nothing, Nothing)
      Me.Columns.Add(_POEG_USERWEIColumn)

      _POEG_USERZUColumn = New ModelColumn(Of String, String)("POEG_USERZU", tblPOEG.USERZUColumn, Nothing, Nothing)
      Me.Columns.Add(_POEG_USERZUColumn)

      ' From here on the source is tblCONTEXT, so these values belong to the CONTEXT child table
      ' rather than to the POEG row itself.
      _CONTEXT_VALUEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUE", tblCONTEXT.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_CONTEXT_VALUEColumn)

      _CONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEDB", tblCONTEXT.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_CONTEXT_VALUEDBColumn)

      _CONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEFIC", tblCONTEXT.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_CONTEXT_VALUEFICColumn)

      _CONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", tblCONTEXT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_CONTEXT_VALUEINFOCONDPARAMColumn)

      _CONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", tblCONTEXT.VALUEQMODEColumn, Nothing, Nothing)
      ' The order of Columns.Add calls here is alphabetical within each source table, unlike the
      ' declaration order used by POEGTable.AddColumns.
      Me.Columns.Add(_CONTEXT_VALUEQMODEColumn)

    End Sub

    ''' <summary>
    ''' Read-only accessors for the view column fields; POEGRowView casts its container to POEGView
    ''' and reads these to locate its values.
    ''' </summary>
    Public ReadOnly Property POEG_ADRPOSTARTColumn() As ModelColumn(Of String, String)
      Get
        Return _POEG_ADRPOSTARTColumn
      End Get
    End Property

    Public ReadOnly Property POEG_BEA1Column() As ModelColumn(Of String, String)
      Get
        Return _POEG_BEA1Column
      End Get
    End Property

    Public ReadOnly Property POEG_BEA2Column() As ModelColumn(Of String, String)
      Get
        Return _POEG_BEA2Column
      End Get
    End Property

    Public ReadOnly Property POEG_BEA3Column() As ModelColumn(Of String, String)
      Get
        Return _POEG_BEA3Column
      End Get
    End Property

    Public ReadOnly Property POEG_BEZDATSEGColumn() As ModelColumn(Of String, String)
      Get
        Return _POEG_BEZDATSEGColumn
      End Get
    End Property

    Public ReadOnly Property POEG_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
      Get
        Return _POEG_BEZEICHNUNGColumn
      End Get
    End Property

    ''' <summary>
    ''' The three DATUMÄN columns are declared apart from each other in POEGTable but are grouped
    ''' together here.
    ''' </summary>
    Public ReadOnly Property POEG_DATUMÄN1Column() As ModelColumn(Of Date, Date)
      Get
        Return _POEG_DATUMÄN1Column
      End Get
    End Property

    Public ReadOnly Property POEG_DATUMÄN2Column() As ModelColumn(Of Date, Date)
      Get
        Return _POEG_DATUMÄN2Column
      End Get
    End Property

    Public ReadOnly Property POEG_DATUMÄN3Column() As ModelColumn(Of Date, Date)
      Get
        Return _POEG_DATUMÄN3Column
      End Get
    End Property

    Public ReadOnly Property POEG_DATUMERLColumn() As ModelColumn(Of Date, Date)
      Get
        Return _POEG_DATUMERLColumn
      End Get
    End Property

    Public ReadOnly Property POEG_DATUMWEIColumn() As ModelColumn(Of Date, Date)
      Get
        Return _POEG_DATUMWEIColumn
      End Get
    End Property

    Public ReadOnly Property POEG_DATUMZUColumn() As ModelColumn(Of Date, Date)
      Get
        Return _POEG_DATUMZUColumn
      End Get
    End Property

    Public ReadOnly Property POEG_EINGDATColumn() As ModelColumn(Of Date, Date)
      Get
        Return _POEG_EINGDATColumn
      End Get
    End Property

    Public ReadOnly Property POEG_EMPFBEAColumn() As ModelColumn(Of String, String)
      Get
        Return _POEG_EMPFBEAColumn
      End Get
    End Property

    Public ReadOnly Property POEG_PKEYColumn() As ModelColumn(Of String, String)
      Get
        Return _POEG_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property POEG_STATUSColumn() As ModelColumn(Of String, String)
      Get
        Return _POEG_STATUSColumn
      End Get
    End Property

    Public ReadOnly Property POEG_USERÄN1Column() As ModelColumn(Of String, String)
      Get
        Return _POEG_USERÄN1Column
      End Get
    End Property

    Public ReadOnly Property POEG_USERÄN2Column() As ModelColumn(Of String, String)
      Get
        Return _POEG_USERÄN2Column
      End Get
    End Property

    Public ReadOnly Property POEG_USERÄN3Column() As ModelColumn(Of String, String)
      Get
        Return _POEG_USERÄN3Column
      End Get
    End Property

    Public ReadOnly Property POEG_USERERLColumn() As ModelColumn(Of String, String)
      Get
        Return _POEG_USERERLColumn
      End Get
    End Property

    Public ReadOnly Property POEG_USERWEIColumn() As ModelColumn(Of String, String)
      Get
        Return _POEG_USERWEIColumn
      End Get
    End Property

    Public ReadOnly Property POEG_USERZUColumn() As ModelColumn(Of String, String)
      Get
        Return _POEG_USERZUColumn
      End Get
    End Property

    ''' <summary>
    ''' The CONTEXT accessors return columns that draw on the CONTEXT table, which is why
    ''' AddLoadedHandler also attaches to that table.
    ''' </summary>
    Public ReadOnly Property CONTEXT_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property CONTEXT_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property CONTEXT_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property CONTEXT_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' Extends the base hookup so the view is attached to the CONTEXT table as well as to its own
    ''' loadable source.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
      ' The base call runs first, so the handler for the passed loadable is always in place before
      ' the CONTEXT handler is added.
      MyBase.AddLoadedHandler(loadable)

      ' Uses the shared AddLoadedHandler of the base ModelView type with this view and the CONTEXT
      ' table, because five view columns read from that table.
      ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("CONTEXT"))

    End Sub

    ''' <summary>
    ''' Wraps each inner table row in a POEGRowView; DirectCast throws if the inner row is not a
    ''' POEGTable.POEGRow.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New POEGRowView(Me, DirectCast(innerRow, POEGTable.POEGRow))
    End Function

    ''' <summary>
    ''' Matches the type produced by NewRow, so the base class and callers see POEGRowView as the
    ''' row type of this view.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(POEGRowView)
      End Get
    End Property
    ''' <summary>
    ''' Table of POEG rows; the column fields below are created once per table instance and added to
    ''' Columns by AddColumns.
    ''' </summary>
    Public Class POEGTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column flagged as primary key; the child relations created in the
      ''' document constructor all start from it.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Field initializers run after the base constructor call and before the rest of each
      ''' constructor body, so these columns exist by the time AddColumns runs.
      ''' </summary>
      Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
      Public ReadOnly USERÄN1Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN1", Nothing)
      Public ReadOnly DATUMERLColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMERL", Nothing)
      Public ReadOnly USERERLColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERERL", Nothing)
      Public ReadOnly DATUMWEIColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMWEI", Nothing)
      Public ReadOnly USERWEIColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERWEI", Nothing)
      Public ReadOnly DATUMZUColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMZU", Nothing)
      Public ReadOnly USERZUColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERZU", Nothing)
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      Public ReadOnly BEA1Column As ModelColumn(Of String) = New ModelColumn(Of String)("BEA1", Nothing)
      Public ReadOnly BEA2Column As ModelColumn(Of String) = New ModelColumn(Of String)("BEA2", Nothing)
      Public ReadOnly BEA3Column As ModelColumn(Of String) = New ModelColumn(Of String)("BEA3", Nothing)
      Public ReadOnly ADRPOSTARTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ADRPOSTART", Nothing)
      Public ReadOnly BEZDATSEGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZDATSEG", Nothing)
      Public ReadOnly EINGDATColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("EINGDAT", Nothing)
      Public ReadOnly EMPFBEAColumn As ModelColumn(Of String) = New ModelColumn(Of String)("EMPFBEA", Nothing)
      Public ReadOnly STATUSColumn As ModelColumn(Of String) = New ModelColumn(Of String)("STATUS", Nothing)
      Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
      Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
      Public ReadOnly USERÄN2Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN2", Nothing)
      Public ReadOnly USERÄN3Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN3", Nothing)

      ''' <summary>
      ''' Constructor used by Clone; it adds the columns and runs InitClass but, unlike the document
      ''' constructor, creates no child tables and no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("POEG")
        AddColumns()
        InitClass
      End Sub

      ''' <summary>
      ''' Builds a table for a document in a fixed order: columns first, then child tables, then the
      ''' relations that join them, then InitClass.
      ''' </summary>
      Sub New(document As POEGDocument)
        MyBase.New("POEG", document)
        ' Must come before CreateRelation, because each relation uses Columns.Column("PKEY"),
        ' which only exists once the columns are added.
        AddColumns()
        ' Child tables must exist before the relations below, since each relation looks up the
        ' child's REFPKEY column by table name.
        CreateChildTables()

        ' Each relation joins PKEY of this table to REFPKEY of one child table; the same column
        ' pair is used for all five children, so a child row belongs to the POEG row whose PKEY
        ' equals its REFPKEY.
        CreateRelation("POEG_VERBDOKBER", Columns.Column("PKEY"), Column("VERBDOKBER", "REFPKEY"), True)
        CreateRelation("POEG_CONTEXT", Columns.Column("PKEY"), Column("CONTEXT", "REFPKEY"), True)
        CreateRelation("POEG_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("POEG_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
        ' Five relations for five child tables, one per table constructed in CreateChildTables;
        ' adding a child table needs both a constructor call there and a relation here.
        CreateRelation("POEG_UZ", Columns.Column("PKEY"), Column("UZ", "REFPKEY"), True)

        ' InitClass runs last, after columns, child tables and relations are in place.
        InitClass
      End Sub

      ''' <summary>
      ''' Builds the copy from the parameterless constructor, so the new instance starts with
      ''' columns but without child tables or relations; anything else is left to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New POEGTable)
      End Function

      ''' <summary>
      ''' Adds the column fields to Columns in declaration order; PKEY comes first.
      ''' </summary>
      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(DATUMÄN1Column)
        Columns.Add(USERÄN1Column)
        Columns.Add(DATUMERLColumn)
        Columns.Add(USERERLColumn)
        Columns.Add(DATUMWEIColumn)
        Columns.Add(USERWEIColumn)
        Columns.Add(DATUMZUColumn)
        Columns.Add(USERZUColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(BEA1Column)
        Columns.Add(BEA2Column)
        Columns.Add(BEA3Column)
        Columns.Add(ADRPOSTARTColumn)
        Columns.Add(BEZDATSEGColumn)
        Columns.Add(EINGDATColumn)
        Columns.Add(EMPFBEAColumn)
        Columns.Add(STATUSColumn)
        Columns.Add(DATUMÄN2Column)
        Columns.Add(DATUMÄN3Column)
        Columns.Add(USERÄN2Column)
        Columns.Add(USERÄN3Column)

      End Sub

      ''' <summary>
      ''' Creates each child table with this table as its parent; the constructor call is what
      ''' matters, since the child constructors pass the parent to their base class. Overridable so
      ''' a subclass can change the set of child tables, but the relations in the document
      ''' constructor expect all five names to exist.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' VERBDOKBER, CONTEXT and UZ are defined in other view classes, while USERDATAENIDBER and
        ' USERDATZUIDBER are nested in POEGView below.
        Dim VERBDOKBER As New VERBDOKBERView.VERBDOKBERTable(Me)
        Dim CONTEXT As New CONTEXTView.CONTEXTTable(Me)
        Dim USERDATAENIDBER As New POEGView.USERDATAENIDBERTable(Me)
        Dim USERDATZUIDBER As New POEGView.USERDATZUIDBERTable(Me)
        Dim UZ As New UZView.UZTable(Me)

      End Sub

      ''' <summary>
      ''' Both arguments are not used here; the result is always a new top-level POEGView over this
      ''' table.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New POEGView(Me)
      End Function


      ''' <summary>
      ''' Gives each new POEG row the base class's initialPrimaryKeyValue as its key, whereas the
      ''' two nested child tables key their rows by RowIdentifier instead.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function
      ''' <summary>
      ''' Creates and initializes a row but does not add it to the table; callers must call AddRow,
      ''' as the child accessors of POEGRow do.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New POEGRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(POEGRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this as a standard table, in contrast with the nested tables below, which report
      ''' ChildTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.StandardTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of POEGTable; every property reads and writes through the matching column field
      ''' of its container table, and the child accessors reach rows of the five child tables by
      ''' this row's PKEY.
      ''' </summary>
      Public Class POEGRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The row keeps the table as its container; the properties below cast that container back
        ''' to POEGTable.
        ''' </summary>
        Public Sub New(table As POEGTable)
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' PKEY is also the value looked up in each child table's REFPKEY index, so changing it
        ''' after child rows exist detaches them from these accessors.
        ''' </summary>
        Public Property PKEY As String
          Get
            ' DirectCast throws if the row's container is not a POEGTable.
            Return [Get](Of String)(DirectCast(_container, POEGTable).PKEYColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Date properties go through [Get](Of Date) and [Set](Of Date); every other column
        ''' property of this row uses String.
        ''' </summary>
        Public Property DATUMÄN1 As Date
          Get
            Return [Get](Of Date)(DirectCast(_container, POEGTable).DATUMÄN1Column)
          End Get
          Set
            [Set](Of Date)(DirectCast(_container, POEGTable).DATUMÄN1Column, value)
          End Set
        End Property
        Public Property USERÄN1 As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).USERÄN1Column)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).USERÄN1Column, value)
          End Set
        End Property
        Public Property DATUMERL As Date
          Get
            Return [Get](Of Date)(DirectCast(_container, POEGTable).DATUMERLColumn)
          End Get
          Set
            [Set](Of Date)(DirectCast(_container, POEGTable).DATUMERLColumn, value)
          End Set
        End Property
        Public Property USERERL As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).USERERLColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).USERERLColumn, value)
          End Set
        End Property
        Public Property DATUMWEI As Date
          Get
            Return [Get](Of Date)(DirectCast(_container, POEGTable).DATUMWEIColumn)
          End Get
          Set
            [Set](Of Date)(DirectCast(_container, POEGTable).DATUMWEIColumn, value)
          End Set
        End Property
        Public Property USERWEI As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).USERWEIColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).USERWEIColumn, value)
          End Set
        End Property
        Public Property DATUMZU As Date
          Get
            Return [Get](Of Date)(DirectCast(_container, POEGTable).DATUMZUColumn)
          End Get
          Set
            [Set](Of Date)(DirectCast(_container, POEGTable).DATUMZUColumn, value)
          End Set
        End Property
        Public Property USERZU As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).USERZUColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).USERZUColumn, value)
          End Set
        End Property
        Public Property BEZEICHNUNG As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).BEZEICHNUNGColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).BEZEICHNUNGColumn, value)
          End Set
        End Property
        Public Property BEA1 As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).BEA1Column)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).BEA1Column, value)
          End Set
        End Property
        Public Property BEA2 As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).BEA2Column)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).BEA2Column, value)
          End Set
        End Property
        Public Property BEA3 As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).BEA3Column)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).BEA3Column, value)
          End Set
        End Property
        Public Property ADRPOSTART As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).ADRPOSTARTColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).ADRPOSTARTColumn, value)
          End Set
        End Property
        Public Property BEZDATSEG As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).BEZDATSEGColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).BEZDATSEGColumn, value)
          End Set
        End Property
        Public Property EINGDAT As Date
          Get
            Return [Get](Of Date)(DirectCast(_container, POEGTable).EINGDATColumn)
          End Get
          Set
            [Set](Of Date)(DirectCast(_container, POEGTable).EINGDATColumn, value)
          End Set
        End Property
        Public Property EMPFBEA As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).EMPFBEAColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).EMPFBEAColumn, value)
          End Set
        End Property
        Public Property STATUS As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).STATUSColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).STATUSColumn, value)
          End Set
        End Property
        Public Property DATUMÄN2 As Date
          Get
            Return [Get](Of Date)(DirectCast(_container, POEGTable).DATUMÄN2Column)
          End Get
          Set
            [Set](Of Date)(DirectCast(_container, POEGTable).DATUMÄN2Column, value)
          End Set
        End Property
        Public Property DATUMÄN3 As Date
          Get
            Return [Get](Of Date)(DirectCast(_container, POEGTable).DATUMÄN3Column)
          End Get
          Set
            [Set](Of Date)(DirectCast(_container, POEGTable).DATUMÄN3Column, value)
          End Set
        End Property
        Public Property USERÄN2 As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).USERÄN2Column)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).USERÄN2Column, value)
          End Set
        End Property
        Public Property USERÄN3 As String
          Get
            Return [Get](Of String)(DirectCast(_container, POEGTable).USERÄN3Column)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, POEGTable).USERÄN3Column, value)
          End Set
        End Property

        ''' <summary>
        ''' Returns the child row of VERBDOKBER at position rowIndex among the rows whose REFPKEY
        ''' equals this row's PKEY. When that position is missing, it returns Nothing unless
        ''' ensureRow is True, in which case it appends rows until the position exists. Being the
        ''' Default property, it can be used as row(i) or row(i, True).
        ''' </summary>
        Default Public ReadOnly Property VERBDOKBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow
          Get
            ' Looks up the child table by name; the cast throws if the table found is not a
            ' VERBDOKBERTable.
            Dim vERBDOKBERTable As VERBDOKBERView.VERBDOKBERTable = DirectCast(GetSafeChildTableProperties("VERBDOKBER"), VERBDOKBERView.VERBDOKBERTable)
            ' Uses the index on REFPKEY to fetch only the child rows of this POEG row instead of
            ' scanning the whole child table.
            Dim indexRows As ModelRowCollection = vERBDOKBERTable.IndexContainer.GetIndex(vERBDOKBERTable.REFPKEYColumn).Rows(PKEY)
            ' A position is present when rowIndex is below the count, so a rowIndex of 0 needs at
            ' least one child row.
            If indexRows.Count > rowIndex Then
              Return DirectCast(indexRows(rowIndex), VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow)
            ElseIf ensureRow = True Then
              Dim result As VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow
              ' Appends one row per pass until the count passes rowIndex. The loop ends only if
              ' indexRows reflects rows added through AddRow, since nothing else in the loop
              ' changes its count. Example: with 1 existing row and rowIndex 3, rows with IDX 1, 2
              ' and 3 are added, the count reaches 4, and the row with IDX 3 is returned.
              Do
                ' NewRow only creates the row; it becomes visible in the index only after AddRow
                ' below.
                result = DirectCast(vERBDOKBERTable.NewRow, VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow)
                ' Each new child row gets a fresh key: a GUID in "N" format, 32 hex digits without
                ' hyphens.
                result.PKEY = Guid.NewGuid.ToString("N")
                ' Setting REFPKEY to this row's PKEY is what makes the new row appear in indexRows
                ' and thus ends the loop.
                result.REFPKEY = PKEY
                ' IDX is set to the count before the row is added, so the rows created here get
                ' consecutive zero-based IDX values that continue after the existing rows.
                result.IDX = indexRows.Count
                ' The row is added before the loop condition is checked, so the count grows by one
                ' per pass.
                vERBDOKBERTable.AddRow(result)
              Loop While indexRows.Count <= rowIndex
              ' Returns only the last row created, which is the one at position rowIndex; the rows
              ' in between are kept in the child table but not returned.
              Return result
            Else
              ' Without ensureRow a missing position yields Nothing and nothing is created.
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' Lists every VERBDOKBER child row of this row through the same REFPKEY index; unlike
        ''' VERBDOKBER_Row, it never creates rows, so an empty sequence is possible.
        ''' </summary>
        Public ReadOnly Property VERBDOKBER_Rows As IEnumerable(Of VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow)
          Get
            Dim vERBDOKBERTable As VERBDOKBERView.VERBDOKBERTable = DirectCast(Me.GetSafeChildTableProperties("VERBDOKBER"), VERBDOKBERView.VERBDOKBERTable)
            Return vERBDOKBERTable.IndexContainer.GetIndex(vERBDOKBERTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Exposes the VALUEDB of the VERBDOKBER child row at the given position as an indexed
        ''' string.
        ''' </summary>
        Public Property VERBDOKEl(index As Integer) As String
          Get
            ' Reading calls VERBDOKBER_Row without ensureRow, so a missing position gives Nothing
            ' and never adds rows.
            Dim result As VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow = VERBDOKBER_Row(index)
            If result IsNot Nothing Then
              Return result.VALUEDB
            Else
              Return Nothing
            End If
          End Get
          Set
            ' Writing passes ensureRow True, so missing positions are filled first. Example:
            ' setting index 2 on a row with no children adds rows with IDX 0, 1 and 2 and writes
            ' the value only into the one with IDX 2.
            VERBDOKBER_Row(index, True).VALUEDB = value
          End Set
        End Property

        ''' <summary>
        ''' Same lookup and creation rules as VERBDOKBER_Row, applied to the CONTEXT child table;
        ''' the CONTEXT columns of POEGView read from this same table.
        ''' </summary>
        Public ReadOnly Property CONTEXT_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As CONTEXTView.CONTEXTTable.CONTEXTRow
          Get
            Dim cONTEXTTable As CONTEXTView.CONTEXTTable = DirectCast(GetSafeChildTableProperties("CONTEXT"), CONTEXTView.CONTEXTTable)
            ' Child rows of this POEG row are those whose REFPKEY equals PKEY, matching the
            ' POEG_CONTEXT relation.
            Dim indexRows As ModelRowCollection = cONTEXTTable.IndexContainer.GetIndex(cONTEXTTable.REFPKEYColumn).Rows(PKEY)
            ' An existing position is returned as is; only a missing one leads to Nothing or, with
            ' ensureRow, to new rows.
            If indexRows.Count > rowIndex Then
              Return DirectCast(indexRows(rowIndex), CONTEXTView.CONTEXTTable.CONTEXTRow)
            ElseIf ensureRow = True Then
              Dim result As CONTEXTView.CONTEXTTable.CONTEXTRow
              Do
                ' New CONTEXT rows get a GUID key, REFPKEY set to this PKEY and an IDX equal to
                ' the count before adding, as in VERBDOKBER_Row.
                result = DirectCast(cONTEXTTable.NewRow, CONTEXTView.CONTEXTTable.CONTEXTRow)
                result.PKEY = Guid.NewGuid.ToString("N")
                result.REFPKEY = PKEY
                ' With no existing rows and rowIndex 0, one row with IDX 0 is created and
                ' returned.
                result.IDX = indexRows.Count
                cONTEXTTable.AddRow(result)
              Loop While indexRows.Count <= rowIndex
              Return result
            Else
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' Enumerates the CONTEXT child rows of this row without creating any.
        ''' </summary>
        Public ReadOnly Property CONTEXT_Rows As IEnumerable(Of CONTEXTView.CONTEXTTable.CONTEXTRow)
          Get
            Dim cONTEXTTable As CONTEXTView.CONTEXTTable = DirectCast(Me.GetSafeChildTableProperties("CONTEXT"), CONTEXTView.CONTEXTTable)
            Return cONTEXTTable.IndexContainer.GetIndex(cONTEXTTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of CONTEXTView.CONTEXTTable.CONTEXTRow)()
          End Get
        End Property

        ''' <summary>
        ''' Single-row accessor for the USERDATAENIDBER child: it returns the first row whose
        ''' REFPKEY matches this PKEY and otherwise creates and adds one, so it never returns
        ''' Nothing. Because of that, even reading it adds a child row the first time.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As POEGView.USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim childTable As POEGView.USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), POEGView.USERDATAENIDBERTable)
            Dim indexRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            ' If several matching rows exist, only the first one in the index is used.
            If indexRows.Count <> 0 Then
              Return DirectCast(indexRows(0), POEGView.USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              ' The new row is created through NewRow, which already sets its key from
              ' RowIdentifier; the next line replaces that key with a GUID.
              Dim result As POEGView.USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(childTable.NewRow, POEGView.USERDATAENIDBERTable.USERDATAENIDBERRow)
              ' Unlike the indexed accessors, no IDX is set here, so it keeps its default.
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              ' Added to the child table so later calls find it in the index and do not create a
              ' second row.
              childTable.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' Stores its value in the single USERDATAENIDBER child row; reading goes through
        ''' USERDATAENIDBER_Row, so it also creates that row when it is missing.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            ' Returns VALUEDB; the descriptive text is read separately through
            ' LastModifiedBy_DESC.
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set
            ' The row is fetched once so the comparison and both writes use the same child row.
            Dim row = USERDATAENIDBER_Row
            ' Only when the comparison reports a difference are the columns written, so assigning
            ' the current value leaves the child row unchanged.
            If Not Common.CommonFunctions.Compare.String.Invoke(row.VALUEDB, value) Then
              row.VALUEDB = value
              ' VALUE is set to the same string as VALUEDB, so right after this setter the _DESC
              ' property returns the raw value until VALUE is changed elsewhere.
              row.VALUE = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE rather than VALUEDB; it differs from LastModifiedBy only if VALUE was
        ''' written by other code after the setter ran.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same single-row pattern as USERDATAENIDBER_Row, applied to the USERDATZUIDBER child
        ''' table that backs Author.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As POEGView.USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim childTable As POEGView.USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), POEGView.USERDATZUIDBERTable)
            Dim indexRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            ' A non-zero count means a row exists, and the first one is returned.
            If indexRows.Count <> 0 Then
              Return DirectCast(indexRows(0), POEGView.USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              ' Creates the missing row with a GUID key and REFPKEY set to this PKEY, then adds
              ' it, so reading Author also adds the row.
              Dim result As POEGView.USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(childTable.NewRow, POEGView.USERDATZUIDBERTable.USERDATZUIDBERRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              childTable.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' Same rules as LastModifiedBy, stored in the USERDATZUIDBER child row.
        ''' </summary>
        Public Property Author As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set
            Dim row = USERDATZUIDBER_Row
            ' Writes happen only when the comparison reports a difference, and then VALUEDB and
            ' VALUE receive the same value.
            If Not Common.CommonFunctions.Compare.String.Invoke(row.VALUEDB, value) Then
              row.VALUEDB = value
              row.VALUE = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Returns the VALUE column of the same child row that Author reads VALUEDB from.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Indexed access to the UZ child rows with the same rules as VERBDOKBER_Row: an existing
        ''' position is returned, a missing one gives Nothing, or new rows when ensureRow is True.
        ''' </summary>
        Public ReadOnly Property UZ_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As UZView.UZTable.UZRow
          Get
            Dim uZTable As UZView.UZTable = DirectCast(GetSafeChildTableProperties("UZ"), UZView.UZTable)
            Dim indexRows As ModelRowCollection = uZTable.IndexContainer.GetIndex(uZTable.REFPKEYColumn).Rows(PKEY)
            ' Count greater than rowIndex means that position already exists.
            If indexRows.Count > rowIndex Then
              Return DirectCast(indexRows(rowIndex), UZView.UZTable.UZRow)
            ElseIf ensureRow = True Then
              Dim result As UZView.UZTable.UZRow
              Do
                ' New UZ rows are created, keyed and linked exactly as the VERBDOKBER and CONTEXT
                ' rows are.
                result = DirectCast(uZTable.NewRow, UZView.UZTable.UZRow)
                result.PKEY = Guid.NewGuid.ToString("N")
                result.REFPKEY = PKEY
                ' IDX equals the zero-based position the row takes among this row's UZ children.
                result.IDX = indexRows.Count
                ' Adding the row grows indexRows, which is what the loop condition relies on to
                ' end.
                uZTable.AddRow(result)
              Loop While indexRows.Count <= rowIndex
              ' Returns the row with IDX equal to rowIndex, the last one added.
              Return result
            Else
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' Enumerates the UZ child rows through the REFPKEY index without adding any.
        ''' </summary>
        Public ReadOnly Property UZ_Rows As IEnumerable(Of UZView.UZTable.UZRow)
          Get
            Dim uZTable As UZView.UZTable = DirectCast(Me.GetSafeChildTableProperties("UZ"), UZView.UZTable)
            Return uZTable.IndexContainer.GetIndex(uZTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of UZView.UZTable.UZRow)()
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table of POEG holding the single row behind LastModifiedBy; it is nested in POEGView
    ''' and built by POEGTable.CreateChildTables.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the primary key; REFPKEY ties each row to its POEG row, and both POEG accessors
      ''' look rows up by it.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' The REFPKEY index of this table is what USERDATAENIDBER_Row uses to find the row of a
      ''' given POEG row.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is the only Integer column; the single-row accessor in POEGRow leaves it at its
      ''' default.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
      Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
      ''' <summary>
      ''' VALUE and VALUEDB hold the two strings read by LastModifiedBy_DESC and LastModifiedBy; the
      ''' other ID and VALUE columns are not used by the accessors in POEGRow.
      ''' </summary>
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Parameterless constructor used by Clone; it has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        AddColumns()
        InitClass
      End Sub

      ''' <summary>
      ''' Constructor used by POEGTable.CreateChildTables; passing the parent to the base class is
      ''' what links this table under POEG.
      ''' </summary>
      Sub New(parentTable As POEGTable)
        ' The name given here must match the name used in GetSafeChildTableProperties and in the
        ' POEG_USERDATAENIDBER relation.
        MyBase.New("USERDATAENIDBER", parentTable)

        AddColumns()
        InitClass
      End Sub

      ''' <summary>
      ''' The clone comes from the parameterless constructor, so it starts without a parent table;
      ''' the rest is up to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATAENIDBERTable)
      End Function

      ''' <summary>
      ''' Adds the columns in declaration order with PKEY first.
      ''' </summary>
      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)

      End Sub

      ''' <summary>
      ''' Sets the primary key of each new row to its RowIdentifier, so a fresh row has a key even
      ''' before USERDATAENIDBER_Row replaces it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Creates and initializes a row without adding it; the accessor in POEGRow adds it with
      ''' AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reported as a child table, unlike POEGTable, which reports StandardTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of USERDATAENIDBERTable whose properties read and write through the column
      ''' fields of its container.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' The accessor in POEGRow overwrites this key with a GUID right after the row is created.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Must equal the PKEY of the owning POEG row for the row to be found through the REFPKEY
        ''' index.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Integer position within the owning POEG row; USERDATAENIDBER_Row does not set it.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set
            [Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Read by LastModifiedBy_DESC and written together with VALUEDB by the LastModifiedBy
        ''' setter.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The value returned by LastModifiedBy.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

    End Class

    ''' <summary>
    ''' Child table of POEG holding the single row behind Author; its columns, constructors and row
    ''' class match USERDATAENIDBERTable apart from the table name.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the key, REFPKEY links to the owning POEG row, and VALUEDB and VALUE hold what
      ''' Author and Author_DESC return.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
      Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        AddColumns()
        InitClass
      End Sub

      ''' <summary>
      ''' The table name passed here must match the one used by USERDATZUIDBER_Row and the
      ''' POEG_USERDATZUIDBER relation.
      ''' </summary>
      Sub New(parentTable As POEGTable)
        MyBase.New("USERDATZUIDBER", parentTable)

        AddColumns()
        InitClass
      End Sub

      ''' <summary>
      ''' Clones through the parameterless constructor, which has no parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATZUIDBERTable)
      End Function

      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)

      End Sub

      ''' <summary>
      ''' New rows get RowIdentifier as their primary key until USERDATZUIDBER_Row replaces it with
      ''' a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Same key rule as USERDATAENIDBERTable, unlike POEGTable, which uses
        ' initialPrimaryKeyValue.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reported as a child table of POEG.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of USERDATZUIDBERTable, reached from POEGRow through USERDATZUIDBER_Row.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Left at its default by USERDATZUIDBER_Row, since this table holds one row per POEG row.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set
            [Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Read by Author_DESC and written alongside VALUEDB by the Author setter.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The value returned by Author.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

    End Class

    Partial Public Class POEGRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Row properties of the view: each reads and writes through the view column that POEGView
      ''' created in CreateColumns, and the DisplayName attribute of System.ComponentModel gives the
      ''' label shown by designers and data grids, here the table column name without the POEG_
      ''' prefix.
      ''' </summary>
      <DisplayName("ADRPOSTART")>
      Public Property POEG_ADRPOSTART As String
        Get
          ' DirectCast throws if the row's container is not a POEGView; the column comes from the
          ' view, not from the POEG table.
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_ADRPOSTARTColumn)
        End Get
        Set
          ' Writes go to the view column, which CreateColumns built over the BEA1-style table
          ' column of the same name.
          [Set](Of String)(DirectCast(_container, POEGView).POEG_ADRPOSTARTColumn, Value)
        End Set
      End Property

      <DisplayName("BEA1")>
      Public Property POEG_BEA1 As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_BEA1Column)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_BEA1Column, Value)
        End Set
      End Property

      <DisplayName("BEA2")>
      Public Property POEG_BEA2 As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_BEA2Column)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_BEA2Column, Value)
        End Set
      End Property

      <DisplayName("BEA3")>
      Public Property POEG_BEA3 As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_BEA3Column)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_BEA3Column, Value)
        End Set
      End Property

      <DisplayName("BEZDATSEG")>
      Public Property POEG_BEZDATSEG As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_BEZDATSEGColumn)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_BEZDATSEGColumn, Value)
        End Set
      End Property

      <DisplayName("BEZEICHNUNG")>
      Public Property POEG_BEZEICHNUNG As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_BEZEICHNUNGColumn)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_BEZEICHNUNGColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Date values use the Date-typed view columns; every other property here is a String.
      ''' </summary>
      <DisplayName("DATUMÄN1")>
      Public Property POEG_DATUMÄN1 As Date
        Get
          Return [Get](Of Date)(DirectCast(_container, POEGView).POEG_DATUMÄN1Column)
        End Get
        Set
          [Set](Of Date)(DirectCast(_container, POEGView).POEG_DATUMÄN1Column, Value)
        End Set
      End Property

      <DisplayName("DATUMÄN2")>
      Public Property POEG_DATUMÄN2 As Date
        Get
          Return [Get](Of Date)(DirectCast(_container, POEGView).POEG_DATUMÄN2Column)
        End Get
        Set
          [Set](Of Date)(DirectCast(_container, POEGView).POEG_DATUMÄN2Column, Value)
        End Set
      End Property

      <DisplayName("DATUMÄN3")>
      Public Property POEG_DATUMÄN3 As Date
        Get
          Return [Get](Of Date)(DirectCast(_container, POEGView).POEG_DATUMÄN3Column)
        End Get
        Set
          [Set](Of Date)(DirectCast(_container, POEGView).POEG_DATUMÄN3Column, Value)
        End Set
      End Property

      <DisplayName("DATUMERL")>
      Public Property POEG_DATUMERL As Date
        Get
          Return [Get](Of Date)(DirectCast(_container, POEGView).POEG_DATUMERLColumn)
        End Get
        Set
          [Set](Of Date)(DirectCast(_container, POEGView).POEG_DATUMERLColumn, Value)
        End Set
      End Property

      <DisplayName("DATUMWEI")>
      Public Property POEG_DATUMWEI As Date
        Get
          Return [Get](Of Date)(DirectCast(_container, POEGView).POEG_DATUMWEIColumn)
        End Get
        Set
          [Set](Of Date)(DirectCast(_container, POEGView).POEG_DATUMWEIColumn, Value)
        End Set
      End Property

      <DisplayName("DATUMZU")>
      Public Property POEG_DATUMZU As Date
        Get
          Return [Get](Of Date)(DirectCast(_container, POEGView).POEG_DATUMZUColumn)
        End Get
        Set
          [Set](Of Date)(DirectCast(_container, POEGView).POEG_DATUMZUColumn, Value)
        End Set
      End Property

      <DisplayName("EINGDAT")>
      Public Property POEG_EINGDAT As Date
        Get
          Return [Get](Of Date)(DirectCast(_container, POEGView).POEG_EINGDATColumn)
        End Get
        Set
          [Set](Of Date)(DirectCast(_container, POEGView).POEG_EINGDATColumn, Value)
        End Set
      End Property

      <DisplayName("EMPFBEA")>
      Public Property POEG_EMPFBEA As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_EMPFBEAColumn)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_EMPFBEAColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Exposes the POEG primary key through the view; writing it changes which child rows the
      ''' POEG row accessors find.
      ''' </summary>
      <DisplayName("PKEY")>
      Public Property POEG_PKEY As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_PKEYColumn)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_PKEYColumn, Value)
        End Set
      End Property

      <DisplayName("STATUS")>
      Public Property POEG_STATUS As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_STATUSColumn)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_STATUSColumn, Value)
        End Set
      End Property

      <DisplayName("USERÄN1")>
      Public Property POEG_USERÄN1 As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_USERÄN1Column)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_USERÄN1Column, Value)
        End Set
      End Property

      <DisplayName("USERÄN2")>
      Public Property POEG_USERÄN2 As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_USERÄN2Column)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_USERÄN2Column, Value)
        End Set
      End Property

      <DisplayName("USERÄN3")>
      Public Property POEG_USERÄN3 As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_USERÄN3Column)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_USERÄN3Column, Value)
        End Set
      End Property

      <DisplayName("USERERL")>
      Public Property POEG_USERERL As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_USERERLColumn)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_USERERLColumn, Value)
        End Set
      End Property

      <DisplayName("USERWEI")>
      Public Property POEG_USERWEI As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_USERWEIColumn)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_USERWEIColumn, Value)
        End Set
      End Property

      <DisplayName("USERZU")>
      Public Property POEG_USERZU As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).POEG_USERZUColumn)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).POEG_USERZUColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The label is CONTEXT_DESC although the property reads the VALUE column of the CONTEXT
      ''' child table; this follows the pairing in POEGRow, where VALUE backs the _DESC properties.
      ''' </summary>
      <DisplayName("CONTEXT_DESC")>
      Public Property CONTEXT_VALUE As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).CONTEXT_VALUEColumn)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).CONTEXT_VALUEColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled plainly CONTEXT while reading the VALUEDB column, matching LastModifiedBy and
      ''' Author, which return VALUEDB.
      ''' </summary>
      <DisplayName("CONTEXT")>
      Public Property CONTEXT_VALUEDB As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).CONTEXT_VALUEDBColumn)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).CONTEXT_VALUEDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The remaining CONTEXT properties keep their property name as their label.
      ''' </summary>
      <DisplayName("CONTEXT_VALUEFIC")>
      Public Property CONTEXT_VALUEFIC As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).CONTEXT_VALUEFICColumn)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).CONTEXT_VALUEFICColumn, Value)
        End Set
      End Property

      <DisplayName("CONTEXT_VALUEINFOCONDPARAM")>
      Public Property CONTEXT_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).CONTEXT_VALUEINFOCONDPARAMColumn)
        End Get
        Set
          [Set](Of String)(DirectCast(_container, POEGView).CONTEXT_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Last of the five CONTEXT columns; like the others it depends on the CONTEXT table that
      ''' AddLoadedHandler also attaches the view to.
      ''' </summary>
      <DisplayName("CONTEXT_VALUEQMODE")>
      Public Property CONTEXT_VALUEQMODE As String
        Get
          Return [Get](Of String)(DirectCast(_container, POEGView).CONTEXT_VALUEQMODEColumn)
        End Get
        Set
          ' Writes through the view column built over the VALUEQMODE column of the CONTEXT table.
          [Set](Of String)(DirectCast(_container, POEGView).CONTEXT_VALUEQMODEColumn, Value)
        End Set
      End Property

    End Class

  End Class
End Namespace
